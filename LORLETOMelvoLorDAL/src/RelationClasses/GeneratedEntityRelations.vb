' Defines, per entity, the many-to-one relations from that entity to the entities whose keys it
' holds, as IEntityRelation objects from the ORM support library. Only WithdrawalRelations has
' relations: five properties, each building a fresh relation on every read. Each relation pairs a
' primary-key field on the related entity with a foreign-key field on Withdrawal, and attaches
' inheritance info for both sides. GetAllRelations gathers a class's relations into a new list,
' which is empty for the four work order classes. The subtype and supertype lookups return Nothing
' in every class, and no class keeps any state.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace RelationClasses
#Region "Class WithdrawalRelations"
    ''' <summary>
    ''' Withdrawal is the foreign-key side of all five relations here; with no fields, any instance
    ''' of this class gives the same results as any other.
    ''' </summary>
    Public Class WithdrawalRelations
        
        ''' <summary>
        ''' Builds a new list on each call with the five relations in a fixed order: cheque, bank
        ''' account, cash account, payee, payment type. A relation property added below is absent
        ''' from this list unless it is also added here.
        ''' </summary>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            Dim toReturn As New List(Of IEntityRelation)()
            ' Each property read runs its getter again, so these entries are new objects and not
            ' shared with other callers.
            toReturn.Add(Me.AccountChequeEntityUsingStrChequeId)
            toReturn.Add(Me.BankAccountEntityUsingStrBankAccountId)
            toReturn.Add(Me.CashAccountEntityUsingStrCashAccountId)
            toReturn.Add(Me.PayeeEntityUsingStrPayeeId)
            toReturn.Add(Me.PaymentTypeEntityUsingIntWithdrawalTypeId)
            return toReturn
        End Function
        
        #Region "Several Relation objects"
        ' ----- m:1 / 1:1 Related entity.Key -> entity.ForeignKey -----
        Public Overridable ReadOnly Property AccountChequeEntityUsingStrChequeId() As IEntityRelation
            Get
                ' The third argument False marks the start entity, Withdrawal, as not the
                ' primary-key side, which matches ManyToOne; "AccountCheque" is the name the
                ' relation is mapped under.
                Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "AccountCheque", False)
                ' The primary-key field comes first and the foreign-key field second; swapping
                ' them would put Withdrawal on the wrong side of the join.
                relation.AddEntityFieldPair(AccountChequeFields.StrChequeId, WithdrawalFields.StrChequeId)
                ' Inheritance info is found by entity name as a string, so renaming an entity
                ' means changing these strings as well; the PK side passes false and the FK side
                ' passes true.
                relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AccountChequeEntity", false)
                relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("WithdrawalEntity", true)
                Return relation
            End Get
        End Property
        
        ' ----- m:1 / 1:1 Related entity.Key -> entity.ForeignKey -----
        Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As IEntityRelation
            Get
                Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "BankAccount", False)
                ' Joins BankAccount.StrBankAccountId to Withdrawal.StrBankAccountId, the same
                ' key-first order as the cheque relation.
                relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, WithdrawalFields.StrBankAccountId)
                relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("BankAccountEntity", false)
                relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("WithdrawalEntity", true)
                Return relation
            End Get
        End Property
        
        ' ----- m:1 / 1:1 Related entity.Key -> entity.ForeignKey -----
        Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As IEntityRelation
            Get
                Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "CashAccount", False)
                ' Joins CashAccount.StrCashAccountId to Withdrawal.StrCashAccountId; a withdrawal
                ' can hold both a bank account and a cash account key because these are separate
                ' fields.
                relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, WithdrawalFields.StrCashAccountId)
                relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CashAccountEntity", false)
                relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("WithdrawalEntity", true)
                Return relation
            End Get
        End Property
        
        ' ----- m:1 / 1:1 Related entity.Key -> entity.ForeignKey -----
        Public Overridable ReadOnly Property PayeeEntityUsingStrPayeeId() As IEntityRelation
            Get
                Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Payee", False)
                ' Joins Payee.StrPayeeId to Withdrawal.StrPayeeId in the same key-first order.
                relation.AddEntityFieldPair(PayeeFields.StrPayeeId, WithdrawalFields.StrPayeeId)
                relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PayeeEntity", false)
                relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("WithdrawalEntity", true)
                Return relation
            End Get
        End Property
        
        ' ----- m:1 / 1:1 Related entity.Key -> entity.ForeignKey -----
        Public Overridable ReadOnly Property PaymentTypeEntityUsingIntWithdrawalTypeId() As IEntityRelation
            Get
                ' The mapped name is "PaymentType" even though the foreign-key field on Withdrawal
                ' is named for a withdrawal type.
                Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "PaymentType", False)
                ' The two field names differ: the join compares PaymentType.IntPaymentTypeId with
                ' Withdrawal.IntWithdrawalTypeId, and the property name follows the foreign-key
                ' field.
                relation.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, WithdrawalFields.IntWithdrawalTypeId)
                relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PaymentTypeEntity", false)
                relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("WithdrawalEntity", true)
                Return relation
            End Get
        End Property
        
        #End Region
        
        ' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
        ' __LLBLGENPRO_USER_CODE_REGION_END
        #Region "Inheritance Info Providers"
        ' ----- GET SUBTYPERELATION STATICLY -----  
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' __LLBLGENPRO_USER_CODE_REGION_START GetInheritanceRelation
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return Nothing
        End Function
        
        ' ----- GET SUPERTYPERELATION STATICLY -----
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            ' __LLBLGENPRO_USER_CODE_REGION_START GetHierarchyRelation
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return Nothing
        End Function
        
        #End Region
        
    End Class
    ' __LLBLGENPRO_USER_CODE_REGION_START AdditionalClasses
    ' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

    
#Region "Class WorkOrderCostRelations"
    ''' <summary>
    ''' Has no relation properties, but keeps the same three methods as the other classes so callers
    ''' can treat every relations class alike.
    ''' </summary>
    Public Class WorkOrderCostRelations
        
        ''' <summary>
        ''' Returns a new empty list instead of Nothing, so callers can loop over the result without
        ''' a null check.
        ''' </summary>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            Dim toReturn As New List(Of IEntityRelation)()
            return toReturn
        End Function
        
        #Region "Several Relation objects"
        
        
        #End Region
        
        ' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
        ' __LLBLGENPRO_USER_CODE_REGION_END
        #Region "Inheritance Info Providers"
        ' ----- GET SUBTYPERELATION STATICLY -----  
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' __LLBLGENPRO_USER_CODE_REGION_START GetInheritanceRelation
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return Nothing
        End Function
        
        ' ----- GET SUPERTYPERELATION STATICLY -----
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            ' __LLBLGENPRO_USER_CODE_REGION_START GetHierarchyRelation
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return Nothing
        End Function
        
        #End Region
        
    End Class
    ' __LLBLGENPRO_USER_CODE_REGION_START AdditionalClasses
    ' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

    
#Region "Class WorkOrderDetailRelations"
    ''' <summary>
    ''' Has the same empty shape as WorkOrderCostRelations: no relations, and Nothing from both
    ''' inheritance lookups.
    ''' </summary>
    Public Class WorkOrderDetailRelations
        
        ''' <summary>
        ''' Returns an empty list, never Nothing.
        ''' </summary>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            Dim toReturn As New List(Of IEntityRelation)()
            return toReturn
        End Function
        
        #Region "Several Relation objects"
        
        
        #End Region
        
        ' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
        ' __LLBLGENPRO_USER_CODE_REGION_END
        #Region "Inheritance Info Providers"
        ' ----- GET SUBTYPERELATION STATICLY -----  
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' __LLBLGENPRO_USER_CODE_REGION_START GetInheritanceRelation
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return Nothing
        End Function
        
        ' ----- GET SUPERTYPERELATION STATICLY -----
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            ' __LLBLGENPRO_USER_CODE_REGION_START GetHierarchyRelation
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return Nothing
        End Function
        
        #End Region
        
    End Class
    ' __LLBLGENPRO_USER_CODE_REGION_START AdditionalClasses
    ' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

    
