Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: VendorDebitMemo. 
	''' </summary>
	Public Class VendorDebitMemoRelations

		''' <summary>All relations of the VendorDebitMemoEntity as a list of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Two many-to-one links, one to the debit memo purpose and one to the vendor. They are
			' returned as new objects on each call.
			Return New List(Of IEntityRelation)() From { DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, VendorEntityUsingStrVendorId}
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		' __LLBLGENPRO_USER_CODE_REGION_END

		#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between VendorDebitMemoEntity and DebitMemoPurposeEntity over the m:1 relation they have, using the relation between the fields: VendorDebitMemo.StrDebitMemoPurposeId - DebitMemoPurpose.StrDebitMemoPurposeId</summary>
		Public Overridable ReadOnly Property DebitMemoPurposeEntityUsingStrDebitMemoPurposeId() As IEntityRelation
			Get
				' False, because the memo starts the relation but is not the primary-key side.
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "DebitMemoPurpose", False)
				' The primary-key field of DebitMemoPurpose comes first, then the memo's foreign
				' key. Reversing them marks the wrong side as the key owner.
				toReturn.AddEntityFieldPair(DebitMemoPurposeFields.StrDebitMemoPurposeId, CType(VendorDebitMemoFields.StrDebitMemoPurposeId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DebitMemoPurposeEntity", false)
				' True goes to the memo, because it is the entity this class belongs to.
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorDebitMemoEntity", true)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorDebitMemoEntity and VendorEntity over the m:1 relation they have, using the relation between the fields: VendorDebitMemo.StrVendorId - Vendor.StrVendorId</summary>
		Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As IEntityRelation
			Get
				' The vendor link is many-to-one, with the same fields as the credit memo's vendor
				' relation.
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Vendor", False)
				' StrVendorId on both sides. The vendor's field is the key and the memo's field is
				' the foreign key.
				toReturn.AddEntityFieldPair(VendorFields.StrVendorId, CType(VendorDebitMemoFields.StrVendorId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorDebitMemoEntity", true)
				return toReturn
			End Get
		End Property

		#End Region

		#Region "Custom Property Declarations"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyDeclarations
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region

		''' <summary>
		''' Returns Nothing for any name, because this entity has no subtypes.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function
		
		''' <summary>
		''' Always Nothing, because no supertype exists.
		''' </summary>
		public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelationMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
	End Class
End Namespace
