' Describes how vendor rows connect to other tables for loading related data, and exposes each
' vendor column as a typed property. The shared PrefetchPath properties each return a fresh
' element. A caller adds that element to a prefetch path when fetching vendors, so the related
' collection loads in the same fetch. Most paths are ManyToMany: they start from a relation into
' an intermediate table (purchases, memos, vouchers, assets), tag that table with an alias, and
' reach the target through the relations GetRelationsForField returns. The typed properties all
' read and write the entity's field storage through GetValue and SetValue, indexed by
' VendorFieldIndex.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace EntityClasses
	Partial Public MustInherit Class VendorEntityBase 
		Inherits CommonEntityBase

		''' <summary>
		''' Shared, so it is read from the type, not from a vendor instance. The element it returns
		''' names where results go (a new CreditMemoPurposeCollection), the source and target entity
		''' types, and how the tables join.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCreditMemoPurposeCollectionViaVendorCreditMemo() As IPrefetchPathElement
			Get
                ' This relation covers only the hop from vendor to the VendorCreditMemo table. The
                ' hop on to the purpose comes from the set that GetRelationsForField supplies in
                ' the constructor.
                Dim relation As IEntityRelation = Relations.VendorCreditMemoEntityUsingStrVendorId
                ' The empty first alias leaves the vendor side unaliased. The second alias tags
                ' the intermediate side, so its join is named apart from other joins to the same
                ' table in one query.
                relation.SetAliases(String.Empty, "VendorCreditMemo_")
                ' VendorEntity is the same in every path of this class. The next entity type
                ' matches for all paths that fill the same collection type, for example
                ' CurrencyEntity for CurrencyCollection and WarehouseEntity for
                ' WarehouseCollection, so a new path should copy those values from an
                ' existing path with the same target. The field name string appears twice, once
                ' for GetRelationsForField and once as the element name; keep both equal to the
                ' property name. The two Nothing arguments attach no sorter or filter. Each read
                ' builds a new element and a new empty collection.
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.CreditMemoPurposeEntity), 0, Nothing, Nothing, GetRelationsForField("CreditMemoPurposeCollectionViaVendorCreditMemo"), "CreditMemoPurposeCollectionViaVendorCreditMemo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' First of six currency paths, through PurchaseReturn, ServicePurchase, Purchase,
		''' PurchaseCost, AssetPurchase and PurchaseOrder. Each fills its own CurrencyCollection, so
		''' a vendor fetch can load any mix of them side by side.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaPurchaseReturn() As IPrefetchPathElement
			Get
                Dim relation As IEntityRelation = Relations.PurchaseReturnEntityUsingStrVendorId
                ' The alias is the intermediate entity's name plus an underscore. The warehouse
                ' path through PurchaseReturn reuses exactly this value.
                relation.SetAliases(String.Empty, "PurchaseReturn_")
                ' The 0 puts no cap on the number of related rows fetched. A cap would have to be
                ' set here, in place of 0.
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaPurchaseReturn"), "CurrencyCollectionViaPurchaseReturn", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' ServicePurchase appears only in this path. Unlike Purchase, PurchaseOrder,
		''' PurchaseReturn and AssetPurchase, it leads to no warehouse path.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaServicePurchase() As IPrefetchPathElement
			Get
                ' The relation is named for StrVendorId, as is every intermediate relation in this
                ' file, so the vendor side of each join rests on that field.
                Dim relation As IEntityRelation = Relations.ServicePurchaseEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "ServicePurchase_")
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaServicePurchase"), "CurrencyCollectionViaServicePurchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Shares the Purchase intermediate and the "Purchase_" alias with the warehouse path
		''' through Purchase.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaPurchase() As IPrefetchPathElement
			Get
                Dim relation As IEntityRelation = Relations.PurchaseEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "Purchase_")
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaPurchase"), "CurrencyCollectionViaPurchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Each read sets the alias again on the relation it just obtained, so it never relies on
		''' an alias set by another path.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaPurchaseCost() As IPrefetchPathElement
			Get
                ' One of three paths through PurchaseCost. All three use the alias "PurchaseCost_"
                ' and differ only in the target collection and its entity type.
                Dim relation As IEntityRelation = Relations.PurchaseCostEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "PurchaseCost_")
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaPurchaseCost"), "CurrencyCollectionViaPurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Shares the AssetPurchase intermediate and its alias with the warehouse path through
		''' AssetPurchase.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaAssetPurchase() As IPrefetchPathElement
			Get
                Dim relation As IEntityRelation = Relations.AssetPurchaseEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "AssetPurchase_")
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaAssetPurchase"), "CurrencyCollectionViaAssetPurchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Shares the PurchaseOrder intermediate with the warehouse path through PurchaseOrder. The
		''' two can be fetched together because each element has its own collection and name.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaPurchaseOrder() As IPrefetchPathElement
			Get
                Dim relation As IEntityRelation = Relations.PurchaseOrderEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "PurchaseOrder_")
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaPurchaseOrder"), "CurrencyCollectionViaPurchaseOrder", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Leads to DebitMemoPurposeCollection through the VendorDebitMemo table. The relation and
		''' alias are both built on the VendorDebitMemo name.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathDebitMemoPurposeCollectionViaVendorDebitMemo() As IPrefetchPathElement
			Get
                Dim relation As IEntityRelation = Relations.VendorDebitMemoEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "VendorDebitMemo_")
                ' Debit memo purposes through VendorDebitMemo. This mirrors the credit memo path
                ' but has its own target entity type, DebitMemoPurposeEntity.
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.DebitMemoPurposeEntity), 0, Nothing, Nothing, GetRelationsForField("DebitMemoPurposeCollectionViaVendorDebitMemo"), "DebitMemoPurposeCollectionViaVendorDebitMemo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' The Asset intermediate feeds two paths, this one to locations and one to manufacturers.
		''' Both use the alias "Asset_".
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathLocationCollectionViaAsset() As IPrefetchPathElement
			Get
                ' The relation is fetched here rather than shared with the manufacturer path, so
                ' each element holds the relation it set aliases on.
                Dim relation As IEntityRelation = Relations.AssetEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "Asset_")
                ' Target type LocationEntity must agree with LocationCollection. A mismatch would
                ' pair a collection with entity rows of another type.
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.LocationEntity), 0, Nothing, Nothing, GetRelationsForField("LocationCollectionViaAsset"), "LocationCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathManufacturerCollectionViaAsset() As IPrefetchPathElement
			Get
                ' Same intermediate and alias as the location path. Only the target collection and
                ' entity type ManufacturerEntity differ.
                Dim relation As IEntityRelation = Relations.AssetEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "Asset_")
                ' The field name "ManufacturerCollectionViaAsset" is passed twice. A rename must
                ' change both places and the property name together.
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.ManufacturerEntity), 0, Nothing, Nothing, GetRelationsForField("ManufacturerCollectionViaAsset"), "ManufacturerCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
                ' Receipt and payment vouchers both lead to PaymentTypeCollection with entity type
                ' PaymentTypeEntity. They differ only in the intermediate table and its alias.
                Dim relation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "VendorReceiptVoucher_")
                ' PaymentTypeEntity with PaymentTypeCollection, as in the payment voucher path
                ' below.
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaVendorReceiptVoucher"), "PaymentTypeCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Payment-voucher counterpart of the receipt path. Only the intermediate relation, its
		''' alias and the field name change.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
                Dim relation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "VendorPaymentVoucher_")
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaVendorPaymentVoucher"), "PaymentTypeCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Reaches purchases themselves through the PurchaseCost table, not through a direct
		''' vendor-to-purchase relation.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseCollectionViaPurchaseCost() As IPrefetchPathElement
			Get
                ' This PurchaseCost relation underlies three paths (currency, purchase and cost
                ' type). Each builds its own copy here before aliasing.
                Dim relation As IEntityRelation = Relations.PurchaseCostEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "PurchaseCost_")
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.PurchaseEntity), 0, Nothing, Nothing, GetRelationsForField("PurchaseCollectionViaPurchaseCost"), "PurchaseCollectionViaPurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Third PurchaseCost path. Only PurchaseCostTypeCollection, PurchaseCostTypeEntity and the
		''' field name set it apart.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseCostTypeCollectionViaPurchaseCost() As IPrefetchPathElement
			Get
                Dim relation As IEntityRelation = Relations.PurchaseCostEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "PurchaseCost_")
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.PurchaseCostTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PurchaseCostTypeCollectionViaPurchaseCost"), "PurchaseCostTypeCollectionViaPurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' First of four warehouse paths. Each one pairs an intermediate table with
		''' WarehouseCollection.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaPurchaseOrder() As IPrefetchPathElement
			Get
                Dim relation As IEntityRelation = Relations.PurchaseOrderEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "PurchaseOrder_")
                ' Warehouse paths use WarehouseEntity throughout and differ only in the
                ' intermediate table: PurchaseOrder, PurchaseReturn, Purchase or AssetPurchase.
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaPurchaseOrder"), "WarehouseCollectionViaPurchaseOrder", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaPurchaseReturn() As IPrefetchPathElement
			Get
                ' The PurchaseReturn relation and alias match the currency path through
                ' PurchaseReturn, so those two elements join the same table under the same name.
                Dim relation As IEntityRelation = Relations.PurchaseReturnEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "PurchaseReturn_")
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaPurchaseReturn"), "WarehouseCollectionViaPurchaseReturn", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaPurchase() As IPrefetchPathElement
			Get
                ' "Purchase_" here matches the currency path through Purchase.
                Dim relation As IEntityRelation = Relations.PurchaseEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "Purchase_")
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaPurchase"), "WarehouseCollectionViaPurchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaAssetPurchase() As IPrefetchPathElement
			Get
                ' AssetPurchase intermediate. The alias is the entity name plus underscore, as in
                ' every ManyToMany path here.
                Dim relation As IEntityRelation = Relations.AssetPurchaseEntityUsingStrVendorId
                relation.SetAliases(String.Empty, "AssetPurchase_")
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(), relation, CInt(EntityType.VendorEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaAssetPurchase"), "WarehouseCollectionViaAssetPurchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' A single-hop ManyToOne path, so it sets no alias and passes Nothing for the relation
		''' set. It takes the first relation GetRelationsForField lists for "Account" and relies on
		''' that list holding at least one entry.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
                ' The element's name "Account" has to match the field name passed to
                ' GetRelationsForField, because both refer to the same property.
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
                ' Direct vendor-to-currency path. It uses CurrencyEntity, as does every currency
                ' path above, but is ManyToOne and uses only the first relation for "Currency".
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>
		''' The attributes keep this metadata out of XML serialization and designer property grids.
		''' The fixed string "VendorEntity" matches the EntityType.VendorEntity used as the source
		''' type in every path above.
		''' </summary>
		<System.Xml.Serialization.XmlIgnore()>  _
		<Browsable(False)>  _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "VendorEntity"
			End Get
		End Property

		''' <summary>
		''' Returns the type-level CustomProperties, so every vendor instance reports the same
		''' dictionary.
		''' </summary>
		<System.Xml.Serialization.XmlIgnore()>  _
		<Browsable(False)>  _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>
		''' Shared accessor for _fieldsCustomProperties, an outer dictionary of string keys to inner
		''' string dictionaries. It returns the dictionary itself, so any change a caller makes is
		''' seen by every vendor.
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
                Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Instance view of the shared FieldsCustomProperties, so code that holds only an entity
		''' object can reach it.
		''' </summary>
		<Browsable(False)>  _
		<System.Xml.Serialization.XmlIgnore()>  _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Read-only: there is no setter, so this class never writes CntId and only reads its
		''' stored value.
		''' </summary>
		Public Overridable ReadOnly Property CntId() As Integer

			Get
                ' The True argument makes GetValue hand back a type default when the field is
                ' null, so the Integer conversion always has a value to convert.
                Return CType(GetValue(CInt(VendorFieldIndex.CntId), True), Integer)
				
			End Get
		End Property

		''' <summary>
		''' The relations behind the ManyToMany paths in this file are all named for this field.
		''' </summary>
		Public Overridable Property StrVendorId() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrVendorId), True), String)
				
			End Get
			Set(ByVal value As String)
                ' Every setter goes through SetValue with the field's VendorFieldIndex, so the
                ' value is kept in the entity's field storage, not in a backing variable.
                SetValue(CInt(VendorFieldIndex.StrVendorId), value, True)

			End Set
		End Property

		Public Overridable Property StrCompanyNameEn() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrCompanyNameEn), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrCompanyNameEn), value, True)

			End Set
		End Property

		Public Overridable Property StrCompanyNameAr() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrCompanyNameAr), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrCompanyNameAr), value, True)

			End Set
		End Property

		''' <summary>
		''' Kept apart from StrAccountId further down. Both are plain strings, and this class links
		''' no path to this one.
		''' </summary>
		Public Overridable Property StrExpenseAccountId() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrExpenseAccountId), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrExpenseAccountId), value, True)

			End Set
		End Property

		Public Overridable Property StrAccountNoWithVendor() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrAccountNoWithVendor), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrAccountNoWithVendor), value, True)

			End Set
		End Property

		Public Overridable Property StrContactName() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrContactName), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrContactName), value, True)

			End Set
		End Property

		Public Overridable Property StrContactTitle() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrContactTitle), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrContactTitle), value, True)

			End Set
		End Property

		Public Overridable Property StrAddress() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrAddress), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrAddress), value, True)

			End Set
		End Property

		Public Overridable Property StrCounty() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrCounty), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrCounty), value, True)

			End Set
		End Property

		Public Overridable Property StrCity() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrCity), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrCity), value, True)

			End Set
		End Property

		Public Overridable Property StrState() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrState), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrState), value, True)

			End Set
		End Property

		Public Overridable Property StrZip() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrZip), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrZip), value, True)

			End Set
		End Property

		Public Overridable Property StrCountry() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrCountry), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrCountry), value, True)

			End Set
		End Property

		Public Overridable Property StrPhone() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrPhone), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrPhone), value, True)

			End Set
		End Property

		Public Overridable Property StrFax() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrFax), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrFax), value, True)

			End Set
		End Property

		Public Overridable Property StrEmail() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrEmail), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrEmail), value, True)

			End Set
		End Property

		''' <summary>
		''' Typed as String like the other text fields. The Mem prefix changes nothing in how it is
		''' read or written.
		''' </summary>
		Public Overridable Property MemWebSite() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.MemWebSite), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.MemWebSite), value, True)

			End Set
		End Property

		Public Overridable Property StrVendorType() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrVendorType), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrVendorType), value, True)

			End Set
		End Property

		Public Overridable Property StrVendorGroup() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrVendorGroup), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrVendorGroup), value, True)

			End Set
		End Property

		Public Overridable Property StrVendorRegion() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrVendorRegion), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrVendorRegion), value, True)

			End Set
		End Property

		Public Overridable Property StrAltContact() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrAltContact), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrAltContact), value, True)

			End Set
		End Property

		Public Overridable Property StrNotes() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrNotes), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrNotes), value, True)

			End Set
		End Property

		Public Overridable Property StrDirections() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrDirections), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrDirections), value, True)

			End Set
		End Property

		Public Overridable Property StrTerms() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrTerms), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrTerms), value, True)

			End Set
		End Property

		''' <summary>
		''' With True on the read, a null credit limit comes back as the Double default, so it can't
		''' be told apart from a stored zero.
		''' </summary>
		Public Overridable Property DblCreditLimit() As Double

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.DblCreditLimit), True), Double)
				
			End Get
			Set(ByVal value As Double)
                SetValue(CInt(VendorFieldIndex.DblCreditLimit), value, True)

			End Set
		End Property

		Public Overridable Property StrShipVia() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrShipVia), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrShipVia), value, True)

			End Set
		End Property

		Public Overridable Property StrSpecialize() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrSpecialize), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrSpecialize), value, True)

			End Set
		End Property

		Public Overridable Property StrManager() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrManager), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrManager), value, True)

			End Set
		End Property

		''' <summary>
		''' Stored as a plain string. Whatever link it has to the Currency prefetch path is set by
		''' that path's relation, not by code here.
		''' </summary>
		Public Overridable Property StrCurrencyId() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrCurrencyId), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrCurrencyId), value, True)

			End Set
		End Property

		''' <summary>
		''' Plain string storage. Loading the related account goes through PrefetchPathAccount, not
		''' through this property.
		''' </summary>
		Public Overridable Property StrAccountId() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrAccountId), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrAccountId), value, True)

			End Set
		End Property

        ''' <summary>
        ''' Passes False to GetValue, so a null stays Nothing instead of becoming a default. The
        ''' property is Nullable(Of Double) to carry that.
        ''' </summary>
        Public Overridable Property DecOpeningBalance() As System.Nullable(Of Double)
            Get
                Dim result As Object = GetValue(CInt(VendorFieldIndex.DecOpeningBalance), False)
                ' A null field returns an empty Nullable. For example, a vendor with no opening
                ' balance reads back with HasValue False, not 0.
                If result Is Nothing Then
                    Return Nothing
                End If
                ' A non-null result is converted to Nullable(Of Double), so a stored 150.5 reads
                ' as a Nullable holding 150.5.
                Return CType(result, System.Nullable(Of Double))
            End Get
            Set(ByVal value As System.Nullable(Of Double))
                ' Assigning Nothing stores a null. The getter above then returns an empty Nullable
                ' again.
                SetValue(CInt(VendorFieldIndex.DecOpeningBalance), value, True)
            End Set
        End Property

        ''' <summary>
        ''' Same null handling as DecOpeningBalance, but for a date: False on the read keeps a
        ''' missing date as Nothing.
        ''' </summary>
        Public Overridable Property DtmOpeningBalanceDate() As System.Nullable(Of Date)
            Get
                Dim result As Object = GetValue(CInt(VendorFieldIndex.DtmOpeningBalanceDate), False)
                ' Without this check, a missing date would have to be turned into a Date value.
                ' Returning Nothing keeps "no date" distinct from any real date.
                If result Is Nothing Then
                    Return Nothing
                End If
                Return CType(result, System.Nullable(Of Date))
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                SetValue(CInt(VendorFieldIndex.DtmOpeningBalanceDate), value, True)
            End Set
        End Property

		''' <summary>
		''' A null flag reads through the default, so it shows as False.
		''' </summary>
		Public Overridable Property BlnAllocated() As Boolean

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.BlnAllocated), True), Boolean)
				
			End Get
			Set(ByVal value As Boolean)
                SetValue(CInt(VendorFieldIndex.BlnAllocated), value, True)

			End Set
		End Property

		''' <summary>
		''' Unlike DecOpeningBalance, this amount passes True and is non-nullable, so null reads as
		''' the Double default.
		''' </summary>
		Public Overridable Property DecAmountAllocated() As Double

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.DecAmountAllocated), True), Double)
				
			End Get
			Set(ByVal value As Double)
                SetValue(CInt(VendorFieldIndex.DecAmountAllocated), value, True)

			End Set
		End Property

		''' <summary>
		''' Short field. Assigning it stores whatever the caller passes; this class does not bump or
		''' check it.
		''' </summary>
		Public Overridable Property SintRecVer() As Short

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.SintRecVer), True), Short)
				
			End Get
			Set(ByVal value As Short)
                SetValue(CInt(VendorFieldIndex.SintRecVer), value, True)

			End Set
		End Property

		''' <summary>
		''' Non-nullable Date read with True, so a null comes back as the Date default, not Nothing.
		''' </summary>
		Public Overridable Property DtmDateEntered() As Date

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.DtmDateEntered), True), Date)
				
			End Get
			Set(ByVal value As Date)
                SetValue(CInt(VendorFieldIndex.DtmDateEntered), value, True)

			End Set
		End Property

		Public Overridable Property StrUserName() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrUserName), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrUserName), value, True)

			End Set
		End Property

		Public Overridable Property StrTerminalName() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrTerminalName), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrTerminalName), value, True)

			End Set
		End Property

		''' <summary>
		''' String field written by the same SetValue path as the others. This class gives it no
		''' version logic.
		''' </summary>
		Public Overridable Property StrVer() As String

			Get
                Return CType(GetValue(CInt(VendorFieldIndex.StrVer), True), String)
				
			End Get
			Set(ByVal value As String)
                SetValue(CInt(VendorFieldIndex.StrVer), value, True)

			End Set
		End Property

		''' <summary>
		''' Read-only: callers get the collection GetMultiAsset returns for the False argument, and
		''' change related assets through that collection, not by assigning this property.
		''' </summary>
		Public Overridable ReadOnly Property [Asset]() As AssetCollection
			Get
                Return GetMultiAsset(False)
			End Get
		End Property

	End Class
End Namespace
