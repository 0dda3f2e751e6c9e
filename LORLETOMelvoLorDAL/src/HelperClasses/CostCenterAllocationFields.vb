' Gives code that queries cost center allocation rows a named handle for each of its columns, as
' LLBLGen EntityField objects that ORM predicates, sort clauses and field lists are built from.
' Each shared read-only property passes one CostCenterAllocationFieldIndex member to
' EntityFieldFactory.Create and returns the result. The class holds no state of its own, so the
' properties can be read in any order, any number of times.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

    ''' <summary>
    ''' Exposes ten properties. The only link between a property and its column is the index member
    ''' it passes, so a new column needs both a new enum member and a property that passes it.
    ''' </summary>
    Public Class CostCenterAllocationFields
    
        ''' <summary>CntId</summary>
        Public Shared ReadOnly Property CntId() As EntityField
            Get
                ' There is no backing field, so every read of this property calls the factory
                ' again instead of handing back a kept field.
                Return EntityFieldFactory.Create(CostCenterAllocationFieldIndex.CntId)
            End Get
        End Property
            
        ''' <summary>StrEntityType</summary>
        Public Shared ReadOnly Property StrEntityType() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterAllocationFieldIndex.StrEntityType)
            End Get
        End Property
            
        ''' <summary>StrTransactionId</summary>
        Public Shared ReadOnly Property StrTransactionId() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterAllocationFieldIndex.StrTransactionId)
            End Get
        End Property
            
        ''' <summary>IntTransactionLineNo</summary>
        Public Shared ReadOnly Property IntTransactionLineNo() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterAllocationFieldIndex.IntTransactionLineNo)
            End Get
        End Property
            
        ''' <summary>StrCostCenterId</summary>
        Public Shared ReadOnly Property StrCostCenterId() As EntityField
            Get
                ' This comes from CostCenterAllocationFieldIndex, not CostCenterFieldIndex. It
                ' therefore reaches the factory through a different enum type than
                ' CostCenterFields.StrCostCenterId, and this class does nothing to relate the two.
                Return EntityFieldFactory.Create(CostCenterAllocationFieldIndex.StrCostCenterId)
            End Get
        End Property
            
        ''' <summary>StrAccountId</summary>
        Public Shared ReadOnly Property StrAccountId() As EntityField
            Get
                ' A property with the same name appears in CreditMemoPurposeFields and
                ' CustomerFields. Each of those passes its own class's enum, so the name alone
                ' does not say which entity a field belongs to.
                Return EntityFieldFactory.Create(CostCenterAllocationFieldIndex.StrAccountId)
            End Get
        End Property
            
        ''' <summary>DecAmount</summary>
        Public Shared ReadOnly Property DecAmount() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterAllocationFieldIndex.DecAmount)
            End Get
        End Property
            
        ''' <summary>IntAmountType</summary>
        Public Shared ReadOnly Property IntAmountType() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterAllocationFieldIndex.IntAmountType)
            End Get
        End Property
            
        ''' <summary>BlnVoid</summary>
        Public Shared ReadOnly Property BlnVoid() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterAllocationFieldIndex.BlnVoid)
            End Get
        End Property
            
        ''' <summary>BlnPosted</summary>
        Public Shared ReadOnly Property BlnPosted() As EntityField
            Get
                ' Like every property above, this one only forwards its index member. Any
                ' filtering on this column happens in whatever predicate the caller builds from
                ' the returned field.
                Return EntityFieldFactory.Create(CostCenterAllocationFieldIndex.BlnPosted)
            End Get
        End Property
                
    End Class
    
End Namespace
