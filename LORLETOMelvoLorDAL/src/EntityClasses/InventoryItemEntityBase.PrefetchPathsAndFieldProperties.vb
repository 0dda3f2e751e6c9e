' Gives the inventory item entity shared factories for prefetch path elements, typed accessors
' over its stored field values, its custom-property dictionaries and lazily read detail
' collections. One-to-many and many-to-one paths take the first relation that GetRelationsForField
' returns for the path's name. Many-to-many paths start from the item-to-detail relation in
' Relations, alias its detail side, and pass the field's whole relation set along. Every field
' property reads and writes through GetValue and SetValue, keyed by InventoryItemFieldIndex. The
' AlwaysFetch and AlreadyFetched flags are kept per instance beside each cached detail collection.
Imports System.Collections.ObjectModel
Imports System.Xml.Serialization
Imports System.Data.SqlTypes

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase

Namespace EntityClasses
Partial Public MustInherit Class InventoryItemEntityBase
	Inherits CommonEntityBase


#Region "Class Property Declarations"
    ''' <summary> Creates a prefetch path element for the related PurchaseOrderDetail entities. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathPurchaseOrderDetail() As IPrefetchPathElement
		Get
			' Each read builds a new element around a new, empty PurchaseOrderDetailCollection,
			' which receives the fetched rows. The relation is the first entry that
			' GetRelationsForField returns under "PurchaseOrderDetail", cast to IEntityRelation.
			' The item type is passed first and the detail type second, and the same name string
			' is used as the element's property name.
			Return New PrefetchPathElement(New PurchaseOrderDetailCollection(), CType(InventoryItemEntityBase.GetRelationsForField("PurchaseOrderDetail")(0), IEntityRelation), CInt(EntityType.InventoryItemEntity), CInt(EntityType.PurchaseOrderDetailEntity), 0, Nothing, Nothing, Nothing, "PurchaseOrderDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related PurchaseReturnDetail entities. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathPurchaseReturnDetail() As IPrefetchPathElement
		Get
			' Because the element and its collection are created anew on every read, a caller can
			' set options on one returned element without touching the element another caller gets
			' from this property.
			Return New PrefetchPathElement(New PurchaseReturnDetailCollection(), CType(InventoryItemEntityBase.GetRelationsForField("PurchaseReturnDetail")(0), IEntityRelation), CInt(EntityType.InventoryItemEntity), CInt(EntityType.PurchaseReturnDetailEntity), 0, Nothing, Nothing, Nothing, "PurchaseReturnDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related RequestForProposalDetail entities. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathRequestForProposalDetail() As IPrefetchPathElement
		Get
			' Indexing with (0) requires GetRelationsForField to return at least one relation for
			' "RequestForProposalDetail". An empty or missing result makes this getter throw
			' instead of returning an element.
			Return New PrefetchPathElement(New RequestForProposalDetailCollection(), CType(InventoryItemEntityBase.GetRelationsForField("RequestForProposalDetail")(0), IEntityRelation), CInt(EntityType.InventoryItemEntity), CInt(EntityType.RequestForProposalDetailEntity), 0, Nothing, Nothing, Nothing, "RequestForProposalDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related StockAdjustmentDetail entities. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathStockAdjustmentDetail() As IPrefetchPathElement
		Get
			' CInt turns both EntityType members into the integer type codes that the element
			' constructor takes. Swapping them would describe the path from the detail side
			' instead of from the item.
			Return New PrefetchPathElement(New StockAdjustmentDetailCollection(), CType(InventoryItemEntityBase.GetRelationsForField("StockAdjustmentDetail")(0), IEntityRelation), CInt(EntityType.InventoryItemEntity), CInt(EntityType.StockAdjustmentDetailEntity), 0, Nothing, Nothing, Nothing, "StockAdjustmentDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related StockTransferDetail entities. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathStockTransferDetail() As IPrefetchPathElement
		Get
			' The 0 and the three Nothing arguments fill the library's maximum-rows, sorter,
			' filter and filter-relations slots. For one-to-many paths no extra relations are
			' needed, so the last of them stays Nothing.
			Return New PrefetchPathElement(New StockTransferDetailCollection(), CType(InventoryItemEntityBase.GetRelationsForField("StockTransferDetail")(0), IEntityRelation), CInt(EntityType.InventoryItemEntity), CInt(EntityType.StockTransferDetailEntity), 0, Nothing, Nothing, Nothing, "StockTransferDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related StockWasteDetail entities. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathStockWasteDetail() As IPrefetchPathElement
		Get
			' "StockWasteDetail" appears twice, once as the relation lookup key and once as the
			' element's property name. Renaming one without the other splits the path from its
			' relation.
			Return New PrefetchPathElement(New StockWasteDetailCollection(), CType(InventoryItemEntityBase.GetRelationsForField("StockWasteDetail")(0), IEntityRelation), CInt(EntityType.InventoryItemEntity), CInt(EntityType.StockWasteDetailEntity), 0, Nothing, Nothing, Nothing, "StockWasteDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related CustomerDeliveryNote entities via CustomerDeliveryNoteDetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail() As IPrefetchPathElement
		Get
            ' For a many-to-many path, the relation handed to the element is only the first hop,
            ' from the item to the detail rows that carry its StrProductId. The hop on to
            ' CustomerDeliveryNote comes from the relation set passed as the element's extra
            ' relations.
            Dim relation As IEntityRelation = Relations.CustomerDeliveryNoteDetailEntityUsingStrProductId
            ' The item side gets no alias and the detail side gets "CustomerDeliveryNoteDetail_".
            ' SetAliases changes the relation object itself, so if Relations hands back a shared
            ' instance, that instance keeps this alias afterwards.
            relation.SetAliases(string.Empty, "CustomerDeliveryNoteDetail_")

			' Unlike the one-to-many paths, the full GetRelationsForField result goes in the
			' filter-relations slot rather than only its first entry. The type is marked
			' ManyToMany, so the fetched CustomerDeliveryNote rows are reached through the detail
			' table.
			Return New PrefetchPathElement(New CustomerDeliveryNoteCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.CustomerDeliveryNoteEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail"), "CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related CustomerQuotation entities via CustomerQuotationDetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathCustomerQuotationCollectionViaCustomerQuotationDetail() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.CustomerQuotationDetailEntityUsingStrProductId
            relation.SetAliases(string.Empty, "CustomerQuotationDetail_")

			' Same shape as the delivery-note path: relation from Relations, alias
			' "CustomerQuotationDetail_" on the detail side, and the field's relation set for the
			' second hop.
			Return New PrefetchPathElement(New CustomerQuotationCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.CustomerQuotationEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("CustomerQuotationCollectionViaCustomerQuotationDetail"), "CustomerQuotationCollectionViaCustomerQuotationDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related CustomerReturn entities via CustomerReturnDetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathCustomerReturnCollectionViaCustomerReturnDetail() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.CustomerReturnDetailEntityUsingStrProductId
            relation.SetAliases(string.Empty, "CustomerReturnDetail_")

			Return New PrefetchPathElement(New CustomerReturnCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.CustomerReturnEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("CustomerReturnCollectionViaCustomerReturnDetail"), "CustomerReturnCollectionViaCustomerReturnDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related CustomerSale entities via CustomerSaleDetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathCustomerSaleCollectionViaCustomerSaleDetail() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.CustomerSaleDetailEntityUsingStrProductId
            relation.SetAliases(string.Empty, "CustomerSaleDetail_")

			' The alias string and the GetRelationsForField key are written out separately in each
			' of these getters. Changing the detail entity name means editing both spellings in
			' step.
			Return New PrefetchPathElement(New CustomerSaleCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.CustomerSaleEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("CustomerSaleCollectionViaCustomerSaleDetail"), "CustomerSaleCollectionViaCustomerSaleDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related Pos entities via Posdetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathPosCollectionViaPosdetail() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.PosdetailEntityUsingStrProductId
            relation.SetAliases(string.Empty, "Posdetail_")

			' The alias here is "Posdetail_", with a lower-case d, matching the
			' PosdetailEntityUsingStrProductId relation rather than the "Detail" spelling used by
			' the other paths.
			Return New PrefetchPathElement(New PosCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.PosEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("PosCollectionViaPosdetail"), "PosCollectionViaPosdetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related Purchase entities via PurchaseDetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathPurchaseCollectionViaPurchaseDetail() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.PurchaseDetailEntityUsingStrProductId
            relation.SetAliases(string.Empty, "PurchaseDetail_")

			Return New PrefetchPathElement(New PurchaseCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.PurchaseEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("PurchaseCollectionViaPurchaseDetail"), "PurchaseCollectionViaPurchaseDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related PurchaseOrder entities via PurchaseOrderDetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathPurchaseOrderCollectionViaPurchaseOrderDetail() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.PurchaseOrderDetailEntityUsingStrProductId
            relation.SetAliases(string.Empty, "PurchaseOrderDetail_")

			Return New PrefetchPathElement(New PurchaseOrderCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.PurchaseOrderEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("PurchaseOrderCollectionViaPurchaseOrderDetail"), "PurchaseOrderCollectionViaPurchaseOrderDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related PurchaseReturn entities via PurchaseReturnDetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathPurchaseReturnCollectionViaPurchaseReturnDetail() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.PurchaseReturnDetailEntityUsingStrProductId
            relation.SetAliases(string.Empty, "PurchaseReturnDetail_")

			Return New PrefetchPathElement(New PurchaseReturnCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.PurchaseReturnEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("PurchaseReturnCollectionViaPurchaseReturnDetail"), "PurchaseReturnCollectionViaPurchaseReturnDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related RequestForProposal entities via RequestForProposalDetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathRequestForProposalCollectionViaRequestForProposalDetail() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.RequestForProposalDetailEntityUsingStrProductId
            relation.SetAliases(string.Empty, "RequestForProposalDetail_")

			Return New PrefetchPathElement(New RequestForProposalCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.RequestForProposalEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("RequestForProposalCollectionViaRequestForProposalDetail"), "RequestForProposalCollectionViaRequestForProposalDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related StockAdjustment entities via StockAdjustmentDetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathStockAdjustmentCollectionViaStockAdjustmentDetail() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.StockAdjustmentDetailEntityUsingStrProductId
            relation.SetAliases(string.Empty, "StockAdjustmentDetail_")

			Return New PrefetchPathElement(New StockAdjustmentCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.StockAdjustmentEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("StockAdjustmentCollectionViaStockAdjustmentDetail"), "StockAdjustmentCollectionViaStockAdjustmentDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related StockTransfer entities via StockTransferDetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathStockTransferCollectionViaStockTransferDetail() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.StockTransferDetailEntityUsingStrProductId
            relation.SetAliases(string.Empty, "StockTransferDetail_")

			Return New PrefetchPathElement(New StockTransferCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.StockTransferEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("StockTransferCollectionViaStockTransferDetail"), "StockTransferCollectionViaStockTransferDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related StockWaste entities via StockWasteDetail. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathStockWasteCollectionViaStockWasteDetail() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.StockWasteDetailEntityUsingStrProductId
            relation.SetAliases(string.Empty, "StockWasteDetail_")

			Return New PrefetchPathElement(New StockWasteCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.StockWasteEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("StockWasteCollectionViaStockWasteDetail"), "StockWasteCollectionViaStockWasteDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related Warehouse entities via InventoryStock. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathWarehouseCollectionViaInventoryStock() As IPrefetchPathElement
		Get
            Dim relation As IEntityRelation = Relations.InventoryStockEntityUsingStrProductId
            relation.SetAliases(string.Empty, "InventoryStock_")

			' The intermediate table for this path is InventoryStock, not a detail table, but the
			' getter follows the same steps: alias "InventoryStock_" on the stock side, then the
			' relation set for WarehouseCollectionViaInventoryStock.
			Return New PrefetchPathElement(New WarehouseCollection(), relation, CInt(EntityType.InventoryItemEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, _
				InventoryItemEntityBase.GetRelationsForField("WarehouseCollectionViaInventoryStock"), "WarehouseCollectionViaInventoryStock", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related Category entity. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathCategory() As IPrefetchPathElement
		Get
			' Many-to-one: each item points at one category, yet the element still receives a
			' CategoryCollection to hold the fetched category rows. The relation is again the
			' first entry under "Category".
			Return New PrefetchPathElement(New CategoryCollection(), CType(InventoryItemEntityBase.GetRelationsForField("Category")(0), IEntityRelation), CInt(EntityType.InventoryItemEntity), CInt(EntityType.CategoryEntity), 0, Nothing, Nothing, Nothing, "Category", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne )
		End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related Manufacturer entity. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathManufacturer() As IPrefetchPathElement
		Get
            ' Same many-to-one shape as Category, keyed by "Manufacturer".
            Return New PrefetchPathElement(New ManufacturerCollection(), CType(InventoryItemEntityBase.GetRelationsForField("Manufacturer")(0), IEntityRelation), CInt(EntityType.InventoryItemEntity), CInt(EntityType.ManufacturerEntity), 0, Nothing, Nothing, Nothing, "Manufacturer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne )
        End Get
	End Property

    ''' <summary> Creates a prefetch path element for the related UnitOfMeasurement entity. </summary>
    Public Overloads Shared ReadOnly Property PrefetchPathUnitOfMeasurement() As IPrefetchPathElement
		Get
            ' Same many-to-one shape, keyed by "UnitOfMeasurement".
            Return New PrefetchPathElement(New UnitOfMeasurementCollection(), CType(InventoryItemEntityBase.GetRelationsForField("UnitOfMeasurement")(0), IEntityRelation), CInt(EntityType.InventoryItemEntity), CInt(EntityType.UnitOfMeasurementEntity), 0, Nothing, Nothing, Nothing, "UnitOfMeasurement", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne )
        End Get
	End Property