#Region "Class WorkOrderRelations"
    ''' <summary>
    ''' Has no relations and no inheritance links, like the other work order classes.
    ''' </summary>
    Public Class WorkOrderRelations
        
        ''' <summary>
        ''' Returns an empty list; a relation added to this class also has to be added here to be
        ''' listed.
        ''' </summary>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            Dim toReturn As New List(Of IEntityRelation)()
            return toReturn
        End Function
        
        #Region "Several Relation objects"
        
        
        #End Region
        
        ' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
        ' __LLBLGENPRO_USER_CODE_REGION_END
        #Region "Inheritance Info Providers"
        ' ----- GET SUBTYPERELATION STATICLY -----  
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' __LLBLGENPRO_USER_CODE_REGION_START GetInheritanceRelation
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return Nothing
        End Function
        
        ' ----- GET SUPERTYPERELATION STATICLY -----
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            ' __LLBLGENPRO_USER_CODE_REGION_START GetHierarchyRelation
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return Nothing
        End Function
        
        #End Region
        
    End Class
    ' __LLBLGENPRO_USER_CODE_REGION_START AdditionalClasses
    ' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

    
#Region "Class WorkOrderTestRelations"
    ''' <summary>
    ''' The last relations class, with the same empty shape as the other work order classes.
    ''' </summary>
    Public Class WorkOrderTestRelations
        
        ''' <summary>
        ''' Returns an empty list, never Nothing.
        ''' </summary>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            Dim toReturn As New List(Of IEntityRelation)()
            return toReturn
        End Function
        
        #Region "Several Relation objects"
        
        
        #End Region
        
        ' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
        ' __LLBLGENPRO_USER_CODE_REGION_END
        #Region "Inheritance Info Providers"
        ' ----- GET SUBTYPERELATION STATICLY -----  
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' __LLBLGENPRO_USER_CODE_REGION_START GetInheritanceRelation
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return Nothing
        End Function
        
        ' ----- GET SUPERTYPERELATION STATICLY -----
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            ' __LLBLGENPRO_USER_CODE_REGION_START GetHierarchyRelation
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return Nothing
        End Function
        
        #End Region
        
    End Class
    ' __LLBLGENPRO_USER_CODE_REGION_START AdditionalClasses
    ' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

    
End Namespace
