Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace HelperClasses
	''' <summary>
	''' Holds shared accessors for the InventoryItem entity. Every property is Shared, so no
	''' instance is needed. Each property passes the InventoryItemFieldIndex member of the same name
	''' to the factory, so a property and its index member must be renamed together.
	''' </summary>
	Public Class InventoryItemFields
		''' <summary>Creates a new instance of the EntityField object, referencing field CntId of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Nothing is stored in this class, and every read goes back to the factory. When
				' one field object must be used more than once in a query, for example after
				' giving it an alias, keep a local reference rather than reading the property
				' again.
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrProductId of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property StrProductId() As EntityField
			Get
				' InventoryStockFields also has a StrProductId accessor. Each class resolves the
				' name through its own index enum, so the two point at different entities and
				' cannot stand in for each other in a filter.
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.StrProductId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrDescriptionEn of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.StrDescriptionEn)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrDescriptionAr of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.StrDescriptionAr)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrShortCode of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property StrShortCode() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.StrShortCode)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrManufacturerId of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property StrManufacturerId() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.StrManufacturerId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrProductCategory of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property StrProductCategory() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.StrProductCategory)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrUnitOfMeasurement of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property StrUnitOfMeasurement() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.StrUnitOfMeasurement)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecLastCostPrice of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property DecLastCostPrice() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.DecLastCostPrice)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecAverageCostPrice of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property DecAverageCostPrice() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.DecAverageCostPrice)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecPriceLevel1 of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property DecPriceLevel1() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.DecPriceLevel1)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecPriceLevel2 of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property DecPriceLevel2() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.DecPriceLevel2)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecMaximumDiscount of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property DecMaximumDiscount() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.DecMaximumDiscount)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecQuantityOnHand of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property DecQuantityOnHand() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.DecQuantityOnHand)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecReorderQuantity of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property DecReorderQuantity() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.DecReorderQuantity)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecQuantityOnOrder of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property DecQuantityOnOrder() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.DecQuantityOnOrder)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field BlnActive of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property BlnActive() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.BlnActive)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field BlnNonStockItem of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property BlnNonStockItem() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.BlnNonStockItem)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field BlnTrackSerials of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property BlnTrackSerials() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.BlnTrackSerials)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field BlnTrackLot of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property BlnTrackLot() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.BlnTrackLot)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field SintRecVer of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.SintRecVer)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DtmDateEntered of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.DtmDateEntered)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrUserName of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.StrUserName)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrTerminalName of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.StrTerminalName)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrVer of the InventoryItem entity.</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryItemFieldIndex.StrVer)
			End Get
		End Property
	End Class

	''' <summary>
	''' Holds shared accessors for the InventoryStock entity, built the same way from
	''' InventoryStockFieldIndex. Its CntId and StrProductId are separate from the same-named
	''' accessors in InventoryItemFields.
	''' </summary>
	Public Class InventoryStockFields
		''' <summary>Creates a new instance of the EntityField object, referencing field CntId of the InventoryStock entity.</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryStockFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrWarehouseId of the InventoryStock entity.</summary>
		Public Shared ReadOnly Property StrWarehouseId() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryStockFieldIndex.StrWarehouseId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrProductId of the InventoryStock entity.</summary>
		Public Shared ReadOnly Property StrProductId() As EntityField
			Get
				' This field comes from InventoryStockFieldIndex. Compare it with
				' InventoryItemFields.StrProductId when stock rows must be matched to items,
				' because neither accessor links the two by itself.
				Return EntityFieldFactory.Create(InventoryStockFieldIndex.StrProductId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecQty of the InventoryStock entity.</summary>
		Public Shared ReadOnly Property DecQty() As EntityField
			Get
				Return EntityFieldFactory.Create(InventoryStockFieldIndex.DecQty)
			End Get
		End Property
	End Class

	''' <summary>
	''' Holds shared accessors for the Journal entity, built from JournalFieldIndex. CntId,
	''' StrJournalId and the trailing user, terminal and version fields share names with other
	''' classes here, yet each refers only to the Journal entity.
	''' </summary>
	Public Class JournalFields
		''' <summary>Creates a new instance of the EntityField object, referencing field CntId of the Journal entity.</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrJournalId of the Journal entity.</summary>
		Public Shared ReadOnly Property StrJournalId() As EntityField
			Get
				' JournalDetailFields.StrJournalId has the same name but is resolved through
				' JournalDetailFieldIndex. A filter on journal lines needs that accessor, not this
				' one.
				Return EntityFieldFactory.Create(JournalFieldIndex.StrJournalId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DtmDate of the Journal entity.</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.DtmDate)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrCurrencyId of the Journal entity.</summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.StrCurrencyId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecExchangeRate of the Journal entity.</summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.DecExchangeRate)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrReference of the Journal entity.</summary>
		Public Shared ReadOnly Property StrReference() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.StrReference)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field IntMaxLineNoDetail of the Journal entity.</summary>
		Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.IntMaxLineNoDetail)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field BlnPosted of the Journal entity.</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.BlnPosted)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DtmPostedDate of the Journal entity.</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.DtmPostedDate)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrGeneralLedgerId of the Journal entity.</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.StrGeneralLedgerId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field BlnVoid of the Journal entity.</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.BlnVoid)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field SintRecVer of the Journal entity.</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.SintRecVer)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DtmDateEntered of the Journal entity.</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.DtmDateEntered)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrUserName of the Journal entity.</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.StrUserName)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrTerminalName of the Journal entity.</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.StrTerminalName)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrVer of the Journal entity.</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalFieldIndex.StrVer)
			End Get
		End Property
	End Class

	''' <summary>
	''' Holds shared accessors for the JournalDetail entity, built from JournalDetailFieldIndex.
	''' This class has no DtmDateEntered, StrUserName, StrTerminalName or StrVer accessor, so
	''' filters on those fields must go through the header accessors in JournalFields.
	''' </summary>
	Public Class JournalDetailFields
		''' <summary>Creates a new instance of the EntityField object, referencing field CntId of the JournalDetail entity.</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalDetailFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrJournalId of the JournalDetail entity.</summary>
		Public Shared ReadOnly Property StrJournalId() As EntityField
			Get
				' This is the line-side field. Pair it with JournalFields.StrJournalId to relate
				' lines to their header, because nothing in this class declares that pairing.
				Return EntityFieldFactory.Create(JournalDetailFieldIndex.StrJournalId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field IntLineNo of the JournalDetail entity.</summary>
		Public Shared ReadOnly Property IntLineNo() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalDetailFieldIndex.IntLineNo)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrAccountId of the JournalDetail entity.</summary>
		Public Shared ReadOnly Property StrAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalDetailFieldIndex.StrAccountId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field IntSort of the JournalDetail entity.</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalDetailFieldIndex.IntSort)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecDebit of the JournalDetail entity.</summary>
		Public Shared ReadOnly Property DecDebit() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalDetailFieldIndex.DecDebit)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecCredit of the JournalDetail entity.</summary>
		Public Shared ReadOnly Property DecCredit() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalDetailFieldIndex.DecCredit)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecDebitRate of the JournalDetail entity.</summary>
		Public Shared ReadOnly Property DecDebitRate() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalDetailFieldIndex.DecDebitRate)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DecCreditRate of the JournalDetail entity.</summary>
		Public Shared ReadOnly Property DecCreditRate() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalDetailFieldIndex.DecCreditRate)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrDetail of the JournalDetail entity.</summary>
		Public Shared ReadOnly Property StrDetail() As EntityField
			Get
				Return EntityFieldFactory.Create(JournalDetailFieldIndex.StrDetail)
			End Get
		End Property
	End Class

	''' <summary>
	''' Holds shared accessors for the Location entity, built from LocationFieldIndex. StrLocationId
	''' and StrParentLocationId both come from this one class. A query that relates a location to
	''' another row of the same entity therefore uses two fields from here, and it may need separate
	''' aliases, which each read's fresh factory call leaves unset.
	''' </summary>
	Public Class LocationFields
		''' <summary>Creates a new instance of the EntityField object, referencing field CntId of the Location entity.</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				Return EntityFieldFactory.Create(LocationFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrLocationId of the Location entity.</summary>
		Public Shared ReadOnly Property StrLocationId() As EntityField
			Get
				Return EntityFieldFactory.Create(LocationFieldIndex.StrLocationId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrDescriptionEn of the Location entity.</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				Return EntityFieldFactory.Create(LocationFieldIndex.StrDescriptionEn)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrDescriptionAr of the Location entity.</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return EntityFieldFactory.Create(LocationFieldIndex.StrDescriptionAr)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field IntIndent of the Location entity.</summary>
		Public Shared ReadOnly Property IntIndent() As EntityField
			Get
				Return EntityFieldFactory.Create(LocationFieldIndex.IntIndent)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrParentLocationId of the Location entity.</summary>
		Public Shared ReadOnly Property StrParentLocationId() As EntityField
			Get
				Return EntityFieldFactory.Create(LocationFieldIndex.StrParentLocationId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field SintRecVer of the Location entity.</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(LocationFieldIndex.SintRecVer)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DtmDateEntered of the Location entity.</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(LocationFieldIndex.DtmDateEntered)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrUserName of the Location entity.</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(LocationFieldIndex.StrUserName)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrTerminalName of the Location entity.</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(LocationFieldIndex.StrTerminalName)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrVer of the Location entity.</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(LocationFieldIndex.StrVer)
			End Get
		End Property
	End Class

	''' <summary>
	''' Holds shared accessors for the Log entity, built from LogFieldIndex. Its DtmDateEntered,
	''' StrUserName, StrTerminalName and StrVer share names with other classes, but they refer only
	''' to Log rows.
	''' </summary>
	Public Class LogFields
		''' <summary>Creates a new instance of the EntityField object, referencing field CntId of the Log entity.</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' CntId exists in every class in this file. Mixing up the class prefix still
				' compiles and returns a field of another entity, so the wrong table is filtered
				' without any error at this point.
				Return EntityFieldFactory.Create(LogFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrDescriptionEn of the Log entity.</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				Return EntityFieldFactory.Create(LogFieldIndex.StrDescriptionEn)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrDescriptionAr of the Log entity.</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return EntityFieldFactory.Create(LogFieldIndex.StrDescriptionAr)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrActionType of the Log entity.</summary>
		Public Shared ReadOnly Property StrActionType() As EntityField
			Get
				Return EntityFieldFactory.Create(LogFieldIndex.StrActionType)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrEntityType of the Log entity.</summary>
		Public Shared ReadOnly Property StrEntityType() As EntityField
			Get
				Return EntityFieldFactory.Create(LogFieldIndex.StrEntityType)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field DtmDateEntered of the Log entity.</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(LogFieldIndex.DtmDateEntered)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrUserName of the Log entity.</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(LogFieldIndex.StrUserName)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrTerminalName of the Log entity.</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(LogFieldIndex.StrTerminalName)
			End Get
		End Property
		''' <summary>Creates a new instance of the EntityField object, referencing field StrVer of the Log entity.</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(LogFieldIndex.StrVer)
			End Get
		End Property
	End Class
End Namespace
