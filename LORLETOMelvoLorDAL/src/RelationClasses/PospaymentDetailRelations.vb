Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
    ''' <summary>
    ''' Implements the relations factory for the entity: PospaymentDetail. </summary>
    Public Class PospaymentDetailRelations
        ''' <summary>
        ''' Returns all relations of the entity, as a list of IEntityRelation objects.</summary>
        ''' <returns>List of all the relations of the entity, ready to be used in prefetch paths or to be used with related data (when walking the relations)</returns>
        ''' <remarks>When the entity doesn't have any relations, it will return an empty list.</remarks>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' A new two-entry list is built on each call. Both are many-to-one: each payment row
            ' points at one payment type and one sale.
            Dim toReturn As New List(Of IEntityRelation)()
            toReturn.Add(Me.PaymentTypeEntityUsingIntPaymentMethodId)
            toReturn.Add(Me.PosEntityUsingStrPosid)
            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>Returns a new IEntityRelation object, between PospaymentDetailEntity and PaymentTypeEntity over the m:1 relation they have, using the relation between the fields:
        ''' PospaymentDetail.IntPaymentMethodId - PaymentType.IntPaymentTypeId</summary>
        Public Overridable ReadOnly Property PaymentTypeEntityUsingIntPaymentMethodId() As IEntityRelation
            Get
                ' False because PospaymentDetail is the foreign-key side. The mapped name
                ' "PaymentType" is independent of the column names used below.
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "PaymentType", False)


                ' The two field names differ: IntPaymentMethodId on the payment row links to
                ' IntPaymentTypeId on PaymentType. Only the position in this call pairs them, key
                ' first.
                relation.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, PospaymentDetailFields.IntPaymentMethodId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", False)
                ' True follows PospaymentDetail as this class's entity, not as the key side.
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PospaymentDetailEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PospaymentDetailEntity and PosEntity over the m:1 relation they have, using the relation between the fields:
        ''' PospaymentDetail.StrPosid - Pos.StrPosid</summary>
        Public Overridable ReadOnly Property PosEntityUsingStrPosid() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Pos", False)


                ' This is the same StrPosid pair as
                ' PosRelations.PospaymentDetailEntityUsingStrPosid, with the Pos key first in both
                ' places.
                relation.AddEntityFieldPair(PosFields.StrPosid, PospaymentDetailFields.StrPosid)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PosEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PospaymentDetailEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns the relation with the subtype of the given name. This entity has no subtypes, so Nothing is returned.</summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' This always returns Nothing, whatever name is passed.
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
