' Exposes one shared, read-only property per Audit column. Each property hands the matching
' AuditFieldIndex member to EntityFieldFactory.Create and returns the EntityField it produces. The
' class holds no state and caches nothing, so every read of a property makes its own factory call,
' and callers can read the properties in any order. The returned fields are what LLBLGen queries
' on the Audit entity use for filters, sort clauses and projections. Option Strict Off allows
' implicit narrowing conversions and late binding in this file, while Option Explicit On still
' requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Field Factory for the entity: Audit. </br>
	''' Only fields which are mapped onto database columns are present in this factory. </summary>
    Public Class AuditFields

        ''' <summary>
        ''' The property name and the AuditFieldIndex member it passes must stay in step, because
        ''' only the enum value decides which column definition the factory returns.
        ''' </summary>
        Public Shared ReadOnly Property AutoId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.AutoId)
            End Get

        End Property

        ''' <summary>
        ''' TrxNo, UserId and UserName follow the same single-call pattern. A mismatched index in
        ''' any of them would silently point a filter at a different Audit column, since nothing
        ''' else ties the name to the column.
        ''' </summary>
        Public Shared ReadOnly Property TrxNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.TrxNo)
            End Get

        End Property

        Public Shared ReadOnly Property UserId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.UserId)
            End Get

        End Property

        Public Shared ReadOnly Property UserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.UserName)
            End Get

        End Property

        ''' <summary>
        ''' SourceTrxId and TrxDate are typed through AuditFieldIndex, so they refer to Audit
        ''' columns even where other entities use similar names.
        ''' </summary>
        Public Shared ReadOnly Property SourceTrxId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.SourceTrxId)
            End Get

        End Property

        Public Shared ReadOnly Property TrxDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.TrxDate)
            End Get

        End Property

        Public Shared ReadOnly Property ComputerName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.ComputerName)
            End Get

        End Property

        Public Shared ReadOnly Property ScreenId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.ScreenId)
            End Get

        End Property

        ''' <summary>
        ''' ScreenNameA and ScreenNameE are separate columns with separate index members, so a
        ''' filter on one does not match values stored in the other.
        ''' </summary>
        Public Shared ReadOnly Property ScreenNameA() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.ScreenNameA)
            End Get

        End Property

        Public Shared ReadOnly Property ScreenNameE() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.ScreenNameE)
            End Get

        End Property

        Public Shared ReadOnly Property SerialNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.SerialNo)
            End Get

        End Property

        Public Shared ReadOnly Property FieldName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.FieldName)
            End Get

        End Property

        ''' <summary>
        ''' TrxType, TrxTypeE and TrxTypeA are three distinct fields. The compiler cannot catch the
        ''' wrong suffix being chosen, because all three return the same EntityField type.
        ''' </summary>
        Public Shared ReadOnly Property TrxType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.TrxType)
            End Get

        End Property

        Public Shared ReadOnly Property TrxTypeE() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.TrxTypeE)
            End Get

        End Property

        Public Shared ReadOnly Property TrxTypeA() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.TrxTypeA)
            End Get

        End Property

        ''' <summary>
        ''' OldValueE, OldValueA, NewValueE and NewValueA each make their own factory call, so
        ''' reading OldValueE twice calls EntityFieldFactory.Create twice.
        ''' </summary>
        Public Shared ReadOnly Property OldValueE() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.OldValueE)
            End Get

        End Property

        Public Shared ReadOnly Property OldValueA() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.OldValueA)
            End Get

        End Property

        Public Shared ReadOnly Property NewValueE() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.NewValueE)
            End Get

        End Property

        Public Shared ReadOnly Property NewValueA() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(AuditFieldIndex.NewValueA)
            End Get

        End Property

    End Class

End Namespace
