' Supplies the BankReconciliation columns as shared, read-only EntityField properties, each built
' on demand by EntityFieldFactory.Create from a BankReconciliationFieldIndex member. The class
' keeps no state, so properties can be read in any order, and each read makes its own factory
' call. Nine of its names also appear on BankAccountRegisterFields. Every one here goes through
' BankReconciliationFieldIndex, so these fields identify this entity's columns only.
Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Field Factory for the entity: BankReconciliation. </br>
	''' Only fields which are mapped onto database columns are present in this factory. </summary>
    Public Class BankReconciliationFields

        Public Shared ReadOnly Property StrEntityType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.StrEntityType)
            End Get

        End Property

        Public Shared ReadOnly Property DtmTrxDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.DtmTrxDate)
            End Get

        End Property

        Public Shared ReadOnly Property StrTrxNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.StrTrxNo)
            End Get

        End Property

        Public Shared ReadOnly Property DecTrxAmount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.DecTrxAmount)
            End Get

        End Property

        ''' <summary>
        ''' StrPayeeEn and StrPayeeAr have no counterpart in BankAccountRegisterFields, so code that
        ''' moves a query between the two entities has to drop or replace them.
        ''' </summary>
        Public Shared ReadOnly Property StrPayeeEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.StrPayeeEn)
            End Get

        End Property

        Public Shared ReadOnly Property StrPayeeAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.StrPayeeAr)
            End Get

        End Property

        Public Shared ReadOnly Property BlnPosted() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.BlnPosted)
            End Get

        End Property

        Public Shared ReadOnly Property BlnVoid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.BlnVoid)
            End Get

        End Property

        ''' <summary>
        ''' DecAmountReconciled and BlnReconciled also exist on WithdrawalFields under a different
        ''' index enum, so the reconciliation fields of the two entities are separate columns.
        ''' </summary>
        Public Shared ReadOnly Property DecAmountReconciled() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.DecAmountReconciled)
            End Get

        End Property

        Public Shared ReadOnly Property BlnReconciled() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.BlnReconciled)
            End Get

        End Property

        ''' <summary>
        ''' StrType is distinct from StrEntityType above. Each has its own index member, and
        ''' confusing the two still compiles.
        ''' </summary>
        Public Shared ReadOnly Property StrType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.StrType)
            End Get

        End Property

        ''' <summary>
        ''' StrBankAccountId and the two StrTransactionType fields close the list with the same
        ''' names as in BankAccountRegisterFields, but they resolve through
        ''' BankReconciliationFieldIndex.
        ''' </summary>
        Public Shared ReadOnly Property StrBankAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.StrBankAccountId)
            End Get

        End Property

        Public Shared ReadOnly Property StrTransactionTypeEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.StrTransactionTypeEn)
            End Get

        End Property

        Public Shared ReadOnly Property StrTransactionTypeAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankReconciliationFieldIndex.StrTransactionTypeAr)
            End Get

        End Property

    End Class

End Namespace
