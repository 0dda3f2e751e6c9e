' Describes the joins from a CustomerDeliveryNote: one-to-many to its CustomerDeliveryNoteDetail
' rows, and many-to-one to the Customer and the Warehouse it names. Every property read builds a
' new relation, and GetAllRelations lists them with the one-to-many link first. That link pairs
' the same fields as the many-to-one link in CustomerDeliveryNoteDetailRelations, seen from the
' note's side. No supertype or subtype relation is defined.
Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: CustomerDeliveryNote. </summary>
	Public Class CustomerDeliveryNoteRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

        ''' <summary>
        ''' Each property is read through Me, so overrides in a subclass are picked up. Each call
        ''' yields three new relation objects, so changes to one result do not reach the next.
        ''' </summary>
        Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            toReturn.Add(Me.CustomerDeliveryNoteDetailEntityUsingStrCustomerDeliveryNoteId)
            toReturn.Add(Me.CustomerEntityUsingStrCustomerId)
            toReturn.Add(Me.WarehouseEntityUsingStrWarehouseId)
            Return toReturn
        End Function

		''' <summary>Returns a new IEntityRelation object, between CustomerDeliveryNoteEntity and CustomerDeliveryNoteDetailEntity over the 1:n relation they have, using the relation between the fields: CustomerDeliveryNote.StrCustomerDeliveryNoteId - CustomerDeliveryNoteDetail.StrCustomerDeliveryNoteId</summary>
		Public Overridable ReadOnly Property CustomerDeliveryNoteDetailEntityUsingStrCustomerDeliveryNoteId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    ' OneToMany comes with True here, whereas the two many-to-one properties below
			    ' pass ManyToOne with False; keep the type and the flag in step.
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerDeliveryNoteDetail", True)
				' The note's key comes first and the detail's foreign key second. A note keyed
				' "N1" gathers every detail whose StrCustomerDeliveryNoteId is "N1", which may be
				' none or many.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CustomerDeliveryNoteFields.StrCustomerDeliveryNoteId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerDeliveryNoteDetailFields.StrCustomerDeliveryNoteId)
				' The flags are swapped compared with the many-to-one properties: True goes to
				' CustomerDeliveryNoteEntity, this class's own entity, which here sits on the
				' primary-key side.
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDeliveryNoteEntity", True)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDeliveryNoteDetailEntity", false)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerDeliveryNoteEntity and CustomerEntity over the m:1 relation they have, using the relation between the fields: CustomerDeliveryNote.StrCustomerId - Customer.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerEntityUsingStrCustomerId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Customer", False)
				' The note holds StrCustomerId as its foreign key, so many notes may name the same
				' customer.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerDeliveryNoteFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDeliveryNoteEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerDeliveryNoteEntity and WarehouseEntity over the m:1 relation they have, using the relation between the fields: CustomerDeliveryNote.StrWarehouseId - Warehouse.StrWarehouseId</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Warehouse", False)
				' A note with StrWarehouseId "W1" joins the single Warehouse whose StrWarehouseId
				' is "W1".
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.WarehouseFields.StrWarehouseId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerDeliveryNoteFields.StrWarehouseId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDeliveryNoteEntity", True)
				return relation
			End Get
		End Property

        ''' <summary>
        ''' The argument is ignored; every subtype name yields Nothing.
        ''' </summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function

		''' <summary>
		''' Returns Nothing, so callers find no supertype link.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function
	End Class
End Namespace
