' Gives shared, read-only access to the BankAccountRegister columns as EntityField objects, each
' produced on demand by passing a BankAccountRegisterFieldIndex member to
' EntityFieldFactory.Create. No state is kept between calls, so the properties can be read in any
' order and by any caller. Several names here, such as StrBankAccountId and BlnVoid, also appear
' on BankReconciliationFields. Here they resolve through this entity's own index enum, so the two
' sets of fields are not interchangeable in a query.
Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Field Factory for the entity: BankAccountRegister. </br>
	''' Only fields which are mapped onto database columns are present in this factory. </summary>
    Public Class BankAccountRegisterFields

        Public Shared ReadOnly Property StrEntityType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankAccountRegisterFieldIndex.StrEntityType)
            End Get

        End Property

        ''' <summary>
        ''' DtmTrxDate and StrTrxNo come from BankAccountRegisterFieldIndex. The same-named
        ''' properties on BankReconciliationFields identify that entity's columns instead.
        ''' </summary>
        Public Shared ReadOnly Property DtmTrxDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankAccountRegisterFieldIndex.DtmTrxDate)
            End Get

        End Property

        Public Shared ReadOnly Property StrTrxNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankAccountRegisterFieldIndex.StrTrxNo)
            End Get

        End Property

        Public Shared ReadOnly Property DecTrxAmount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankAccountRegisterFieldIndex.DecTrxAmount)
            End Get

        End Property

        ''' <summary>
        ''' BlnPosted and BlnVoid are separate fields, so a filter on both needs one predicate built
        ''' from each property.
        ''' </summary>
        Public Shared ReadOnly Property BlnPosted() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankAccountRegisterFieldIndex.BlnPosted)
            End Get

        End Property

        Public Shared ReadOnly Property BlnVoid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankAccountRegisterFieldIndex.BlnVoid)
            End Get

        End Property

        Public Shared ReadOnly Property StrTrxAllocation() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankAccountRegisterFieldIndex.StrTrxAllocation)
            End Get

        End Property

        Public Shared ReadOnly Property StrBankAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankAccountRegisterFieldIndex.StrBankAccountId)
            End Get

        End Property

        ''' <summary>
        ''' StrTransactionTypeEn and StrTransactionTypeAr are two distinct columns reached through
        ''' two index members, and neither property falls back to the other.
        ''' </summary>
        Public Shared ReadOnly Property StrTransactionTypeEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankAccountRegisterFieldIndex.StrTransactionTypeEn)
            End Get

        End Property

        Public Shared ReadOnly Property StrTransactionTypeAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(BankAccountRegisterFieldIndex.StrTransactionTypeAr)
            End Get

        End Property

    End Class

End Namespace
