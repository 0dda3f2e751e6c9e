Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses
	''' <summary>Field Creation Class for entity AssetPurchaseEntity</summary>
	Public Class AssetPurchaseFields
		''' <summary>Creates a new AssetPurchaseEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every property in this class reads through AssetPurchaseFieldIndex, and that
				' enum is what ties the returned field to the asset purchase entity. A property
				' copied in from another class here must have its index enum changed as well. If
				' it isn't, the property still compiles but returns a field of the other entity
				' under this class's name. The class stores nothing itself, and each read calls
				' EntityFieldFactory.Create again.
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrAssetPurchaseId field instance</summary>
		Public Shared ReadOnly Property StrAssetPurchaseId() As EntityField
			Get
				' AssetPurchaseDetailFields has a property with this same name, but it reads
				' AssetPurchaseDetailFieldIndex. The two are separate fields on separate entities,
				' so the class name in front decides which one a filter or sort touches.
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrAssetPurchaseId)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.DtmDate)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrVendorId field instance</summary>
		Public Shared ReadOnly Property StrVendorId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrVendorId)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrOriginalDocument field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocument() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrOriginalDocument)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrOriginalDocumentType field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrOriginalDocumentType)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrCurrencyId field instance</summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrCurrencyId)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.DecExchangeRate field instance</summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				' DecExchangeRate and DecExchangeFactor read different indices, so they are
				' different fields. Putting one where the other is meant still compiles and runs,
				' but it filters or sorts on the wrong value.
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.DecExchangeRate)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.DecExchangeFactor field instance</summary>
		Public Shared ReadOnly Property DecExchangeFactor() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.DecExchangeFactor)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrRemarks field instance</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrRemarks)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrWarehouseId field instance</summary>
		Public Shared ReadOnly Property StrWarehouseId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrWarehouseId)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrVendorAssetPurchaseNumber field instance</summary>
		Public Shared ReadOnly Property StrVendorAssetPurchaseNumber() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrVendorAssetPurchaseNumber)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.DecOtherExpenses field instance</summary>
		Public Shared ReadOnly Property DecOtherExpenses() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.DecOtherExpenses)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.DecTransactionDiscount field instance</summary>
		Public Shared ReadOnly Property DecTransactionDiscount() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.DecTransactionDiscount)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.BlnPosted field instance</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.BlnPosted)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.DtmPostedDate field instance</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.DtmPostedDate)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrGeneralLedgerId field instance</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrGeneralLedgerId)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.DtmExpectedPaymentDate field instance</summary>
		Public Shared ReadOnly Property DtmExpectedPaymentDate() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.DtmExpectedPaymentDate)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.BlnAllocated field instance</summary>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.BlnAllocated)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.DecAmountAllocated field instance</summary>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.DecAmountAllocated)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.BlnVoid field instance</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.BlnVoid)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer also appear,
				' under the same names, in AssetTypeFields and AssetWasteFields. Each class reads
				' its own index enum, so none of these can stand in for the same-named property of
				' another class.
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.SintRecVer)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.DtmDateEntered)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrUserName)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrTerminalName)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseEntity.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseFieldIndex.StrVer)
			End Get
		End Property
	End Class

	''' <summary>Field Creation Class for entity AssetPurchaseDetailEntity</summary>
	Public Class AssetPurchaseDetailFields
		''' <summary>Creates a new AssetPurchaseDetailEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every property in this class reads through AssetPurchaseDetailFieldIndex. CntId
				' and StrAssetPurchaseId here share their names with members of
				' AssetPurchaseFields, yet they are distinct fields. Swapping the class prefix in
				' a filter changes which entity it applies to, without any compile error.
				Return EntityFieldFactory.Create(AssetPurchaseDetailFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseDetailEntity.StrAssetPurchaseId field instance</summary>
		Public Shared ReadOnly Property StrAssetPurchaseId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseDetailFieldIndex.StrAssetPurchaseId)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseDetailEntity.IntLineNo field instance</summary>
		Public Shared ReadOnly Property IntLineNo() As EntityField
			Get
				' IntLineNo and IntSort read separate indices. A sort built on one of them does
				' not involve the other.
				Return EntityFieldFactory.Create(AssetPurchaseDetailFieldIndex.IntLineNo)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseDetailEntity.IntSort field instance</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseDetailFieldIndex.IntSort)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseDetailEntity.StrSerial field instance</summary>
		Public Shared ReadOnly Property StrSerial() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseDetailFieldIndex.StrSerial)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseDetailEntity.StrAssetId field instance</summary>
		Public Shared ReadOnly Property StrAssetId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseDetailFieldIndex.StrAssetId)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseDetailEntity.StrUnitAbbreviation field instance</summary>
		Public Shared ReadOnly Property StrUnitAbbreviation() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseDetailFieldIndex.StrUnitAbbreviation)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseDetailEntity.DecQty field instance</summary>
		Public Shared ReadOnly Property DecQty() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseDetailFieldIndex.DecQty)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseDetailEntity.DecForeignCurrencyCost field instance</summary>
		Public Shared ReadOnly Property DecForeignCurrencyCost() As EntityField
			Get
				' This line class has two cost properties, DecForeignCurrencyCost and DecCost,
				' while AssetWasteDetailFields has only DecCostPrice. Code that handles both kinds
				' of line must name the cost property separately for each class.
				Return EntityFieldFactory.Create(AssetPurchaseDetailFieldIndex.DecForeignCurrencyCost)
			End Get
		End Property
		''' <summary>Creates a new AssetPurchaseDetailEntity.DecCost field instance</summary>
		Public Shared ReadOnly Property DecCost() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetPurchaseDetailFieldIndex.DecCost)
			End Get
		End Property
	End Class

	''' <summary>Field Creation Class for entity AssetStatusEntity</summary>
	Public Class AssetStatusFields
		''' <summary>Creates a new AssetStatusEntity.IntAssetStatusId field instance</summary>
		Public Shared ReadOnly Property IntAssetStatusId() As EntityField
			Get
				' AssetStatusFields has no CntId property, unlike the other classes in this file.
				' Its members start at IntAssetStatusId, and code that expects every field class
				' here to expose CntId will not compile against this one.
				Return EntityFieldFactory.Create(AssetStatusFieldIndex.IntAssetStatusId)
			End Get
		End Property
		''' <summary>Creates a new AssetStatusEntity.StrDescriptionEn field instance</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				' The StrDescriptionEn and StrDescriptionAr pair also appears in AssetTypeFields
				' and AttachmentFields. Each pair reads its own class's index enum and refers only
				' to that entity.
				Return EntityFieldFactory.Create(AssetStatusFieldIndex.StrDescriptionEn)
			End Get
		End Property
		''' <summary>Creates a new AssetStatusEntity.StrDescriptionAr field instance</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetStatusFieldIndex.StrDescriptionAr)
			End Get
		End Property
	End Class

	''' <summary>Field Creation Class for entity AssetTypeEntity</summary>
	Public Class AssetTypeFields
		''' <summary>Creates a new AssetTypeEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every property in this class reads through AssetTypeFieldIndex. CntId,
				' StrAssetTypeId and IntFiscalYear are separate fields, and a filter on one puts
				' no condition on the others.
				Return EntityFieldFactory.Create(AssetTypeFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new AssetTypeEntity.IntFiscalYear field instance</summary>
		Public Shared ReadOnly Property IntFiscalYear() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetTypeFieldIndex.IntFiscalYear)
			End Get
		End Property
		''' <summary>Creates a new AssetTypeEntity.StrAssetTypeId field instance</summary>
		Public Shared ReadOnly Property StrAssetTypeId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetTypeFieldIndex.StrAssetTypeId)
			End Get
		End Property
		''' <summary>Creates a new AssetTypeEntity.StrDescriptionEn field instance</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetTypeFieldIndex.StrDescriptionEn)
			End Get
		End Property
		''' <summary>Creates a new AssetTypeEntity.StrDescriptionAr field instance</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetTypeFieldIndex.StrDescriptionAr)
			End Get
		End Property
		''' <summary>Creates a new AssetTypeEntity.IntDepreciationPeriod field instance</summary>
		Public Shared ReadOnly Property IntDepreciationPeriod() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetTypeFieldIndex.IntDepreciationPeriod)
			End Get
		End Property
		''' <summary>Creates a new AssetTypeEntity.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetTypeFieldIndex.SintRecVer)
			End Get
		End Property
		''' <summary>Creates a new AssetTypeEntity.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetTypeFieldIndex.DtmDateEntered)
			End Get
		End Property
		''' <summary>Creates a new AssetTypeEntity.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetTypeFieldIndex.StrUserName)
			End Get
		End Property
		''' <summary>Creates a new AssetTypeEntity.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetTypeFieldIndex.StrTerminalName)
			End Get
		End Property
		''' <summary>Creates a new AssetTypeEntity.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetTypeFieldIndex.StrVer)
			End Get
		End Property
	End Class

	''' <summary>Field Creation Class for entity AssetWasteEntity</summary>
	Public Class AssetWasteFields
		''' <summary>Creates a new AssetWasteEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every property in this class reads through AssetWasteFieldIndex. The warehouse
				' property here is StrWarehouseFromId, not StrWarehouseId as in
				' AssetPurchaseFields. This class also has no vendor, currency or exchange
				' properties, so code written for both headers cannot share one warehouse or
				' currency property name.
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.StrAssetWasteId field instance</summary>
		Public Shared ReadOnly Property StrAssetWasteId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.StrAssetWasteId)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.StrOriginalDocument field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocument() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.StrOriginalDocument)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.StrOriginalDocumentType field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.StrOriginalDocumentType)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.DtmDate)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.StrWarehouseFromId field instance</summary>
		Public Shared ReadOnly Property StrWarehouseFromId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.StrWarehouseFromId)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.StrRemarks field instance</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.StrRemarks)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.BlnPosted field instance</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.BlnPosted)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.DtmPostedDate field instance</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.DtmPostedDate)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.StrGeneralLedgerId field instance</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.StrGeneralLedgerId)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.BlnVoid field instance</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.BlnVoid)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.SintRecVer)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.DtmDateEntered)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.StrUserName)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.StrTerminalName)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteEntity.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteFieldIndex.StrVer)
			End Get
		End Property
	End Class

	''' <summary>Field Creation Class for entity AssetWasteDetailEntity</summary>
	Public Class AssetWasteDetailFields
		''' <summary>Creates a new AssetWasteDetailEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every property in this class reads through AssetWasteDetailFieldIndex. CntId and
				' StrAssetWasteId share their names with members of AssetWasteFields, so here too
				' the class prefix decides the entity.
				Return EntityFieldFactory.Create(AssetWasteDetailFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteDetailEntity.StrAssetWasteId field instance</summary>
		Public Shared ReadOnly Property StrAssetWasteId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteDetailFieldIndex.StrAssetWasteId)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteDetailEntity.IntLineNo field instance</summary>
		Public Shared ReadOnly Property IntLineNo() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteDetailFieldIndex.IntLineNo)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteDetailEntity.IntSort field instance</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteDetailFieldIndex.IntSort)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteDetailEntity.StrAssetId field instance</summary>
		Public Shared ReadOnly Property StrAssetId() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteDetailFieldIndex.StrAssetId)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteDetailEntity.StrUnitAbbreviation field instance</summary>
		Public Shared ReadOnly Property StrUnitAbbreviation() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteDetailFieldIndex.StrUnitAbbreviation)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteDetailEntity.DecQty field instance</summary>
		Public Shared ReadOnly Property DecQty() As EntityField
			Get
				Return EntityFieldFactory.Create(AssetWasteDetailFieldIndex.DecQty)
			End Get
		End Property
		''' <summary>Creates a new AssetWasteDetailEntity.DecCostPrice field instance</summary>
		Public Shared ReadOnly Property DecCostPrice() As EntityField
			Get
				' DecCostPrice is the only cost property on waste lines; there is no
				' foreign-currency counterpart here as there is on purchase lines.
				Return EntityFieldFactory.Create(AssetWasteDetailFieldIndex.DecCostPrice)
			End Get
		End Property
	End Class

	''' <summary>Field Creation Class for entity AttachmentEntity</summary>
	Public Class AttachmentFields
		''' <summary>Creates a new AttachmentEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every property in this class reads through AttachmentFieldIndex. Its CntId,
				' IntSort and description properties have the same names as members of other
				' classes here, but they belong only to the attachment entity.
				Return EntityFieldFactory.Create(AttachmentFieldIndex.CntId)
			End Get
		End Property
		''' <summary>Creates a new AttachmentEntity.StrEntityType field instance</summary>
		Public Shared ReadOnly Property StrEntityType() As EntityField
			Get
				Return EntityFieldFactory.Create(AttachmentFieldIndex.StrEntityType)
			End Get
		End Property
		''' <summary>Creates a new AttachmentEntity.StrTransactionId field instance</summary>
		Public Shared ReadOnly Property StrTransactionId() As EntityField
			Get
				Return EntityFieldFactory.Create(AttachmentFieldIndex.StrTransactionId)
			End Get
		End Property
		''' <summary>Creates a new AttachmentEntity.IntSort field instance</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return EntityFieldFactory.Create(AttachmentFieldIndex.IntSort)
			End Get
		End Property
		''' <summary>Creates a new AttachmentEntity.StrDescriptionEn field instance</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				Return EntityFieldFactory.Create(AttachmentFieldIndex.StrDescriptionEn)
			End Get
		End Property
		''' <summary>Creates a new AttachmentEntity.StrDescriptionAr field instance</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return EntityFieldFactory.Create(AttachmentFieldIndex.StrDescriptionAr)
			End Get
		End Property
		''' <summary>Creates a new AttachmentEntity.BinFile field instance</summary>
		Public Shared ReadOnly Property BinFile() As EntityField
			Get
				Return EntityFieldFactory.Create(AttachmentFieldIndex.BinFile)
			End Get
		End Property
	End Class

End Namespace
