Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: VendorCreditMemo. 
	''' </summary>
	Public Class VendorCreditMemoRelations

		''' <summary>All relations of the VendorCreditMemoEntity as a list of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Both relations are many-to-one from the memo, one to its purpose and one to its
			' vendor. Each call returns new objects.
			Return New List(Of IEntityRelation)() From { CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, VendorEntityUsingStrVendorId}
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		' __LLBLGENPRO_USER_CODE_REGION_END

		#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between VendorCreditMemoEntity and CreditMemoPurposeEntity over the m:1 relation they have, using the relation between the fields: VendorCreditMemo.StrCreditMemoPurposeId - CreditMemoPurpose.StrCreditMemoPurposeId</summary>
		Public Overridable ReadOnly Property CreditMemoPurposeEntityUsingStrCreditMemoPurposeId() As IEntityRelation
			Get
				' False, because the memo is the start entity but holds the foreign key, not the
				' primary key.
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "CreditMemoPurpose", False)
				' The purpose's key field comes first and the memo's foreign key second. That
				' order is kept for every pair in these classes.
				toReturn.AddEntityFieldPair(CreditMemoPurposeFields.StrCreditMemoPurposeId, CType(VendorCreditMemoFields.StrCreditMemoPurposeId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CreditMemoPurposeEntity", false)
				' True marks the memo as the start entity, which here is the foreign-key side.
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorCreditMemoEntity", true)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorCreditMemoEntity and VendorEntity over the m:1 relation they have, using the relation between the fields: VendorCreditMemo.StrVendorId - Vendor.StrVendorId</summary>
		Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As IEntityRelation
			Get
				' VendorDebitMemoRelations and VendorPaymentVoucherRelations define the same
				' vendor link. Each class builds its own separate object.
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Vendor", False)
				' Both sides are named StrVendorId. Vendor holds the key and the memo holds the
				' reference.
				toReturn.AddEntityFieldPair(VendorFields.StrVendorId, CType(VendorCreditMemoFields.StrVendorId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorCreditMemoEntity", true)
				return toReturn
			End Get
		End Property

		#End Region

		#Region "Custom Property Declarations"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyDeclarations
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region

		''' <summary>
		''' Returns Nothing for every name, because there are no subtypes.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function
		
		''' <summary>
		''' Always Nothing, because this entity has no supertype.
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
