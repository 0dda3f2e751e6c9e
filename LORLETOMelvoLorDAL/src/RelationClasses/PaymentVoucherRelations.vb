Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
    ''' <summary>
    ''' Implements the relations factory for the entity: PaymentVoucher. </summary>
    Public Class PaymentVoucherRelations
        ''' <summary>
        ''' Returns all relations of the entity, as a list of IEntityRelation objects.</summary>
        ''' <returns>List of all the relations of the entity, ready to be used in prefetch paths or to be used with related data (when walking the relations)</returns>
        ''' <remarks>When the entity doesn't have any relations, it will return an empty list.</remarks>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' A new list is built on every call, so callers may add to it or remove from it
            ' without changing later results. It always holds four relations and is never empty.
            Dim toReturn As New List(Of IEntityRelation)()
            ' The one-to-many link to the detail rows comes first, then the three many-to-one
            ' lookups. Callers walking the list see them in the order they are added here.
            toReturn.Add(Me.PaymentVoucherDetailEntityUsingStrPaymentVoucherId)
            toReturn.Add(Me.AccountEntityUsingStrAccountId)
            toReturn.Add(Me.BankEntityUsingStrBankId)
            toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
            Return toReturn
        End Function

#Region "Class Property Declarations"

        ''' <summary>Returns a new IEntityRelation object, between PaymentVoucherEntity and PaymentVoucherDetailEntity over the 1:n relation they have, using the relation between the fields:
        ''' PaymentVoucher.StrPaymentVoucherId - PaymentVoucherDetail.StrPaymentVoucherId</summary>
        Public Overridable ReadOnly Property PaymentVoucherDetailEntityUsingStrPaymentVoucherId() As IEntityRelation
            Get
                ' True marks PaymentVoucher as the primary-key side, which matches the one-to-many
                ' direction. Every read of this property builds a new relation object rather than
                ' sharing one.
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PaymentVoucherDetail", True)


                ' The primary-key field always goes first and the foreign-key field second.
                ' PaymentVoucher holds the key that the detail rows point back to.
                relation.AddEntityFieldPair(PaymentVoucherFields.StrPaymentVoucherId, PaymentVoucherDetailFields.StrPaymentVoucherId)

                ' The inheritance flag follows the entity this class describes. It is True for
                ' PaymentVoucher and False for the detail side.
                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherEntity", True)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherDetailEntity", False)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PaymentVoucherEntity and AccountEntity over the m:1 relation they have, using the relation between the fields:
        ''' PaymentVoucher.StrAccountId - Account.StrAccountId</summary>
        Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False)


                ' In a many-to-one relation the argument order is reversed. Account holds the
                ' primary key, so its field comes first and the voucher's field second.
                relation.AddEntityFieldPair(AccountFields.StrAccountId, PaymentVoucherFields.StrAccountId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
                ' PaymentVoucher is on the foreign-key side here but still gets True, because the
                ' flag tracks this class's entity, not the side.
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PaymentVoucherEntity and BankEntity over the m:1 relation they have, using the relation between the fields:
        ''' PaymentVoucher.StrBankId - Bank.StrBankId</summary>
        Public Overridable ReadOnly Property BankEntityUsingStrBankId() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Bank", False)


                ' The same order rule applies as for Account: the bank key first, the voucher's
                ' StrBankId second.
                relation.AddEntityFieldPair(BankFields.StrBankId, PaymentVoucherFields.StrBankId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between PaymentVoucherEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields:
        ''' PaymentVoucher.StrCurrencyId - Currency.StrCurrencyId</summary>
        Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
            Get
                Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False)


                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, PaymentVoucherFields.StrCurrencyId)

                relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
                relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherEntity", True)

                Return relation
            End Get
        End Property

        ''' <summary>Returns the relation with the subtype of the given name. This entity has no subtypes, so Nothing is returned.</summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' This always returns Nothing. The name argument is never read, so Nothing or an empty
            ' string gives the same result.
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
