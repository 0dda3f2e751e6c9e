Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
    ''' <summary>
    ''' Implements the relations factory for the entity: PurchaseDetail. </summary>
    Public Class PurchaseDetailRelations
        ''' <summary>
        ''' Returns all relations of the entity, as a list of IEntityRelation objects.</summary>
        ''' <returns>List of all the relations of the entity, ready to be used in prefetch paths or to be used with related data (when walking the relations)</returns>
        ''' <remarks>When the entity doesn't have any relations, it will return an empty list.</remarks>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' A new two-entry list is built on each call. Both are many-to-one, from one purchase
            ' line up to its item and its purchase.
            Dim toReturn As New List(Of IEntityRelation)()
            toReturn.Add(Me.InventoryItemEntityUsingStrProductId)
            toReturn.Add(Me.PurchaseEntityUsingStrPurchaseId)
            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>Returns a new IEntityRelation object, between PurchaseDetailEntity and InventoryItemEntity over the m:1 relation they have, using the relation between the fields:
        ''' PurchaseDetail.StrProductId - InventoryItem.StrProductId</summary>
        Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As IEntityRelation
            Get
                ' False because PurchaseDetail is the foreign-key side. The mapped name
                ' "InventoryItem" also appears in PosdetailRelations for the same key.
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "InventoryItem", False)


                ' This uses the same InventoryItem key as Posdetail. Purchase lines and sale lines
                ' both point at StrProductId, key side first.
                relation.AddEntityFieldPair(InventoryItemFields.StrProductId, PurchaseDetailFields.StrProductId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", False)
                ' True follows PurchaseDetail as this class's entity, not as the key side.
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseDetailEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PurchaseDetailEntity and PurchaseEntity over the m:1 relation they have, using the relation between the fields:
        ''' PurchaseDetail.StrPurchaseId - Purchase.StrPurchaseId</summary>
        Public Overridable ReadOnly Property PurchaseEntityUsingStrPurchaseId() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Purchase", False)


                ' Purchase.StrPurchaseId comes first here, as it does in PurchaseCostRelations, so
                ' lines and extra costs attach to the same purchase key.
                relation.AddEntityFieldPair(PurchaseFields.StrPurchaseId, PurchaseDetailFields.StrPurchaseId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseDetailEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns the relation with the subtype of the given name. This entity has no subtypes, so Nothing is returned.</summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' This always returns Nothing, whatever name is given.
            Return Nothing
        End Function

        ''' <summary>Returns the relation with the supertype. This entity has no supertype, so Nothing is returned.</summary>
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            Return Nothing
        End Function

#End Region

#Region "Included Code"

#End Region

    End Class

End Namespace
