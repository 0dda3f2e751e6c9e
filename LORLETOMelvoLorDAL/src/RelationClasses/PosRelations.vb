Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
    ''' <summary>
    ''' Implements the relations factory for the entity: Pos. </summary>
    Public Class PosRelations
        ''' <summary>
        ''' Returns all relations of the entity, as a list of IEntityRelation objects.</summary>
        ''' <returns>List of all the relations of the entity, ready to be used in prefetch paths or to be used with related data (when walking the relations)</returns>
        ''' <remarks>When the entity doesn't have any relations, it will return an empty list.</remarks>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' Four relations are added: the two child collections keyed on StrPosid come first,
            ' then the customer and warehouse lookups.
            Dim toReturn As New List(Of IEntityRelation)()
            toReturn.Add(Me.PosdetailEntityUsingStrPosid)
            toReturn.Add(Me.PospaymentDetailEntityUsingStrPosid)
            toReturn.Add(Me.CustomerEntityUsingStrCustomerId)
            toReturn.Add(Me.WarehouseEntityUsingStrWarehouseId)
            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>Returns a new IEntityRelation object, between PosEntity and PosdetailEntity over the 1:n relation they have, using the relation between the fields:
        ''' Pos.StrPosid - Posdetail.StrPosid</summary>
        Public Overridable ReadOnly Property PosdetailEntityUsingStrPosid() As IEntityRelation
            Get
                ' True because Pos holds the key that each detail line's StrPosid refers to, so
                ' one sale can have many lines.
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Posdetail", True)


                ' This pair must stay identical to PosdetailRelations.PosEntityUsingStrPosid,
                ' because the two describe one link from opposite ends.
                relation.AddEntityFieldPair(PosFields.StrPosid, PosdetailFields.StrPosid)

                ' True marks Pos as this class's entity; the detail side gets False.
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PosEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PosdetailEntity", False)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PosEntity and PospaymentDetailEntity over the 1:n relation they have, using the relation between the fields:
        ''' Pos.StrPosid - PospaymentDetail.StrPosid</summary>
        Public Overridable ReadOnly Property PospaymentDetailEntityUsingStrPosid() As IEntityRelation
            Get
                ' This is a second one-to-many over the same Pos key. Sale lines and payment lines
                ' are separate collections that both reference StrPosid.
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PospaymentDetail", True)


                relation.AddEntityFieldPair(PosFields.StrPosid, PospaymentDetailFields.StrPosid)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PosEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PospaymentDetailEntity", False)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PosEntity and CustomerEntity over the m:1 relation they have, using the relation between the fields:
        ''' Pos.StrCustomerId - Customer.StrCustomerId</summary>
        Public Overridable ReadOnly Property CustomerEntityUsingStrCustomerId() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Customer", False)


                ' In this many-to-one relation the Customer key comes first and the sale's
                ' StrCustomerId second.
                relation.AddEntityFieldPair(CustomerFields.StrCustomerId, PosFields.StrCustomerId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", False)
                ' Pos is the foreign-key side here but gets True, because the flag tracks this
                ' class's entity.
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PosEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PosEntity and WarehouseEntity over the m:1 relation they have, using the relation between the fields:
        ''' Pos.StrWarehouseId - Warehouse.StrWarehouseId</summary>
        Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Warehouse", False)


                ' The Warehouse key comes first and Pos.StrWarehouseId second, following the same
                ' order rule as for Customer.
                relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, PosFields.StrWarehouseId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WarehouseEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PosEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns the relation with the subtype of the given name. This entity has no subtypes, so Nothing is returned.</summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' This always returns Nothing; the name argument is ignored.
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