#End Region

#Region "Custom Properties"
	''' <summary> The name of this entity type.</summary>
    <System.Xml.Serialization.XmlIgnore()> _
    <Browsable(False)> _
    Public Overrides ReadOnly Property LLBLGenProEntityName() As String
		Get
			' The returned literal is spelled the same as the EntityType member
			' InventoryItemEntity used in the path elements above.
			Return "InventoryItemEntity"
		End Get
	End Property
	''' <summary> The custom properties for the type of this entity instance.</summary>
    <System.Xml.Serialization.XmlIgnore()> _
    <Browsable(False)> _
    Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
		Get
			' An instance-level override that returns the type-level CustomProperties, so every
			' instance reports the same dictionary.
			Return CustomProperties
		End Get
	End Property

    ''' <summary> The custom properties for the fields of this entity type. The returned dictionary contains per fieldname a dictionary of name-value pairs. </summary>
	Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
		Get
			' Returns the shared dictionary itself. Anything a caller adds or removes changes what
			' every other caller, and every instance, sees.
			Return _fieldsCustomProperties
		End Get
	End Property

    ''' <summary> The custom properties for the fields of the type of this entity instance. The returned dictionary contains per fieldname a dictionary of name-value pairs. </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    <Browsable(False)> _
    Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
		Get
			' Delegates to the shared FieldsCustomProperties, so the per-instance view and the
			' shared one are the same object.
			Return FieldsCustomProperties
		End Get
    End Property
