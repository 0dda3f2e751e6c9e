Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
    ''' <summary>
    ''' Implements the relations factory for the entity: PurchaseCostType. </summary>
    Public Class PurchaseCostTypeRelations
        ''' <summary>
        ''' Returns all relations of the entity, as a list of IEntityRelation objects.</summary>
        ''' <returns>List of all the relations of the entity, ready to be used in prefetch paths or to be used with related data (when walking the relations)</returns>
        ''' <remarks>When the entity doesn't have any relations, it will return an empty list.</remarks>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' A new list is built on each call. It holds the child collection of costs first, then
            ' the account lookup.
            Dim toReturn As New List(Of IEntityRelation)()
            toReturn.Add(Me.PurchaseCostEntityUsingStrPurchaseCostTypeId)
            toReturn.Add(Me.AccountEntityUsingStrAccountId)
            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>Returns a new IEntityRelation object, between PurchaseCostTypeEntity and PurchaseCostEntity over the 1:n relation they have, using the relation between the fields:
        ''' PurchaseCostType.StrPurchaseCostTypeId - PurchaseCost.StrPurchaseCostTypeId</summary>
        Public Overridable ReadOnly Property PurchaseCostEntityUsingStrPurchaseCostTypeId() As IEntityRelation
            Get
                ' True because PurchaseCostType holds the key that many PurchaseCost rows
                ' reference through StrPurchaseCostTypeId.
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PurchaseCost", True)


                ' This pair matches
                ' PurchaseCostRelations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId field for
                ' field and in the same order, so the two must change together.
                relation.AddEntityFieldPair(PurchaseCostTypeFields.StrPurchaseCostTypeId, PurchaseCostFields.StrPurchaseCostTypeId)

                ' True here for PurchaseCostType as this class's entity, and False for the cost
                ' side.
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseCostTypeEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseCostEntity", False)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PurchaseCostTypeEntity and AccountEntity over the m:1 relation they have, using the relation between the fields:
        ''' PurchaseCostType.StrAccountId - Account.StrAccountId</summary>
        Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False)


                ' Account holds the key, so its field comes first and the cost type's StrAccountId
                ' second.
                relation.AddEntityFieldPair(AccountFields.StrAccountId, PurchaseCostTypeFields.StrAccountId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
                ' PurchaseCostType is on the foreign-key side but still gets True, because the
                ' flag follows this class's entity.
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseCostTypeEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns the relation with the subtype of the given name. This entity has no subtypes, so Nothing is returned.</summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' This always returns Nothing, for any name.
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
