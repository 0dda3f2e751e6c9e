Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
    ''' <summary>
    ''' Implements the relations factory for the entity: Posdetail. </summary>
    Public Class PosdetailRelations
        ''' <summary>
        ''' Returns all relations of the entity, as a list of IEntityRelation objects.</summary>
        ''' <returns>List of all the relations of the entity, ready to be used in prefetch paths or to be used with related data (when walking the relations)</returns>
        ''' <remarks>When the entity doesn't have any relations, it will return an empty list.</remarks>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' A new two-entry list is built on each call. Both entries are many-to-one, since a
            ' POS detail line points up to one item and one sale.
            Dim toReturn As New List(Of IEntityRelation)()
            toReturn.Add(Me.InventoryItemEntityUsingStrProductId)
            toReturn.Add(Me.PosEntityUsingStrPosid)
            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>Returns a new IEntityRelation object, between PosdetailEntity and InventoryItemEntity over the m:1 relation they have, using the relation between the fields:
        ''' Posdetail.StrProductId - InventoryItem.StrProductId</summary>
        Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As IEntityRelation
            Get
                ' False because Posdetail is the foreign-key side here. The string is the name
                ' this relation is mapped under.
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "InventoryItem", False)


                ' The InventoryItem key comes first and the line's StrProductId second. Swapping
                ' them would turn the detail line into the key side.
                relation.AddEntityFieldPair(InventoryItemFields.StrProductId, PosdetailFields.StrProductId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", False)
                ' True follows Posdetail as the entity this class describes, even though it holds
                ' the foreign key.
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PosdetailEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PosdetailEntity and PosEntity over the m:1 relation they have, using the relation between the fields:
        ''' Posdetail.StrPosid - Pos.StrPosid</summary>
        Public Overridable ReadOnly Property PosEntityUsingStrPosid() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Pos", False)


                ' This pair mirrors the one-to-many relation in PosRelations over StrPosid, seen
                ' from the line's side, so the two must change together.
                relation.AddEntityFieldPair(PosFields.StrPosid, PosdetailFields.StrPosid)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PosEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PosdetailEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns the relation with the subtype of the given name. This entity has no subtypes, so Nothing is returned.</summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' This always returns Nothing; the name argument is not read.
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
