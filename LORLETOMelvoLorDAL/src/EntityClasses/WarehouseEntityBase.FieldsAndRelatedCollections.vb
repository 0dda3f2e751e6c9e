' Exposes a warehouse entity's stored field values and its related collections, and builds
' prefetch path elements that let callers load related vendors and accounts together with
' warehouses. Scalar properties read and write by fixed field index through the inherited GetValue
' and SetValue, so each index has to match the position of that field in the entity's field set.
' Each related collection is a read-only property that delegates to a GetMulti method with False.
' It is paired with an AlwaysFetch flag and an AlreadyFetched flag held in private fields.
' Switching an AlreadyFetched flag from True to False empties the collection already held. The
' prefetch properties are Shared and build a new PrefetchPathElement on every call.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class WarehouseEntityBase
		Inherits CommonEntityBase
#Region "Prefetch Path Helper Methods"

		''' <summary>
		''' Many-to-many prefetch from warehouse to vendor that passes through asset purchase rows.
		''' The warehouse-to-AssetPurchase relation is the first hop, and GetRelationsForField
		''' supplies the relation chain registered for the named field.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaAssetPurchase() As IPrefetchPathElement
			Get
				Dim relator As IEntityRelation = Relations.AssetPurchaseEntityUsingStrWarehouseId
				' The start side keeps an empty alias and the intermediate side gets
				' "AssetPurchase_". This gives the intermediate table a name distinct from the
				' Purchase_, PurchaseReturn_ and PurchaseOrder_ aliases used by the sibling vendor
				' paths.
				relator.SetAliases(String.Empty, "AssetPurchase_")
				' A fresh empty VendorCollection receives the fetched vendors. The entity types
				' are cast to Integer codes. The 0 and the two Nothing arguments leave the element
				' with no row limit, sorter or filter. The property name string must equal the
				' field name passed to GetRelationsForField.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), relator, CInt(EntityType.WarehouseEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaAssetPurchase"), "VendorCollectionViaAssetPurchase", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Same construction as the asset purchase path, but the intermediate hop is the purchase
		''' return relation, aliased "PurchaseReturn_".
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaPurchaseReturn() As IPrefetchPathElement
			Get
				Dim relator As IEntityRelation = Relations.PurchaseReturnEntityUsingStrWarehouseId
				' The alias string differs per path so the aliased intermediate tables of
				' different vendor paths do not share a name.
				relator.SetAliases(String.Empty, "PurchaseReturn_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), relator, CInt(EntityType.WarehouseEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaPurchaseReturn"), "VendorCollectionViaPurchaseReturn", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Vendor prefetch through purchase rows, aliased "Purchase_", with the chain registered
		''' for VendorCollectionViaPurchase.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaPurchase() As IPrefetchPathElement
			Get
				Dim relator As IEntityRelation = Relations.PurchaseEntityUsingStrWarehouseId
				relator.SetAliases(String.Empty, "Purchase_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), relator, CInt(EntityType.WarehouseEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaPurchase"), "VendorCollectionViaPurchase", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Vendor prefetch through purchase order rows, aliased "PurchaseOrder_". Like the other
		''' three vendor paths, it is marked ManyToMany and carries its relation chain as the
		''' fourth-from-last argument.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaPurchaseOrder() As IPrefetchPathElement
			Get
				Dim relator As IEntityRelation = Relations.PurchaseOrderEntityUsingStrWarehouseId
				relator.SetAliases(String.Empty, "PurchaseOrder_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), relator, CInt(EntityType.WarehouseEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaPurchaseOrder"), "VendorCollectionViaPurchaseOrder", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Many-to-one prefetch to the account entity. Because the hop is direct, only the first
		''' relation GetRelationsForField returns for "AccountSalesIncome" is used, and no filter
		''' relations are passed. That field must map to at least one relation, or the (0) index
		''' throws.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAccountSalesIncome() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(), CType(GetRelationsForField("AccountSalesIncome")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "AccountSalesIncome", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>
		''' Same pattern as AccountSalesIncome, keyed on the field name "Account". All four account
		''' paths target the same AccountEntity type and differ only in which relation is taken at
		''' index 0.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>
		''' Account prefetch for the cost-of-sales relation. The name string is used both for the
		''' relation lookup and as the element's property name, so the two stay in step.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAccountCostOfSales() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(), CType(GetRelationsForField("AccountCostOfSales")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "AccountCostOfSales", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>
		''' Account prefetch for the inventory-assets relation, built exactly like the other
		''' many-to-one account paths.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAccountInventoryAssets() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(), CType(GetRelationsForField("AccountInventoryAssets")(0), IEntityRelation), CInt(EntityType.WarehouseEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "AccountInventoryAssets", RelationType.ManyToOne)
			End Get
		End Property


