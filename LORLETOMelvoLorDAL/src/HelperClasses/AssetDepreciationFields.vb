Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

	''' <summary>Field creation class for the AssetDepreciation entity.</summary>
	Public Class AssetDepreciationFields

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates a new field instance for CntId</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each access calls the factory again and nothing is cached. The
				' AssetDepreciationFieldIndex member chooses the field, so property and index must
				' stay paired. DirectCast throws InvalidCastException if the factory returns
				' anything other than an EntityField.
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrAssetDepreciationId</summary>
		Public Shared ReadOnly Property StrAssetDepreciationId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.StrAssetDepreciationId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DtmDate</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				' DtmDate and DtmDepreciateUntil are separate fields. Nothing in this class
				' relates or orders them.
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.DtmDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrAssetId</summary>
		Public Shared ReadOnly Property StrAssetId() As EntityField
			Get
				' This is the AssetDepreciation entity's StrAssetId, not AssetFields.StrAssetId.
				' Comparing the two requires taking one from each class.
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.StrAssetId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DtmDepreciateUntil</summary>
		Public Shared ReadOnly Property DtmDepreciateUntil() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.DtmDepreciateUntil), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DecDepreciationValue</summary>
		Public Shared ReadOnly Property DecDepreciationValue() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.DecDepreciationValue), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrOriginalDocument</summary>
		Public Shared ReadOnly Property StrOriginalDocument() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.StrOriginalDocument), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrOriginalDocumentType</summary>
		Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.StrOriginalDocumentType), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrRemarks</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.StrRemarks), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for BlnPosted</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				' BlnPosted, DtmPostedDate and StrGeneralLedgerId share names with AssetFields but
				' map to this entity's fields.
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.BlnPosted), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DtmPostedDate</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrGeneralLedgerId</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for BlnVoid</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				' BlnVoid here is unrelated to AccountChequeFields.BlnVoid because each comes from
				' its own index enum.
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.BlnVoid), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for SintRecVer</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' The five trailing fields repeat names used in the other field classes, so always
				' take them from the class of the entity in the query.
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for DtmDateEntered</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrUserName</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrTerminalName</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new field instance for StrVer</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return DirectCast(EntityFieldFactory.Create(AssetDepreciationFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
