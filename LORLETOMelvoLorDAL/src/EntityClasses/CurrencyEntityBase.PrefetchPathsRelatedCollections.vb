Imports System.ComponentModel
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

		''' <summary> Private method called from constructors to setup the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' The dictionaries are Shared, so this must run once per type before any lookup. It
			' replaces both dictionaries outright rather than adding to them.
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Each field gets its own new dictionary; reusing one instance would make every field
			' share the same custom properties. Adding a field name twice makes Dictionary.Add
			' throw ArgumentException, so each name appears once.
			fieldHashtable = New Dictionary(Of String, String)
			' The keys are the entity's field names and must match them exactly, since lookups go
			' by name. Every field is registered even with no properties, so a lookup by a valid
			' field name finds an empty dictionary instead of a missing key.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DblExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DblBuy", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DblSell", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrSymbol", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("IntDecimalDigits", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrMemo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("BlnLocalCurrency", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub


		''' <summary> Fetches the Entity from the persistent storage. If an Entity with the PK value(s) specified (if any) is already available in the Context, that instance is returned. </summary>
		Private Function Fetch(ByVal strCurrencyId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				' Called before the key is written and before any database access, so fetch hooks
				' see the entity as it was before the fetch.
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The currency code is written straight into the key field so FetchExisting can
				' build its filter from it. Index 1 must stay the StrCurrencyId field; if the
				' field order changes, this index has to change with it.
				CType(Fields.Item(1), IEntityFieldCore).ForcedCurrentValueWrite(strCurrencyId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' True only when the fields ended in the Fetched state. Any other outcome, such as
				' no row matching the code, gives False here rather than an exception.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' Runs even when the DAO call throws, so every OnFetch is paired with an
				' OnFetchComplete. The exception itself still propagates to the caller.
				OnFetchComplete()
			End Try
		End Function


		''' <summary>
		''' Every fetch made by this entity goes through the currency DAO returned here.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCurrencyDAO()
		End Function

		''' <summary>
		''' New instances of this entity, including ones built during fetches, come from this
		''' factory.
		''' </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CurrencyEntityFactory()
		End Function


#Region "Class Property Declarations"
		''' <summary>Returns a new CurrencyRelations object, which holds the relations of this Entity to other Entities.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1002:DoNotExposeGenericLists")> _
		Public Shared ReadOnly Property Relations() As RelationClasses.CurrencyRelations
			Get
				' A new relations object is built on every read. Changes made to one, such as
				' aliases, do not leak to other callers.
				Return New RelationClasses.CurrencyRelations()
			End Get
		End Property

		''' <summary>The custom properties of this Entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' Hands out the shared dictionary itself, not a copy, so a change made through it
				' is seen by every user of this entity type.
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement to prefetch the related AssetPurchase entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathAssetPurchase() As IPrefetchPathElement
			Get
				' Each read builds a new element, so sub-paths added by one caller never affect
				' another. Index 0 takes the first relation returned for the field name, and the
				' name must match the one GetRelationsForField knows. The 0 and the three Nothing
				' arguments leave the fetch with no row limit, sorter or filter.
				Return New PrefetchPathElement(New AssetPurchaseCollection(), CType(GetRelationsForField("AssetPurchase")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.AssetPurchaseEntity, Integer), 0, Nothing, Nothing, Nothing, "AssetPurchase", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related BankDeposit entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathBankDeposit() As IPrefetchPathElement
			Get
				' Same pattern as AssetPurchase. The field name string and the entity type must
				' name the same related entity, or the fetched rows land under the wrong property.
				Return New PrefetchPathElement(New BankDepositCollection(), CType(GetRelationsForField("BankDeposit")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.BankDepositEntity, Integer), 0, Nothing, Nothing, Nothing, "BankDeposit", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related BankDepositCash entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathBankDepositCash() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New BankDepositCashCollection(), CType(GetRelationsForField("BankDepositCash")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.BankDepositCashEntity, Integer), 0, Nothing, Nothing, Nothing, "BankDepositCash", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related CustomerCreditMemo entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCreditMemo() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerCreditMemoCollection(), CType(GetRelationsForField("CustomerCreditMemo")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.CustomerCreditMemoEntity, Integer), 0, Nothing, Nothing, Nothing, "CustomerCreditMemo", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related CustomerDebitMemo entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerDebitMemo() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerDebitMemoCollection(), CType(GetRelationsForField("CustomerDebitMemo")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.CustomerDebitMemoEntity, Integer), 0, Nothing, Nothing, Nothing, "CustomerDebitMemo", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related CustomerPaymentVoucher entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerPaymentVoucherCollection(), CType(GetRelationsForField("CustomerPaymentVoucher")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.CustomerPaymentVoucherEntity, Integer), 0, Nothing, Nothing, Nothing, "CustomerPaymentVoucher", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related CustomerReceiptVoucher entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerReceiptVoucherCollection(), CType(GetRelationsForField("CustomerReceiptVoucher")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.CustomerReceiptVoucherEntity, Integer), 0, Nothing, Nothing, Nothing, "CustomerReceiptVoucher", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related EmployeeAddition entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeAddition() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeAdditionCollection(), CType(GetRelationsForField("EmployeeAddition")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.EmployeeAdditionEntity, Integer), 0, Nothing, Nothing, Nothing, "EmployeeAddition", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related EmployeeBenefitsCalculation entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeBenefitsCalculation() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeBenefitsCalculationCollection(), CType(GetRelationsForField("EmployeeBenefitsCalculation")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.EmployeeBenefitsCalculationEntity, Integer), 0, Nothing, Nothing, Nothing, "EmployeeBenefitsCalculation", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related EmployeeDeduction entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeDeduction() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeDeductionCollection(), CType(GetRelationsForField("EmployeeDeduction")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.EmployeeDeductionEntity, Integer), 0, Nothing, Nothing, Nothing, "EmployeeDeduction", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related EmployeePaymentVoucher entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeePaymentVoucherCollection(), CType(GetRelationsForField("EmployeePaymentVoucher")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.EmployeePaymentVoucherEntity, Integer), 0, Nothing, Nothing, Nothing, "EmployeePaymentVoucher", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related EmployeeReceiptVoucher entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeReceiptVoucherCollection(), CType(GetRelationsForField("EmployeeReceiptVoucher")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.EmployeeReceiptVoucherEntity, Integer), 0, Nothing, Nothing, Nothing, "EmployeeReceiptVoucher", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related EmployeeSalaryDetail entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeSalaryDetailCollection(), CType(GetRelationsForField("EmployeeSalaryDetail")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.EmployeeSalaryDetailEntity, Integer), 0, Nothing, Nothing, Nothing, "EmployeeSalaryDetail", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related Journal entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathJournal() As IPrefetchPathElement
			Get
				' One-to-many from currency to journals, linked on the currency code like the
				' other paths in this region.
				Return New PrefetchPathElement(New JournalCollection(), CType(GetRelationsForField("Journal")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.JournalEntity, Integer), 0, Nothing, Nothing, Nothing, "Journal", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related MiscellaneousPayment entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousPayment() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New MiscellaneousPaymentCollection(), CType(GetRelationsForField("MiscellaneousPayment")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.MiscellaneousPaymentEntity, Integer), 0, Nothing, Nothing, Nothing, "MiscellaneousPayment", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related MiscellaneousRevenue entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New MiscellaneousRevenueCollection(), CType(GetRelationsForField("MiscellaneousRevenue")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.MiscellaneousRevenueEntity, Integer), 0, Nothing, Nothing, Nothing, "MiscellaneousRevenue", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related PaymentVoucher entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New PaymentVoucherCollection(), CType(GetRelationsForField("PaymentVoucher")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.PaymentVoucherEntity, Integer), 0, Nothing, Nothing, Nothing, "PaymentVoucher", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related Purchase entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPurchase() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New PurchaseCollection(), CType(GetRelationsForField("Purchase")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.PurchaseEntity, Integer), 0, Nothing, Nothing, Nothing, "Purchase", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related PurchaseCost entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseCost() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New PurchaseCostCollection(), CType(GetRelationsForField("PurchaseCost")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.PurchaseCostEntity, Integer), 0, Nothing, Nothing, Nothing, "PurchaseCost", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related PurchaseOrder entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseOrder() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New PurchaseOrderCollection(), CType(GetRelationsForField("PurchaseOrder")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.PurchaseOrderEntity, Integer), 0, Nothing, Nothing, Nothing, "PurchaseOrder", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related PurchaseReturn entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseReturn() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New PurchaseReturnCollection(), CType(GetRelationsForField("PurchaseReturn")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.PurchaseReturnEntity, Integer), 0, Nothing, Nothing, Nothing, "PurchaseReturn", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related ReceiptVoucher entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New ReceiptVoucherCollection(), CType(GetRelationsForField("ReceiptVoucher")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.ReceiptVoucherEntity, Integer), 0, Nothing, Nothing, Nothing, "ReceiptVoucher", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related ServicePurchase entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathServicePurchase() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New ServicePurchaseCollection(), CType(GetRelationsForField("ServicePurchase")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.ServicePurchaseEntity, Integer), 0, Nothing, Nothing, Nothing, "ServicePurchase", RelationType.OneToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the related Vendor entities of this Entity.</summary>
		Public Shared ReadOnly Property PrefetchPathVendor() As IPrefetchPathElement
			Get
				' Vendor is fetched one-to-many here. The many-to-many Account path further down
				' goes through this same link.
				Return New PrefetchPathElement(New VendorCollection(), CType(GetRelationsForField("Vendor")(0), IEntityRelation), CType(EntityType.CurrencyEntity, Integer), CType(EntityType.VendorEntity, Integer), 0, Nothing, Nothing, Nothing, "Vendor", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement to prefetch the Account entities related to this Entity through ReceiptVoucher.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1002:DoNotExposeGenericLists")> _
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaReceiptVoucher() As IPrefetchPathElement
			Get
				' Taken from a freshly built Relations object, so the alias set below stays local
				' to this prefetch element.
				Dim relation As IEntityRelation = Relations.ReceiptVoucherEntityUsingStrCurrencyId
				' The currency end is left unaliased and the voucher end gets the alias, so the
				' join through the voucher table can be told apart from other joins to it.
				relation.SetAliases(String.Empty, "ReceiptVoucher_")
				' Many-to-many: the relation above reaches the vouchers, and the relations passed
				' for AccountCollectionViaReceiptVoucher carry the join on to Account.
				Return New PrefetchPathElement(New AccountCollection(), relation, CType(EntityType.CurrencyEntity, Integer), CType(EntityType.AccountEntity, Integer), 0, Nothing, Nothing, CType(GetRelationsForField("AccountCollectionViaReceiptVoucher"), IRelationCollection), "AccountCollectionViaReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the Account entities related to this Entity through PaymentVoucher.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1002:DoNotExposeGenericLists")> _
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.PaymentVoucherEntityUsingStrCurrencyId
				' Same pattern as the ReceiptVoucher path: the alias goes only on the voucher
				' side, on a relation built just for this element.
				relation.SetAliases(String.Empty, "PaymentVoucher_")
				Return New PrefetchPathElement(New AccountCollection(), relation, CType(EntityType.CurrencyEntity, Integer), CType(EntityType.AccountEntity, Integer), 0, Nothing, Nothing, CType(GetRelationsForField("AccountCollectionViaPaymentVoucher"), IRelationCollection), "AccountCollectionViaPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the Account entities related to this Entity through Vendor.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1002:DoNotExposeGenericLists")> _
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaVendor() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.VendorEntityUsingStrCurrencyId
				' Vendor is the intermediate entity here, so it is the side that carries the
				' alias.
				relation.SetAliases(String.Empty, "Vendor_")
				Return New PrefetchPathElement(New AccountCollection(), relation, CType(EntityType.CurrencyEntity, Integer), CType(EntityType.AccountEntity, Integer), 0, Nothing, Nothing, CType(GetRelationsForField("AccountCollectionViaVendor"), IRelationCollection), "AccountCollectionViaVendor", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary>Creates a new PrefetchPathElement to prefetch the AccountCheque entities related to this Entity through CustomerPaymentVoucher.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1002:DoNotExposeGenericLists")> _
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId
				' The cheques are reached through customer payment vouchers, so that voucher side
				' carries the alias on a relation built just for this element.
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				Return New PrefetchPathElement(New AccountChequeCollection(), relation, CType(EntityType.CurrencyEntity, Integer), CType(EntityType.AccountChequeEntity, Integer), 0, Nothing, Nothing, CType(GetRelationsForField("AccountChequeCollectionViaCustomerPaymentVoucher"), IRelationCollection), "AccountChequeCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

#End Region

	End Class
End Namespace
