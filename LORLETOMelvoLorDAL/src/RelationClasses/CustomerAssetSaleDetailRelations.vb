' Describes for the ORM how a CustomerAssetSaleDetail row links to its Asset and to its parent
' CustomerAssetSale. Both links are many-to-one joins, and each is built anew every time its
' property is read. GetAllRelations gathers both into one list, while the supertype and subtype
' lookups return Nothing. The link to CustomerAssetSale pairs the same two fields, in the same
' order, as the one-to-many property in CustomerAssetSaleRelations, so the two classes describe
' one join from opposite ends.
Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: CustomerAssetSaleDetail. </summary>
	Public Class CustomerAssetSaleDetailRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

        ''' <summary>
        ''' Each property is read through Me, so a subclass that overrides one of them changes this
        ''' list too. The order is fixed: Asset first, then CustomerAssetSale. Each call yields new
        ''' relation objects, so editing a returned relation does not affect later calls.
        ''' </summary>
        Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            toReturn.Add(Me.AssetEntityUsingStrAssetId)
            toReturn.Add(Me.CustomerAssetSaleEntityUsingStrCustomerAssetSaleId)
            Return toReturn
        End Function

		''' <summary>Returns a new IEntityRelation object, between AssetEntity and CustomerAssetSaleDetailEntity over the m:1 relation they have, using the relation between the fields: Asset.StrAssetId - CustomerAssetSaleDetail.StrAssetId</summary>
		Public Overridable ReadOnly Property AssetEntityUsingStrAssetId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    ' ManyToOne goes with False in every many-to-one property here, while the
			    ' one-to-many properties pass OneToMany with True; change the two together.
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Asset", False)
				' The primary-key field comes first and the foreign-key field second, so a detail
				' whose StrAssetId is "A1" joins the Asset whose StrAssetId is "A1".
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.AssetFields.StrAssetId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerAssetSaleDetailFields.StrAssetId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleDetailEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerAssetSaleEntity and CustomerAssetSaleDetailEntity over the m:1 relation they have, using the relation between the fields: CustomerAssetSale.StrCustomerAssetSaleId - CustomerAssetSaleDetail.StrCustomerAssetSaleId</summary>
		Public Overridable ReadOnly Property CustomerAssetSaleEntityUsingStrCustomerAssetSaleId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "CustomerAssetSale", False)
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CustomerAssetSaleFields.StrCustomerAssetSaleId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerAssetSaleDetailFields.StrCustomerAssetSaleId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleDetailEntity", True)
				return relation
			End Get
		End Property

        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function

		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function
	End Class
End Namespace
