' Describes how a CustomerDeliveryNoteDetail row joins its parent CustomerDeliveryNote and the
' InventoryItem it refers to. Both are many-to-one links, with the detail holding the foreign key.
' GetAllRelations collects the two freshly built relations, and the supertype and subtype lookups
' return Nothing. The link to the note pairs the same two fields as the one-to-many property in
' CustomerDeliveryNoteRelations, so both classes describe one join.
Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: CustomerDeliveryNoteDetail. </summary>
	Public Class CustomerDeliveryNoteDetailRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

        ''' <summary>
        ''' Each property is read through Me, so subclass overrides are honoured. Each call returns
        ''' two new relations in a fixed order, note first, then inventory item.
        ''' </summary>
        Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            toReturn.Add(Me.CustomerDeliveryNoteEntityUsingStrCustomerDeliveryNoteId)
            toReturn.Add(Me.InventoryItemEntityUsingStrProductId)
            Return toReturn
        End Function

		''' <summary>Returns a new IEntityRelation object, between CustomerDeliveryNoteEntity and CustomerDeliveryNoteDetailEntity over the m:1 relation they have, using the relation between the fields: CustomerDeliveryNote.StrCustomerDeliveryNoteId - CustomerDeliveryNoteDetail.StrCustomerDeliveryNoteId</summary>
		Public Overridable ReadOnly Property CustomerDeliveryNoteEntityUsingStrCustomerDeliveryNoteId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "CustomerDeliveryNote", False)
				' The note's key comes first and the detail's foreign key second, so a detail with
				' StrCustomerDeliveryNoteId "N1" joins the CustomerDeliveryNote keyed "N1".
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CustomerDeliveryNoteFields.StrCustomerDeliveryNoteId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerDeliveryNoteDetailFields.StrCustomerDeliveryNoteId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDeliveryNoteEntity", false)
				' True marks the detail, the entity these relations serve, and false marks the
				' note on the primary-key side.
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDeliveryNoteDetailEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and CustomerDeliveryNoteDetailEntity over the m:1 relation they have, using the relation between the fields: InventoryItem.StrProductId - CustomerDeliveryNoteDetail.StrProductId</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "InventoryItem", False)
				' The detail's StrProductId is matched against InventoryItem.StrProductId, so
				' product "I9" on a detail finds the inventory item keyed "I9".
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.InventoryItemFields.StrProductId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerDeliveryNoteDetailFields.StrProductId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDeliveryNoteDetailEntity", True)
				return relation
			End Get
		End Property

        ''' <summary>
        ''' subTypeEntityName is not read, and every call returns Nothing.
        ''' </summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function

		''' <summary>
		''' Returns Nothing on every call.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function
	End Class
End Namespace