#End Region

#Region "Entity Property(ies)"
		''' <summary>
		''' No setter is declared, so CntId can be read here but not assigned through this class. If
		''' GetValue yields Nothing, CType turns it into 0.
		''' </summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				Return CType(GetValue(InventoryItemFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary>
		''' The relations used by the many-to-many paths are named after this field
		''' (UsingStrProductId). Changing an item's StrProductId changes which detail rows those
		''' relations match.
		''' </summary>
		Public Overridable Property StrProductId() As String
			Get
				Return CType(GetValue(InventoryItemFieldIndex.StrProductId, True), String)
			End Get
			Set
				' Every setter in this region follows this pattern: the value goes straight to
				' SetValue with the field's index and True, and nothing else is done here.
				Me.SetValue(InventoryItemFieldIndex.StrProductId, value, True)
			End Set
		End Property

		Public Overridable Property StrDescriptionEn() As String
			Get
				Return CType(GetValue(InventoryItemFieldIndex.StrDescriptionEn, True), String)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.StrDescriptionEn, value, True)
			End Set
		End Property

		Public Overridable Property StrDescriptionAr() As String
			Get
				Return CType(GetValue(InventoryItemFieldIndex.StrDescriptionAr, True), String)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.StrDescriptionAr, value, True)
			End Set
		End Property

		Public Overridable Property StrShortCode() As String
			Get
				Return CType(GetValue(InventoryItemFieldIndex.StrShortCode, True), String)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.StrShortCode, value, True)
			End Set
		End Property

		''' <summary>
		''' Holds the key text for the item's manufacturer as a plain string. The Manufacturer
		''' prefetch path above reaches the same entity through a relation.
		''' </summary>
		Public Overridable Property StrManufacturerId() As String
			Get
				Return CType(GetValue(InventoryItemFieldIndex.StrManufacturerId, True), String)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.StrManufacturerId, value, True)
			End Set
		End Property

		Public Overridable Property StrProductCategory() As String
			Get
				Return CType(GetValue(InventoryItemFieldIndex.StrProductCategory, True), String)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.StrProductCategory, value, True)
			End Set
		End Property

		Public Overridable Property StrUnitOfMeasurement() As String
			Get
				Return CType(GetValue(InventoryItemFieldIndex.StrUnitOfMeasurement, True), String)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.StrUnitOfMeasurement, value, True)
			End Set
		End Property

		''' <summary>
		''' For Double fields, a Nothing from GetValue becomes 0 through CType, so 0 and an absent
		''' value look alike to a caller.
		''' </summary>
		Public Overridable Property DecLastCostPrice() As Double
			Get
				Return CType(GetValue(InventoryItemFieldIndex.DecLastCostPrice, True), Double)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.DecLastCostPrice, value, True)
			End Set
		End Property

		Public Overridable Property DecAverageCostPrice() As Double
			Get
				Return CType(GetValue(InventoryItemFieldIndex.DecAverageCostPrice, True), Double)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.DecAverageCostPrice, value, True)
			End Set
		End Property

		Public Overridable Property DecPriceLevel1() As Double
			Get
				Return CType(GetValue(InventoryItemFieldIndex.DecPriceLevel1, True), Double)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.DecPriceLevel1, value, True)
			End Set
		End Property

		Public Overridable Property DecPriceLevel2() As Double
			Get
				Return CType(GetValue(InventoryItemFieldIndex.DecPriceLevel2, True), Double)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.DecPriceLevel2, value, True)
			End Set
		End Property

		Public Overridable Property DecMaximumDiscount() As Double
			Get
				Return CType(GetValue(InventoryItemFieldIndex.DecMaximumDiscount, True), Double)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.DecMaximumDiscount, value, True)
			End Set
		End Property

		Public Overridable Property DecQuantityOnHand() As Double
			Get
				Return CType(GetValue(InventoryItemFieldIndex.DecQuantityOnHand, True), Double)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.DecQuantityOnHand, value, True)
			End Set
		End Property

		Public Overridable Property DecReorderQuantity() As Double
			Get
				Return CType(GetValue(InventoryItemFieldIndex.DecReorderQuantity, True), Double)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.DecReorderQuantity, value, True)
			End Set
		End Property

		Public Overridable Property DecQuantityOnOrder() As Double
			Get
				Return CType(GetValue(InventoryItemFieldIndex.DecQuantityOnOrder, True), Double)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.DecQuantityOnOrder, value, True)
			End Set
		End Property

		''' <summary>
		''' For Boolean fields, a Nothing from GetValue becomes False through CType.
		''' </summary>
		Public Overridable Property BlnActive() As Boolean
			Get
				Return CType(GetValue(InventoryItemFieldIndex.BlnActive, True), Boolean)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.BlnActive, value, True)
			End Set
		End Property

		Public Overridable Property BlnNonStockItem() As Boolean
			Get
				Return CType(GetValue(InventoryItemFieldIndex.BlnNonStockItem, True), Boolean)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.BlnNonStockItem, value, True)
			End Set
		End Property

		Public Overridable Property BlnTrackSerials() As Boolean
			Get
				Return CType(GetValue(InventoryItemFieldIndex.BlnTrackSerials, True), Boolean)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.BlnTrackSerials, value, True)
			End Set
		End Property

		Public Overridable Property BlnTrackLot() As Boolean
			Get
				Return CType(GetValue(InventoryItemFieldIndex.BlnTrackLot, True), Boolean)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.BlnTrackLot, value, True)
			End Set
		End Property

		''' <summary>
		''' CType narrows the stored value to Short, which covers -32768 to 32767. A stored value
		''' outside that range would fail the conversion.
		''' </summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue(InventoryItemFieldIndex.SintRecVer, True), Short)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary>
		''' For a Date field, a Nothing from GetValue becomes the default Date value, midnight on 1
		''' January of year 1.
		''' </summary>
		Public Overridable Property DtmDateEntered() As Date
			Get
				Return CType(GetValue(InventoryItemFieldIndex.DtmDateEntered, True), Date)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(InventoryItemFieldIndex.StrUserName, True), String)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.StrUserName, value, True)
			End Set
		End Property

		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(InventoryItemFieldIndex.StrTerminalName, True), String)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(InventoryItemFieldIndex.StrVer, True), String)
			End Get
			Set
				Me.SetValue(InventoryItemFieldIndex.StrVer, value, True)
			End Set
		End Property
