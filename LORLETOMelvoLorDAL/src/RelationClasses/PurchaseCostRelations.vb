Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
    ''' <summary>
    ''' Implements the relations factory for the entity: PurchaseCost. </summary>
    Public Class PurchaseCostRelations
        ''' <summary>
        ''' Returns all relations of the entity, as a list of IEntityRelation objects.</summary>
        ''' <returns>List of all the relations of the entity, ready to be used in prefetch paths or to be used with related data (when walking the relations)</returns>
        ''' <remarks>When the entity doesn't have any relations, it will return an empty list.</remarks>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' Four many-to-one lookups and no child collections: each cost row points at one
            ' currency, purchase, cost type and vendor.
            Dim toReturn As New List(Of IEntityRelation)()
            toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
            toReturn.Add(Me.PurchaseEntityUsingStrPurchaseId)
            toReturn.Add(Me.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId)
            toReturn.Add(Me.VendorEntityUsingStrVendorId)
            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>Returns a new IEntityRelation object, between PurchaseCostEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields:
        ''' PurchaseCost.StrCurrencyId - Currency.StrCurrencyId</summary>
        Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
            Get
                ' False because PurchaseCost is the foreign-key side of every relation this class
                ' builds.
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False)


                ' The Currency key comes first and the cost's StrCurrencyId second. Reversing them
                ' would make the cost the key side.
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, PurchaseCostFields.StrCurrencyId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseCostEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PurchaseCostEntity and PurchaseEntity over the m:1 relation they have, using the relation between the fields:
        ''' PurchaseCost.StrPurchaseId - Purchase.StrPurchaseId</summary>
        Public Overridable ReadOnly Property PurchaseEntityUsingStrPurchaseId() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Purchase", False)


                ' Cost rows use the same Purchase key as PurchaseDetail rows. Both list
                ' Purchase.StrPurchaseId first.
                relation.AddEntityFieldPair(PurchaseFields.StrPurchaseId, PurchaseCostFields.StrPurchaseId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseCostEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PurchaseCostEntity and PurchaseCostTypeEntity over the m:1 relation they have, using the relation between the fields:
        ''' PurchaseCost.StrPurchaseCostTypeId - PurchaseCostType.StrPurchaseCostTypeId</summary>
        Public Overridable ReadOnly Property PurchaseCostTypeEntityUsingStrPurchaseCostTypeId() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "PurchaseCostType", False)


                ' This is the reverse view of
                ' PurchaseCostTypeRelations.PurchaseCostEntityUsingStrPurchaseCostTypeId, built
                ' from an identical field pair.
                relation.AddEntityFieldPair(PurchaseCostTypeFields.StrPurchaseCostTypeId, PurchaseCostFields.StrPurchaseCostTypeId)

                ' PurchaseCostType gets False here but True in PurchaseCostTypeRelations, because
                ' the flag depends on which class builds the relation.
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseCostTypeEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseCostEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PurchaseCostEntity and VendorEntity over the m:1 relation they have, using the relation between the fields:
        ''' PurchaseCost.StrVendorId - Vendor.StrVendorId</summary>
        Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Vendor", False)


                ' The Vendor key comes first and the cost's StrVendorId second.
                relation.AddEntityFieldPair(VendorFields.StrVendorId, PurchaseCostFields.StrVendorId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseCostEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns the relation with the subtype of the given name. This entity has no subtypes, so Nothing is returned.</summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' This always returns Nothing; the name argument is never read.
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
