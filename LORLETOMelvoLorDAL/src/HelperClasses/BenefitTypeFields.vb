' Supplies the benefit type entity's three columns as shared getters. Each one forwards a
' BenefitTypeFieldIndex member to EntityFieldFactory.Create on every read.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace HelperClasses
	''' <summary>
	''' Field Creation Class for entity BenefitTypeEntity
	''' </summary>
	Public Class BenefitTypeFields
		Public Shared ReadOnly Property IntBenefitTypeId As EntityField
			Get
				Return EntityFieldFactory.Create(BenefitTypeFieldIndex.IntBenefitTypeId)
			End Get
		End Property

		Public Shared ReadOnly Property StrBenefitTypeEn As EntityField
			Get
				Return EntityFieldFactory.Create(BenefitTypeFieldIndex.StrBenefitTypeEn)
			End Get
		End Property

		''' <summary>
		''' The getter name and the BenefitTypeFieldIndex member it passes share the exact spelling
		''' StrBenefittTypeAr. Renaming the enum member alone breaks the build here.
		''' </summary>
		Public Shared ReadOnly Property StrBenefittTypeAr As EntityField
			Get
				Return EntityFieldFactory.Create(BenefitTypeFieldIndex.StrBenefittTypeAr)
			End Get
		End Property

	End Class

End Namespace
