Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

	''' <summary>Field creation class for the Asset entity.</summary>
	Public Class AssetFields

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates a new field instance for CntId</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each access calls the factory again and nothing is cached, so store the field in
				' a local when it is reused. The AssetFieldIndex member chooses the field, and
				' property and index must stay paired. DirectCast throws InvalidCastException if
				' the factory returns anything other than an EntityField.
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrAssetId</summary>
		Public Shared ReadOnly Property StrAssetId() As EntityField
			Get
				' AssetDepreciationFields also has a StrAssetId, built from a different index
				' enum. Use the class that matches the entity being queried.
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrAssetId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrDescriptionEn</summary>
		Public Shared ReadOnly Property StrDescriptionEn() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrDescriptionEn), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrDescriptionAr</summary>
		Public Shared ReadOnly Property StrDescriptionAr() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrDescriptionAr), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrShortCode</summary>
		Public Shared ReadOnly Property StrShortCode() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrShortCode), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrLocationId</summary>
		Public Shared ReadOnly Property StrLocationId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrLocationId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrAssetTypeId</summary>
		Public Shared ReadOnly Property StrAssetTypeId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrAssetTypeId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DtmDateAcquired</summary>
		Public Shared ReadOnly Property DtmDateAcquired() As EntityField
			Get
				' DtmDateAcquired and DtmDateRetired are separate fields. Nothing in this class
				' checks their order.
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.DtmDateAcquired), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DtmDateRetired</summary>
		Public Shared ReadOnly Property DtmDateRetired() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.DtmDateRetired), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrManufacturerId</summary>
		Public Shared ReadOnly Property StrManufacturerId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrManufacturerId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrSerialNumber</summary>
		Public Shared ReadOnly Property StrSerialNumber() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrSerialNumber), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrModelNumber</summary>
		Public Shared ReadOnly Property StrModelNumber() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrModelNumber), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrVendorId</summary>
		Public Shared ReadOnly Property StrVendorId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrVendorId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DecAcquisitionCost</summary>
		Public Shared ReadOnly Property DecAcquisitionCost() As EntityField
			Get
				' DecAcquisitionCost, DecResidualValue and DecCurrentCost are three separate
				' fields. This class computes none of them from the others.
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.DecAcquisitionCost), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DecResidualValue</summary>
		Public Shared ReadOnly Property DecResidualValue() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.DecResidualValue), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DecCurrentCost</summary>
		Public Shared ReadOnly Property DecCurrentCost() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.DecCurrentCost), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DtmLastDepreciatedDate</summary>
		Public Shared ReadOnly Property DtmLastDepreciatedDate() As EntityField
			Get
				' DtmLastDepreciatedDate belongs to Asset, while DtmDate and DtmDepreciateUntil
				' belong to AssetDepreciation. Nothing here keeps them in step.
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.DtmLastDepreciatedDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for IntAssetStatusId</summary>
		Public Shared ReadOnly Property IntAssetStatusId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.IntAssetStatusId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for BlnPosted</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				' BlnPosted, DtmPostedDate, StrGeneralLedgerId and StrRemarks also exist in
				' AssetDepreciationFields under the same names but map to that entity's fields.
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.BlnPosted), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DtmPostedDate</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrGeneralLedgerId</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrRemarks</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrRemarks), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for SintRecVer</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' The five trailing fields share names with those in the other field classes. Each
				' class resolves them through its own index enum, so they are not interchangeable.
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DtmDateEntered</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrUserName</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrTerminalName</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrVer</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
