Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Data.SqlTypes

Namespace EntityClasses
	Partial Public MustInherit Class CustomerEntityBase
		Inherits CommonEntityBase

		''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
		''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCustomerAssetSale() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Each call builds a new element around a new, empty CustomerAssetSaleCollection,
                ' so no two callers ever share one prefetch element or its fetched rows. The
                ' relation is the first one registered for the field name.
                Return New PrefetchPathElement(New CustomerAssetSaleCollection(), CType(GetRelationsForField("CustomerAssetSale")(0), IEntityRelation), _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CustomerAssetSaleEntity, Integer), 0, Nothing, Nothing, Nothing, _
                            "CustomerAssetSale", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCustomerCreditMemo() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' This has the same shape as the asset sale path. The collection type, the fetched
                ' entity type and the field name must all name CustomerCreditMemo together, and
                ' changing one without the others breaks the match.
                Return New PrefetchPathElement(New CustomerCreditMemoCollection(), CType(GetRelationsForField("CustomerCreditMemo")(0), IEntityRelation), _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CustomerCreditMemoEntity, Integer), 0, Nothing, Nothing, Nothing, _
                            "CustomerCreditMemo", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCustomerDebitMemo() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' OneToMany with no filter loads every debit memo that points at the customer, so
                ' the count of loaded rows can be large.
                Return New PrefetchPathElement(New CustomerDebitMemoCollection(), CType(GetRelationsForField("CustomerDebitMemo")(0), IEntityRelation), _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CustomerDebitMemoEntity, Integer), 0, Nothing, Nothing, Nothing, _
                            "CustomerDebitMemo", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCustomerDeliveryNote() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' This path loads all delivery notes linked to the customer. There is no row limit
                ' and no sort order, so callers that need an order must sort the rows after
                ' loading them.
                Return New PrefetchPathElement(New CustomerDeliveryNoteCollection(), CType(GetRelationsForField("CustomerDeliveryNote")(0), IEntityRelation), _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CustomerDeliveryNoteEntity, Integer), 0, Nothing, Nothing, Nothing, _
                            "CustomerDeliveryNote", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCustomerPaymentVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' The payment vouchers loaded here are also the intermediate entity of four
                ' ManyToMany paths further down.
                Return New PrefetchPathElement(New CustomerPaymentVoucherCollection(), CType(GetRelationsForField("CustomerPaymentVoucher")(0), IEntityRelation), _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CustomerPaymentVoucherEntity, Integer), 0, Nothing, Nothing, Nothing, _
                            "CustomerPaymentVoucher", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCustomerQuotation() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Quotations are also the intermediate entity for the employee path at the end of
                ' this class.
                Return New PrefetchPathElement(New CustomerQuotationCollection(), CType(GetRelationsForField("CustomerQuotation")(0), IEntityRelation), _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CustomerQuotationEntity, Integer), 0, Nothing, Nothing, Nothing, _
                            "CustomerQuotation", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCustomerReceiptVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Receipt vouchers are the intermediate entity of four ManyToMany paths below.
                ' Those four are bank, bank account, cash account and currency.
                Return New PrefetchPathElement(New CustomerReceiptVoucherCollection(), CType(GetRelationsForField("CustomerReceiptVoucher")(0), IEntityRelation), _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CustomerReceiptVoucherEntity, Integer), 0, Nothing, Nothing, Nothing, _
                            "CustomerReceiptVoucher", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCustomerReturn() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' This is a direct OneToMany path. No other path in this class goes through
                ' returns.
                Return New PrefetchPathElement(New CustomerReturnCollection(), CType(GetRelationsForField("CustomerReturn")(0), IEntityRelation), _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CustomerReturnEntity, Integer), 0, Nothing, Nothing, Nothing, _
                            "CustomerReturn", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCustomerSale() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Sales are also the intermediate entity of the cash account and employee paths.
                Return New PrefetchPathElement(New CustomerSaleCollection(), CType(GetRelationsForField("CustomerSale")(0), IEntityRelation), _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CustomerSaleEntity, Integer), 0, Nothing, Nothing, Nothing, _
                            "CustomerSale", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCustomerServiceSale() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Service sales are also the intermediate entity of the cash account and employee
                ' paths.
                Return New PrefetchPathElement(New CustomerServiceSaleCollection(), CType(GetRelationsForField("CustomerServiceSale")(0), IEntityRelation), _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CustomerServiceSaleEntity, Integer), 0, Nothing, Nothing, Nothing, _
                            "CustomerServiceSale", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathPos() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' The field name here is "Pos", and the property name and the lookup key must both
                ' keep that exact spelling.
                Return New PrefetchPathElement(New PosCollection(), CType(GetRelationsForField("Pos")(0), IEntityRelation), _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.PosEntity, Integer), 0, Nothing, Nothing, Nothing, _
                            "Pos", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaCustomerPaymentVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' The start is the Customer-to-payment-voucher relation keyed on StrCustomerId.
                ' AccountCheque rows are reached through CustomerPaymentVoucher, not by a key held
                ' on Customer.
                Dim selectedRelation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCustomerId
                ' Customer keeps an empty alias and the voucher side gets
                ' "CustomerPaymentVoucher_". The relation object is given its aliases on every
                ' get, before the element is built.
                selectedRelation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
                ' The eighth argument carries the relations from the voucher on to AccountCheque,
                ' where the OneToMany paths pass Nothing. The property name must match the field
                ' name passed to GetRelationsForField.
                Return New PrefetchPathElement(New AccountChequeCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.AccountChequeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaCustomerPaymentVoucher"), _
                            "AccountChequeCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathBankCollectionViaCustomerReceiptVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Bank rows come through the receipt voucher, so the starting relation is the
                ' Customer-to-receipt-voucher relation.
                Dim selectedRelation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCustomerId
                ' "CustomerReceiptVoucher_" is shared by the bank, bank account, cash account and
                ' currency paths.
                selectedRelation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
                Return New PrefetchPathElement(New BankCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.BankEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaCustomerReceiptVoucher"), _
                            "BankCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaCustomerReceiptVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' This path and PrefetchPathBankAccountCollectionViaCustomerPaymentVoucher fill
                ' the same collection type. They differ only in the intermediate entity, the alias
                ' and the property name.
                Dim selectedRelation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
                ' The property name "BankAccountCollectionViaCustomerReceiptVoucher" keeps these
                ' rows apart from the bank accounts reached through payment vouchers.
                Return New PrefetchPathElement(New BankAccountCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.BankAccountEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaCustomerReceiptVoucher"), _
                            "BankAccountCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaCustomerPaymentVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' A bank account tied to the customer by both a receipt voucher and a payment
                ' voucher shows up under two separate property names if both paths are added.
                Dim selectedRelation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
                Return New PrefetchPathElement(New BankAccountCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.BankAccountEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaCustomerPaymentVoucher"), _
                            "BankAccountCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerAssetSale() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Cash accounts are reachable through five different intermediates. This one goes
                ' through asset sales, with the "CustomerAssetSale_" alias.
                Dim selectedRelation As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerAssetSale_")
                ' ManyToMany means the cash accounts are found through the asset sale rows of this
                ' customer.
                Return New PrefetchPathElement(New CashAccountCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CashAccountEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerAssetSale"), _
                            "CashAccountCollectionViaCustomerAssetSale", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerServiceSale() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' This path goes through service sales with the "CustomerServiceSale_" alias. The
                ' employee path through service sales uses the same prefix.
                Dim selectedRelation As IEntityRelation = Relations.CustomerServiceSaleEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerServiceSale_")
                Return New PrefetchPathElement(New CashAccountCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CashAccountEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerServiceSale"), _
                            "CashAccountCollectionViaCustomerServiceSale", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerReceiptVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Cash accounts reached through receipt vouchers are stored under their own
                ' property name, apart from the other four cash account paths.
                Dim selectedRelation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
                Return New PrefetchPathElement(New CashAccountCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CashAccountEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerReceiptVoucher"), _
                            "CashAccountCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerSale() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' This path goes through sales with the "CustomerSale_" alias. The employee path
                ' through sales uses the same prefix.
                Dim selectedRelation As IEntityRelation = Relations.CustomerSaleEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerSale_")
                Return New PrefetchPathElement(New CashAccountCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CashAccountEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerSale"), _
                            "CashAccountCollectionViaCustomerSale", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerPaymentVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' This is the fifth cash account path. The starting relation and the alias both
                ' name the payment voucher, and they must agree with the field name in
                ' GetRelationsForField.
                Dim selectedRelation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
                Return New PrefetchPathElement(New CashAccountCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CashAccountEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerPaymentVoucher"), _
                            "CashAccountCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCreditMemoPurposeCollectionViaCustomerCreditMemo() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Credit memo purposes are reached only through credit memos, with the
                ' "CustomerCreditMemo_" alias. The credit memo currency path uses the same alias.
                Dim selectedRelation As IEntityRelation = Relations.CustomerCreditMemoEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerCreditMemo_")
                Return New PrefetchPathElement(New CreditMemoPurposeCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CreditMemoPurposeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CreditMemoPurposeCollectionViaCustomerCreditMemo"), _
                            "CreditMemoPurposeCollectionViaCustomerCreditMemo", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerReceiptVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Currencies are reachable through four intermediates: receipt voucher, credit
                ' memo, debit memo and payment voucher. Each path fills its own CurrencyCollection
                ' under its own property name.
                Dim selectedRelation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
                Return New PrefetchPathElement(New CurrencyCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CurrencyEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerReceiptVoucher"), _
                            "CurrencyCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerCreditMemo() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' The starting relation is the credit memo relation, so only currencies used on
                ' this customer's credit memos are loaded.
                Dim selectedRelation As IEntityRelation = Relations.CustomerCreditMemoEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerCreditMemo_")
                Return New PrefetchPathElement(New CurrencyCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CurrencyEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerCreditMemo"), _
                            "CurrencyCollectionViaCustomerCreditMemo", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerDebitMemo() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' The starting relation is the debit memo relation, so only currencies used on
                ' this customer's debit memos are loaded.
                Dim selectedRelation As IEntityRelation = Relations.CustomerDebitMemoEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerDebitMemo_")
                Return New PrefetchPathElement(New CurrencyCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CurrencyEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerDebitMemo"), _
                            "CurrencyCollectionViaCustomerDebitMemo", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerPaymentVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Currencies through payment vouchers share the "CustomerPaymentVoucher_" alias
                ' with the cheque, bank account and cash account paths.
                Dim selectedRelation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
                Return New PrefetchPathElement(New CurrencyCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.CurrencyEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerPaymentVoucher"), _
                            "CurrencyCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathDebitMemoPurposeCollectionViaCustomerDebitMemo() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Debit memo purposes are reached only through debit memos. The alias matches the
                ' debit memo currency path.
                Dim selectedRelation As IEntityRelation = Relations.CustomerDebitMemoEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerDebitMemo_")
                Return New PrefetchPathElement(New DebitMemoPurposeCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.DebitMemoPurposeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("DebitMemoPurposeCollectionViaCustomerDebitMemo"), _
                            "DebitMemoPurposeCollectionViaCustomerDebitMemo", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaCustomerSale() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Employees are reachable through three intermediates: sales, service sales and
                ' quotations. Each has its own relation, alias and property name.
                Dim selectedRelation As IEntityRelation = Relations.CustomerSaleEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerSale_")
                Return New PrefetchPathElement(New EmployeeCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.EmployeeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaCustomerSale"), _
                            "EmployeeCollectionViaCustomerSale", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaCustomerServiceSale() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Employees linked through service sales go into a separate collection from those
                ' linked through sales.
                Dim selectedRelation As IEntityRelation = Relations.CustomerServiceSaleEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerServiceSale_")
                Return New PrefetchPathElement(New EmployeeCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.EmployeeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaCustomerServiceSale"), _
                            "EmployeeCollectionViaCustomerServiceSale", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Prefetches all related entities on the relation (or set of relations) represented by the PrefetchPathElement. </summary>
        ''' <returns>PrefetchPathElement to use</returns>
        Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaCustomerQuotation() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' The starting relation is the quotation relation with the "CustomerQuotation_"
                ' alias. This is the only path here that goes through quotations.
                Dim selectedRelation As IEntityRelation = Relations.CustomerQuotationEntityUsingStrCustomerId
                selectedRelation.SetAliases(String.Empty, "CustomerQuotation_")
                Return New PrefetchPathElement(New EmployeeCollection(), selectedRelation, _
                            CType(EntityType.CustomerEntity, Integer), CType(EntityType.EmployeeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaCustomerQuotation"), _
                            "EmployeeCollectionViaCustomerQuotation", RelationType.ManyToMany)
            End Get
        End Property

    End Class
End Namespace
