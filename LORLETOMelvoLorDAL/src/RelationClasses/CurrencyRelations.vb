' Builds LLBLGen Pro relation descriptors that link the Currency entity, through its StrCurrencyId
' field, to twenty-four other entities that carry a field of the same name. Each read-only
' property builds a fresh one-to-many relation every time it is read. It pairs the Currency field
' with the related entity's field and attaches inheritance information for both sides from the
' shared InheritanceInfoProviderSingleton instance. GetAllRelations gathers every relation into
' one list by reading the properties through Me, so an override in a derived class also replaces
' its entry in that list. The subtype and supertype lookups always return Nothing.
Imports System
Imports System.Collections.Generic

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
    ''' <summary>Implements the relations factory for the entity: Currency. </summary>
    Public Class CurrencyRelations
        ''' <summary>
        ''' Returns a new list on every call, with one relation per related entity in the fixed
        ''' order below. Callers get twenty-four freshly built objects each time, so changing the
        ''' list or its elements does not affect later calls. Each Add reads a property through Me,
        ''' so a subclass that overrides a property changes what lands at that position without any
        ''' change to this method.
        ''' </summary>
        Public Overridable Function GetAllRelations() As Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            ' The list starts empty and ends with exactly twenty-four entries. The Add calls do
            ' not check their argument, so an overriding property that returns Nothing would put
            ' Nothing into the list.
            Dim toReturn As Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = New Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            toReturn.Add(Me.AssetPurchaseEntityUsingStrCurrencyId)
            toReturn.Add(Me.BankDepositEntityUsingStrCurrencyId)
            toReturn.Add(Me.BankDepositCashEntityUsingStrCurrencyId)
            toReturn.Add(Me.CustomerCreditMemoEntityUsingStrCurrencyId)
            toReturn.Add(Me.CustomerDebitMemoEntityUsingStrCurrencyId)
            toReturn.Add(Me.CustomerPaymentVoucherEntityUsingStrCurrencyId)
            toReturn.Add(Me.CustomerReceiptVoucherEntityUsingStrCurrencyId)
            toReturn.Add(Me.EmployeeAdditionEntityUsingStrCurrencyId)
            toReturn.Add(Me.EmployeeBenefitsCalculationEntityUsingStrCurrencyId)
            toReturn.Add(Me.EmployeeDeductionEntityUsingStrCurrencyId)
            toReturn.Add(Me.EmployeePaymentVoucherEntityUsingStrCurrencyId)
            toReturn.Add(Me.EmployeeReceiptVoucherEntityUsingStrCurrencyId)
            toReturn.Add(Me.EmployeeSalaryDetailEntityUsingStrCurrencyId)
            toReturn.Add(Me.JournalEntityUsingStrCurrencyId)
            toReturn.Add(Me.MiscellaneousPaymentEntityUsingStrCurrencyId)
            toReturn.Add(Me.MiscellaneousRevenueEntityUsingStrCurrencyId)
            toReturn.Add(Me.PaymentVoucherEntityUsingStrCurrencyId)
            toReturn.Add(Me.PurchaseEntityUsingStrCurrencyId)
            toReturn.Add(Me.PurchaseCostEntityUsingStrCurrencyId)
            toReturn.Add(Me.PurchaseOrderEntityUsingStrCurrencyId)
            toReturn.Add(Me.PurchaseReturnEntityUsingStrCurrencyId)
            toReturn.Add(Me.ReceiptVoucherEntityUsingStrCurrencyId)
            toReturn.Add(Me.ServicePurchaseEntityUsingStrCurrencyId)
            toReturn.Add(Me.VendorEntityUsingStrCurrencyId)
            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>
        ''' Describes Currency as the one side and AssetPurchase as the many side. A Currency whose
        ''' StrCurrencyId holds some value K matches every AssetPurchase row whose StrCurrencyId is
        ''' also K, and there may be zero or many such rows.
        ''' </summary>
        Public Overridable ReadOnly Property AssetPurchaseEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                ' The string is the mapped field name this relation stands for on Currency, and
                ' True marks the start entity, Currency, as the primary-key side. A new object is
                ' built on every Get, so callers never share a relation instance.
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "AssetPurchase", True)
                ' The single field pair is given primary-key field first and foreign-key field
                ' second, which agrees with the True flag passed to the constructor. Relations
                ' that need more than one column would call this once per column.
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, AssetPurchaseFields.StrCurrencyId)
                ' Inheritance details for the primary-key side come from the process-wide
                ' singleton, looked up by the entity name with the flag set to True for this side.
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                ' The foreign-key side repeats the lookup with the related entity's name and
                ' False. Both lookups run again on every Get, since nothing is cached in this
                ' class.
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Uses the same pattern joined to BankDeposit.StrCurrencyId. A query that walks this
        ''' relation from one Currency reaches only the BankDeposit rows whose StrCurrencyId equals
        ''' that Currency's value.
        ''' </summary>
        Public Overridable ReadOnly Property BankDepositEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "BankDeposit", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, BankDepositFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' BankDepositCash is a separate entity from BankDeposit. Its own mapped field name,
        ''' "BankDepositCash", keeps the two relations apart even though both join on a column named
        ''' StrCurrencyId.
        ''' </summary>
        Public Overridable ReadOnly Property BankDepositCashEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "BankDepositCash", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, BankDepositCashFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositCashEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Pairs Currency with CustomerCreditMemo. A credit memo row whose StrCurrencyId matches no
        ''' Currency value simply has no partner through this join.
        ''' </summary>
        Public Overridable ReadOnly Property CustomerCreditMemoEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerCreditMemo", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, CustomerCreditMemoFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerCreditMemoEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Mirrors the credit memo relation for CustomerDebitMemo. The two differ only in the
        ''' fields class and in the entity name given to the foreign-key-side lookup, so a change to
        ''' the Currency key has to be made in both places.
        ''' </summary>
        Public Overridable ReadOnly Property CustomerDebitMemoEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerDebitMemo", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, CustomerDebitMemoFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDebitMemoEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Links Currency to CustomerPaymentVoucher. If three vouchers hold the same StrCurrencyId
        ''' as one Currency, that single Currency relates to all three, as the OneToMany type
        ''' states.
        ''' </summary>
        Public Overridable ReadOnly Property CustomerPaymentVoucherEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerPaymentVoucher", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, CustomerPaymentVoucherFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerPaymentVoucherEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Joins Currency to CustomerReceiptVoucher on StrCurrencyId. The primary-key side is
        ''' always Currency, so the relation is read from Currency toward the receipt vouchers.
        ''' </summary>
        Public Overridable ReadOnly Property CustomerReceiptVoucherEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerReceiptVoucher", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, CustomerReceiptVoucherFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReceiptVoucherEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to EmployeeAddition. The mapped field name "EmployeeAddition" passed to
        ''' the constructor has to stay unique among this class's relations so the twenty-four
        ''' entries can be told apart.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeeAdditionEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeAddition", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, EmployeeAdditionFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeAdditionEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to EmployeeBenefitsCalculation. The foreign-key-side inheritance lookup
        ''' uses the full entity name "EmployeeBenefitsCalculationEntity", and that name has to stay
        ''' consistent with the fields class paired in the next lines.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeeBenefitsCalculationEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeBenefitsCalculation", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, EmployeeBenefitsCalculationFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeBenefitsCalculationEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Links Currency to EmployeeDeduction through matching StrCurrencyId values. An
        ''' EmployeeDeduction row whose StrCurrencyId is empty or Nothing matches no Currency unless
        ''' a Currency holds that same value.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeeDeductionEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeDeduction", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, EmployeeDeductionFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDeductionEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to EmployeePaymentVoucher and is built exactly like the customer
        ''' voucher relations. Only the foreign-key fields class and the entity name differ.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeePaymentVoucherEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeePaymentVoucher", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, EmployeePaymentVoucherFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to EmployeeReceiptVoucher. Together with the employee payment voucher
        ''' relation, this gives Currency a separate path to each employee voucher kind.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeeReceiptVoucherEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeReceiptVoucher", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, EmployeeReceiptVoucherFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Links Currency to EmployeeSalaryDetail. If two salary detail rows hold the same
        ''' StrCurrencyId, both are reached from that one Currency through this relation.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeeSalaryDetailEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeSalaryDetail", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, EmployeeSalaryDetailFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to Journal by StrCurrencyId. As with every relation here, the join uses
        ''' one column, so a Journal row is tied to at most one Currency value through it.
        ''' </summary>
        Public Overridable ReadOnly Property JournalEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Journal", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, JournalFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("JournalEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to MiscellaneousPayment. Reading this property twice gives two distinct
        ''' but equivalent relation objects, so comparing them by reference would report them as
        ''' different.
        ''' </summary>
        Public Overridable ReadOnly Property MiscellaneousPaymentEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "MiscellaneousPayment", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, MiscellaneousPaymentFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to MiscellaneousRevenue. It is added to GetAllRelations directly after
        ''' MiscellaneousPayment, and it must stay in that position if callers depend on the list
        ''' order.
        ''' </summary>
        Public Overridable ReadOnly Property MiscellaneousRevenueEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "MiscellaneousRevenue", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, MiscellaneousRevenueFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to PaymentVoucher, which is a separate entity from
        ''' CustomerPaymentVoucher and EmployeePaymentVoucher even though all three join on a
        ''' StrCurrencyId field.
        ''' </summary>
        Public Overridable ReadOnly Property PaymentVoucherEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PaymentVoucher", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, PaymentVoucherFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to Purchase. The PurchaseCost, PurchaseOrder and PurchaseReturn
        ''' relations below follow the same pattern, each pointing at its own entity and fields
        ''' class.
        ''' </summary>
        Public Overridable ReadOnly Property PurchaseEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Purchase", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, PurchaseFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to PurchaseCost. Because "PurchaseCost" is the mapped field name, this
        ''' relation stays separate from the plain Purchase relation above.
        ''' </summary>
        Public Overridable ReadOnly Property PurchaseCostEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PurchaseCost", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, PurchaseCostFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseCostEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to PurchaseOrder. One Currency with five matching orders yields five
        ''' related PurchaseOrder rows when the relation is walked.
        ''' </summary>
        Public Overridable ReadOnly Property PurchaseOrderEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PurchaseOrder", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, PurchaseOrderFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseOrderEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to PurchaseReturn by pairing CurrencyFields.StrCurrencyId with
        ''' PurchaseReturnFields.StrCurrencyId. The inheritance flags follow the same
        ''' True-then-False order used everywhere in this class.
        ''' </summary>
        Public Overridable ReadOnly Property PurchaseReturnEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PurchaseReturn", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, PurchaseReturnFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseReturnEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to ReceiptVoucher, the general counterpart of the customer and employee
        ''' receipt voucher relations, and keyed the same way on StrCurrencyId.
        ''' </summary>
        Public Overridable ReadOnly Property ReceiptVoucherEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "ReceiptVoucher", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, ReceiptVoucherFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReceiptVoucherEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to ServicePurchase. Like every other property here, it is Overridable,
        ''' so a derived class can supply a different pairing that GetAllRelations will then pick
        ''' up.
        ''' </summary>
        Public Overridable ReadOnly Property ServicePurchaseEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "ServicePurchase", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, ServicePurchaseFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ServicePurchaseEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>
        ''' Relates Currency to Vendor, the last entry added by GetAllRelations. Unlike the
        ''' transaction entities, a Vendor row is tied to a Currency through the same single
        ''' StrCurrencyId join.
        ''' </summary>
        Public Overridable ReadOnly Property VendorEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Get
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Vendor", True)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, VendorFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", False)
                Return relation
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Returns Nothing for every argument, including Nothing or an empty name. A caller asking
        ''' for a subtype relation of Currency therefore gets no relation and must be ready for a
        ''' Nothing result.
        ''' </summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Return Nothing
        End Function

        ''' <summary>
        ''' Also returns Nothing, so Currency reports no supertype relation. The inheritance info
        ''' set inside each property is the only inheritance data this class supplies.
        ''' </summary>
        Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
            Return Nothing
        End Function
    End Class
End Namespace