#End Region

		''' <summary>
		''' Returns a literal rather than the runtime type name, so any subclass of this abstract
		''' base still reports "WarehouseEntity".
		''' </summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "WarehouseEntity"
			End Get
		End Property

		''' <summary>
		''' Forwards the overridable instance member to CustomProperties, so code holding a
		''' base-class reference reaches this type's dictionary.
		''' </summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>
		''' Returns the dictionary object held in _fieldsCustomProperties itself, not a copy, so
		''' changes made through it are visible to every caller of this property.
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Instance route to the Shared FieldsCustomProperties, for callers that only hold an
		''' entity reference.
		''' </summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Field index 0, exposed without a setter. CInt converts whatever object GetValue returns,
		''' so the stored value must be convertible to Integer.
		''' </summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				Return CInt(GetValue(0, True))
			End Get
		End Property

		''' <summary>
		''' Field index 1. The prefetch relations above are the ones named UsingStrWarehouseId.
		''' </summary>
		Public Overridable Property StrWarehouseId() As String
			Get
				Return CStr(GetValue(1, True))
			End Get
			Set(ByVal value As String)
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary>
		''' Indexes 2 and 3 hold two parallel description strings. Each getter and setter pair must
		''' keep using the same index, or a read would return a different field than the one
		''' written.
		''' </summary>
		Public Overridable Property StrDescriptionEn() As String
			Get
				Return CStr(GetValue(2, True))
			End Get
			Set(ByVal value As String)
				SetValue(2, value, True)
			End Set
		End Property

		Public Overridable Property StrDescriptionAr() As String
			Get
				Return CStr(GetValue(3, True))
			End Get
			Set(ByVal value As String)
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary>
		''' Indexes 4 to 7 are contact strings. Each is read with CStr and written unchanged.
		''' </summary>
		Public Overridable Property StrAddress() As String
			Get
				Return CStr(GetValue(4, True))
			End Get
			Set(ByVal value As String)
				SetValue(4, value, True)
			End Set
		End Property

		Public Overridable Property StrTelephone() As String
			Get
				Return CStr(GetValue(5, True))
			End Get
			Set(ByVal value As String)
				SetValue(5, value, True)
			End Set
		End Property

		Public Overridable Property StrFacsimile() As String
			Get
				Return CStr(GetValue(6, True))
			End Get
			Set(ByVal value As String)
				SetValue(6, value, True)
			End Set
		End Property

		Public Overridable Property StrEmail() As String
			Get
				Return CStr(GetValue(7, True))
			End Get
			Set(ByVal value As String)
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary>
		''' Indexes 8 and 9 are flags read with CBool. A stored value that cannot convert to Boolean
		''' makes the getter throw.
		''' </summary>
		Public Overridable Property BlnShowroom() As Boolean
			Get
				Return CBool(GetValue(8, True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(8, value, True)
			End Set
		End Property

		Public Overridable Property BlnMainWarehouse() As Boolean
			Get
				Return CBool(GetValue(9, True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary>
		''' Indexes 10 to 13 hold account id strings. The setters write the id only, and the account
		''' prefetch paths above resolve related AccountEntity rows through their own relations.
		''' </summary>
		Public Overridable Property StrSalesIncomeAccountId() As String
			Get
				Return CStr(GetValue(10, True))
			End Get
			Set(ByVal value As String)
				SetValue(10, value, True)
			End Set
		End Property

		Public Overridable Property StrSalesReturnAccountId() As String
			Get
				Return CStr(GetValue(11, True))
			End Get
			Set(ByVal value As String)
				SetValue(11, value, True)
			End Set
		End Property

		Public Overridable Property StrInventoryAssetsAccountId() As String
			Get
				Return CStr(GetValue(12, True))
			End Get
			Set(ByVal value As String)
				SetValue(12, value, True)
			End Set
		End Property

		Public Overridable Property StrCostOfSalesAccountId() As String
			Get
				Return CStr(GetValue(13, True))
			End Get
			Set(ByVal value As String)
				SetValue(13, value, True)
			End Set
		End Property

		Public Overridable Property StrRemarks() As String
			Get
				Return CStr(GetValue(14, True))
			End Get
			Set(ByVal value As String)
				SetValue(14, value, True)
			End Set
		End Property

		''' <summary>
		''' Index 15 is read with CShort. If the stored value is a wider integer outside -32768 to
		''' 32767, for example 40000, the conversion throws OverflowException instead of wrapping.
		''' </summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CShort(GetValue(15, True))
			End Get
			Set(ByVal value As Short)
				SetValue(15, value, True)
			End Set
		End Property

		''' <summary>
		''' Index 16 is read with CDate, so the stored value must be convertible to DateTime.
		''' </summary>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CDate(GetValue(16, True))
			End Get
			Set(ByVal value As DateTime)
				SetValue(16, value, True)
			End Set
		End Property

		Public Overridable Property StrUserName() As String
			Get
				Return CStr(GetValue(17, True))
			End Get
			Set(ByVal value As String)
				SetValue(17, value, True)
			End Set
		End Property

		Public Overridable Property StrTerminalName() As String
			Get
				Return CStr(GetValue(18, True))
			End Get
			Set(ByVal value As String)
				SetValue(18, value, True)
			End Set
		End Property

		''' <summary>
		''' Index 19 is the last scalar field here. Indexes run 0 to 19 without gaps in this class.
		''' </summary>
		Public Overridable Property StrVer() As String
			Get
				Return CStr(GetValue(19, True))
			End Get
			Set(ByVal value As String)
				SetValue(19, value, True)
			End Set
		End Property

		''' <summary>
		''' Read-only view of the related asset purchases. It calls GetMultiAssetPurchase with
		''' False, and the two flags below are the per-relation state kept alongside the
		''' _assetPurchase collection.
		''' </summary>
		Public Overridable ReadOnly Property AssetPurchase() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
			Get
				Return GetMultiAssetPurchase(False)
			End Get
		End Property

		''' <summary>
		''' Stores the caller's choice in _alwaysFetchAssetPurchase. The setter performs no fetch or
		''' clearing itself.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAssetPurchase() As Boolean
			Get
				Return _alwaysFetchAssetPurchase
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAssetPurchase = value
			End Set
		End Property

		''' <summary>
		''' Exposes whether the asset purchase collection is marked as loaded. The setter can empty
		''' the held collection, so assigning it is not a plain field write.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAssetPurchase() As Boolean
			Get
				Return _alreadyFetchedAssetPurchase
			End Get
			Set(ByVal value As Boolean)
				' The collection is cleared only on a True to False change when it exists.
				' Example: a flag that is True with 5 rows held, set to False, leaves 0 rows.
				' Setting False when it is already False, or setting True, leaves the contents as
				' they are. A Nothing collection is skipped.
				If _alreadyFetchedAssetPurchase AndAlso Not value AndAlso Not _assetPurchase Is Nothing Then
					_assetPurchase.Clear()
				End If
				_alreadyFetchedAssetPurchase = value
			End Set
		End Property

		''' <summary>
		''' Asset waste rows, following the same getter and flag pattern as AssetPurchase.
		''' </summary>
		Public Overridable ReadOnly Property AssetWaste() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection
			Get
				Return GetMultiAssetWaste(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAssetWaste() As Boolean
			Get
				Return _alwaysFetchAssetWaste
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAssetWaste = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAssetWaste() As Boolean
			Get
				Return _alreadyFetchedAssetWaste
			End Get
			Set(ByVal value As Boolean)
				' Same True to False clearing rule, applied to _assetWaste.
				If _alreadyFetchedAssetWaste AndAlso Not value AndAlso Not _assetWaste Is Nothing Then
					_assetWaste.Clear()
				End If
				_alreadyFetchedAssetWaste = value
			End Set
		End Property

		''' <summary>
		''' Customer asset sales, served through GetMultiCustomerAssetSale(False).
		''' </summary>
		Public Overridable ReadOnly Property CustomerAssetSale() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection
			Get
				Return GetMultiCustomerAssetSale(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCustomerAssetSale() As Boolean
			Get
				Return _alwaysFetchCustomerAssetSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerAssetSale = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerAssetSale() As Boolean
			Get
				Return _alreadyFetchedCustomerAssetSale
			End Get
			Set(ByVal value As Boolean)
				' Empties _customerAssetSale only when it was marked fetched, is being unmarked,
				' and is not Nothing.
				If _alreadyFetchedCustomerAssetSale AndAlso Not value AndAlso Not _customerAssetSale Is Nothing Then
					_customerAssetSale.Clear()
				End If
				_alreadyFetchedCustomerAssetSale = value
			End Set
		End Property

		''' <summary>
		''' Customer delivery notes, using the same collection-plus-two-flags arrangement.
		''' </summary>
		Public Overridable ReadOnly Property CustomerDeliveryNote() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteCollection
			Get
				Return GetMultiCustomerDeliveryNote(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCustomerDeliveryNote() As Boolean
			Get
				Return _alwaysFetchCustomerDeliveryNote
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerDeliveryNote = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerDeliveryNote() As Boolean
			Get
				Return _alreadyFetchedCustomerDeliveryNote
			End Get
			Set(ByVal value As Boolean)
				' Clearing here affects only the held _customerDeliveryNote instance. Other
				' collections are untouched.
				If _alreadyFetchedCustomerDeliveryNote AndAlso Not value AndAlso Not _customerDeliveryNote Is Nothing Then
					_customerDeliveryNote.Clear()
				End If
				_alreadyFetchedCustomerDeliveryNote = value
			End Set
		End Property

		''' <summary>
		''' Customer quotations, read through GetMultiCustomerQuotation(False).
		''' </summary>
		Public Overridable ReadOnly Property CustomerQuotation() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection
			Get
				Return GetMultiCustomerQuotation(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCustomerQuotation() As Boolean
			Get
				Return _alwaysFetchCustomerQuotation
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerQuotation = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerQuotation() As Boolean
			Get
				Return _alreadyFetchedCustomerQuotation
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCustomerQuotation AndAlso Not value AndAlso Not _customerQuotation Is Nothing Then
					_customerQuotation.Clear()
				End If
				_alreadyFetchedCustomerQuotation = value
			End Set
		End Property

		''' <summary>
		''' Customer returns, read through GetMultiCustomerReturn(False).
		''' </summary>
		Public Overridable ReadOnly Property CustomerReturn() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnCollection
			Get
				Return GetMultiCustomerReturn(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCustomerReturn() As Boolean
			Get
				Return _alwaysFetchCustomerReturn
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerReturn = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerReturn() As Boolean
			Get
				Return _alreadyFetchedCustomerReturn
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCustomerReturn AndAlso Not value AndAlso Not _customerReturn Is Nothing Then
					_customerReturn.Clear()
				End If
				_alreadyFetchedCustomerReturn = value
			End Set
		End Property

		''' <summary>
		''' Customer sales, read through GetMultiCustomerSale(False).
		''' </summary>
		Public Overridable ReadOnly Property CustomerSale() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection
			Get
				Return GetMultiCustomerSale(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCustomerSale() As Boolean
			Get
				Return _alwaysFetchCustomerSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerSale = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerSale() As Boolean
			Get
				Return _alreadyFetchedCustomerSale
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCustomerSale AndAlso Not value AndAlso Not _customerSale Is Nothing Then
					_customerSale.Clear()
				End If
				_alreadyFetchedCustomerSale = value
			End Set
		End Property

		''' <summary>
		''' Inventory stock rows tied to this warehouse, with the same flag handling.
		''' </summary>
		Public Overridable ReadOnly Property InventoryStock() As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection
			Get
				Return GetMultiInventoryStock(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchInventoryStock() As Boolean
			Get
				Return _alwaysFetchInventoryStock
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchInventoryStock = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryStock() As Boolean
			Get
				Return _alreadyFetchedInventoryStock
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedInventoryStock AndAlso Not value AndAlso Not _inventoryStock Is Nothing Then
					_inventoryStock.Clear()
				End If
				_alreadyFetchedInventoryStock = value
			End Set
		End Property

		''' <summary>
		''' Point-of-sale rows, returned as a PosCollection.
		''' </summary>
		Public Overridable ReadOnly Property Pos() As LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection
			Get
				Return GetMultiPos(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPos() As Boolean
			Get
				Return _alwaysFetchPos
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPos = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPos() As Boolean
			Get
				Return _alreadyFetchedPos
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedPos AndAlso Not value AndAlso Not _pos Is Nothing Then
					_pos.Clear()
				End If
				_alreadyFetchedPos = value
			End Set
		End Property

		''' <summary>
		''' Purchase rows. This is distinct from the vendor-via-purchase many-to-many path, which
		''' returns vendors rather than purchases.
		''' </summary>
		Public Overridable ReadOnly Property Purchase() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
			Get
				Return GetMultiPurchase(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPurchase() As Boolean
			Get
				Return _alwaysFetchPurchase
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchase = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPurchase() As Boolean
			Get
				Return _alreadyFetchedPurchase
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedPurchase AndAlso Not value AndAlso Not _purchase Is Nothing Then
					_purchase.Clear()
				End If
				_alreadyFetchedPurchase = value
			End Set
		End Property

		''' <summary>
		''' Purchase orders, read through GetMultiPurchaseOrder(False).
		''' </summary>
		Public Overridable ReadOnly Property PurchaseOrder() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
			Get
				Return GetMultiPurchaseOrder(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseOrder() As Boolean
			Get
				Return _alwaysFetchPurchaseOrder
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchaseOrder = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseOrder() As Boolean
			Get
				Return _alreadyFetchedPurchaseOrder
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedPurchaseOrder AndAlso Not value AndAlso Not _purchaseOrder Is Nothing Then
					_purchaseOrder.Clear()
				End If
				_alreadyFetchedPurchaseOrder = value
			End Set
		End Property

		''' <summary>
		''' Purchase returns, read through GetMultiPurchaseReturn(False).
		''' </summary>
		Public Overridable ReadOnly Property PurchaseReturn() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
			Get
				Return GetMultiPurchaseReturn(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseReturn() As Boolean
			Get
				Return _alwaysFetchPurchaseReturn
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchaseReturn = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseReturn() As Boolean
			Get
				Return _alreadyFetchedPurchaseReturn
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedPurchaseReturn AndAlso Not value AndAlso Not _purchaseReturn Is Nothing Then
					_purchaseReturn.Clear()
				End If
				_alreadyFetchedPurchaseReturn = value
			End Set
		End Property

		''' <summary>
		''' Stock adjustments, read through GetMultiStockAdjustment(False).
		''' </summary>
		Public Overridable ReadOnly Property StockAdjustment() As LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentCollection
			Get
				Return GetMultiStockAdjustment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchStockAdjustment() As Boolean
			Get
				Return _alwaysFetchStockAdjustment
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockAdjustment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedStockAdjustment() As Boolean
			Get
				Return _alreadyFetchedStockAdjustment
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedStockAdjustment AndAlso Not value AndAlso Not _stockAdjustment Is Nothing Then
					_stockAdjustment.Clear()
				End If
				_alreadyFetchedStockAdjustment = value
			End Set
		End Property

		''' <summary>
		''' One of two StockTransferCollection properties. This one and StockTransferWarehouseFrom
		''' use separate fields and flags, so loading or clearing one leaves the other unchanged.
		''' </summary>
		Public Overridable ReadOnly Property StockTransferWarehouseTo() As LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferCollection
			Get
				Return GetMultiStockTransferWarehouseTo(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchStockTransferWarehouseTo() As Boolean
			Get
				Return _alwaysFetchStockTransferWarehouseTo
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockTransferWarehouseTo = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedStockTransferWarehouseTo() As Boolean
			Get
				Return _alreadyFetchedStockTransferWarehouseTo
			End Get
			Set(ByVal value As Boolean)
				' Clears only _stockTransferWarehouseTo. The From collection keeps its rows even
				' when both share a type.
				If _alreadyFetchedStockTransferWarehouseTo AndAlso Not value AndAlso Not _stockTransferWarehouseTo Is Nothing Then
					_stockTransferWarehouseTo.Clear()
				End If
				_alreadyFetchedStockTransferWarehouseTo = value
			End Set
		End Property

		''' <summary>
		''' The other stock transfer side, backed by _stockTransferWarehouseFrom and its own flag
		''' pair.
		''' </summary>
		Public Overridable ReadOnly Property StockTransferWarehouseFrom() As LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferCollection
			Get
				Return GetMultiStockTransferWarehouseFrom(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchStockTransferWarehouseFrom() As Boolean
			Get
				Return _alwaysFetchStockTransferWarehouseFrom
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockTransferWarehouseFrom = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedStockTransferWarehouseFrom() As Boolean
			Get
				Return _alreadyFetchedStockTransferWarehouseFrom
			End Get
			Set(ByVal value As Boolean)
				' Same True to False clearing rule, scoped to the From collection.
				If _alreadyFetchedStockTransferWarehouseFrom AndAlso Not value AndAlso Not _stockTransferWarehouseFrom Is Nothing Then
					_stockTransferWarehouseFrom.Clear()
				End If
				_alreadyFetchedStockTransferWarehouseFrom = value
			End Set
		End Property

		''' <summary>
		''' Stock waste rows, read through GetMultiStockWaste(False).
		''' </summary>
		Public Overridable ReadOnly Property StockWaste() As LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteCollection
			Get
				Return GetMultiStockWaste(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchStockWaste() As Boolean
			Get
				Return _alwaysFetchStockWaste
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockWaste = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedStockWaste() As Boolean
			Get
				Return _alreadyFetchedStockWaste
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedStockWaste AndAlso Not value AndAlso Not _stockWaste Is Nothing Then
					_stockWaste.Clear()
				End If
				_alreadyFetchedStockWaste = value
			End Set
		End Property

		''' <summary>
		''' Cash accounts reached through customer asset sales rather than held directly. The result
		''' is a CashAccountCollection from
		''' GetMultiCashAccountCollectionViaCustomerAssetSale(False).
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaCustomerAssetSale() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaCustomerAssetSale(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaCustomerAssetSale() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaCustomerAssetSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccountCollectionViaCustomerAssetSale = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaCustomerAssetSale() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaCustomerAssetSale
			End Get
			Set(ByVal value As Boolean)
				' Empties the via-asset-sale cash account collection on the same True to False
				' change used by the direct relations.
				If _alreadyFetchedCashAccountCollectionViaCustomerAssetSale AndAlso Not value AndAlso Not _cashAccountCollectionViaCustomerAssetSale Is Nothing Then
					_cashAccountCollectionViaCustomerAssetSale.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = value
			End Set
		End Property

		''' <summary>
		''' Cash accounts reached through customer sales. It uses its own collection field, separate
		''' from the asset sale route, even though both return CashAccountCollection.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaCustomerSale() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaCustomerSale(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaCustomerSale() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaCustomerSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccountCollectionViaCustomerSale = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaCustomerSale() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaCustomerSale
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCashAccountCollectionViaCustomerSale AndAlso Not value AndAlso Not _cashAccountCollectionViaCustomerSale Is Nothing Then
					_cashAccountCollectionViaCustomerSale.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaCustomerSale = value
			End Set
		End Property

		''' <summary>
		''' Currencies reached through purchase rows, returned as a CurrencyCollection.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaPurchase() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaPurchase(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaPurchase() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaPurchase
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaPurchase = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaPurchase() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaPurchase
			End Get
			Set(ByVal value As Boolean)
				' Clears only _currencyCollectionViaPurchase when its fetched flag is turned off.
				If _alreadyFetchedCurrencyCollectionViaPurchase AndAlso Not value AndAlso Not _currencyCollectionViaPurchase Is Nothing Then
					_currencyCollectionViaPurchase.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaPurchase = value
			End Set
		End Property

		''' <summary>
		''' Currencies reached through asset purchase rows, read through
		''' GetMultiCurrencyCollectionViaAssetPurchase(False).
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaAssetPurchase() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaAssetPurchase(False)
			End Get
		End Property

	End Class
End Namespace