#End Region

#Region "Related Entity Collection(s) "


		''' <summary>
		''' Each read defers to GetMultiCustomerDeliveryNoteDetail with False. Whether rows are read
		''' again is decided there, together with the two flags below.
		''' </summary>
		Public  Overridable ReadOnly Property CustomerDeliveryNoteDetail() As CustomerDeliveryNoteDetailCollection
			Get
				Return GetMultiCustomerDeliveryNoteDetail(False)
			End Get
		End Property

        <Browsable(False)> _
        Public Property AlwaysFetchCustomerDeliveryNoteDetail() As Boolean
            Get
                Return _alwaysFetchCustomerDeliveryNoteDetail
            End Get
            Set(value As Boolean)
                ' Value and value name the same parameter, because Visual Basic identifiers are
                ' not case-sensitive.
                _alwaysFetchCustomerDeliveryNoteDetail = Value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerDeliveryNoteDetail() As Boolean
            Get
                Return _alreadyFetchedCustomerDeliveryNoteDetail
            End Get
            Set(value As Boolean)
                ' The cached collection is cleared only when the flag goes from True to False and
                ' a collection exists. For example, if the flag is True and three rows are cached,
                ' setting False leaves zero rows. Setting False again, or setting True, clears
                ' nothing.
                If _alreadyFetchedCustomerDeliveryNoteDetail AndAlso Not value AndAlso (_customerDeliveryNoteDetail IsNot Nothing) Then
                    _customerDeliveryNoteDetail.Clear()
                End If
                ' The flag is stored after any clearing, so on a True-to-False change it ends up
                ' False with an empty collection.
                _alreadyFetchedCustomerDeliveryNoteDetail = value
            End Set
        End Property


		Public  Overridable ReadOnly Property CustomerQuotationDetail() As CustomerQuotationDetailCollection
			Get
				' Mirrors CustomerDeliveryNoteDetail: the read goes through
				' GetMultiCustomerQuotationDetail with False.
				Return GetMultiCustomerQuotationDetail(False)
			End Get
		End Property

        <Browsable(False)> _
        Public Property AlwaysFetchCustomerQuotationDetail() As Boolean
            Get
                Return _alwaysFetchCustomerQuotationDetail
            End Get
            Set(value As Boolean)
                ' Only the flag is stored. Unlike the AlreadyFetched setter, changing it does not
                ' clear the cached collection.
                _alwaysFetchCustomerQuotationDetail = Value
            End Set
        End Property


#End Region

End Class
End Namespace
