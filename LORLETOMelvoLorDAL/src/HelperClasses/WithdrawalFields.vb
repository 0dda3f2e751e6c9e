' Provides the Withdrawal columns as shared, read-only EntityField properties, each returning the
' result of EntityFieldFactory.Create for its WithdrawalFieldIndex member. The class has no fields
' or constructor logic, so there is no shared state, and each property read makes an independent
' factory call. Callers use the returned fields to build LLBLGen filters, sorts and projections
' over Withdrawal rows. Some names, such as BlnReconciled, StrBankAccountId and the trailing
' record fields, also appear on other field classes. Each set is bound to its own entity through
' its own index enum, so they are not interchangeable.
Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Field Factory for the entity: Withdrawal. </br>
	''' Only fields which are mapped onto database columns are present in this factory. </summary>
    Public Class WithdrawalFields

        ''' <summary>
        ''' CntId and StrWithdrawalId are separate columns with separate index members. They match
        ''' the first two fields of WarehouseFields in shape but belong to a different entity.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.CntId)
            End Get

        End Property

        Public Shared ReadOnly Property StrWithdrawalId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrWithdrawalId)
            End Get

        End Property

        ''' <summary>
        ''' IntWithdrawalTypeId and DtmDate use their own index members. DtmDate is distinct from
        ''' DtmChequeDate, DtmPostedDate and DtmDateEntered further down.
        ''' </summary>
        Public Shared ReadOnly Property IntWithdrawalTypeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.IntWithdrawalTypeId)
            End Get

        End Property

        Public Shared ReadOnly Property DtmDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.DtmDate)
            End Get

        End Property

        ''' <summary>
        ''' StrCurrencyId, DecExchangeRate, DecAmountRate and DecAmount are four separate columns.
        ''' No conversion between them happens in this class, since the properties only return field
        ''' definitions.
        ''' </summary>
        Public Shared ReadOnly Property StrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrCurrencyId)
            End Get

        End Property

        Public Shared ReadOnly Property DecExchangeRate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.DecExchangeRate)
            End Get

        End Property

        Public Shared ReadOnly Property DecAmountRate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.DecAmountRate)
            End Get

        End Property

        Public Shared ReadOnly Property DecAmount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.DecAmount)
            End Get

        End Property

        ''' <summary>
        ''' StrPayeeId is a single column here, unlike the StrPayeeEn and StrPayeeAr pair on
        ''' BankReconciliationFields.
        ''' </summary>
        Public Shared ReadOnly Property StrPayeeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrPayeeId)
            End Get

        End Property

        ''' <summary>
        ''' StrChequeId, StrChequeNo and DtmChequeDate are three separate fields, so a query on
        ''' cheque data must pick the one it needs, and the compiler cannot catch a swap.
        ''' </summary>
        Public Shared ReadOnly Property StrChequeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrChequeId)
            End Get

        End Property

        Public Shared ReadOnly Property StrChequeNo() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrChequeNo)
            End Get

        End Property

        Public Shared ReadOnly Property DtmChequeDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.DtmChequeDate)
            End Get

        End Property

        ''' <summary>
        ''' StrBankAccountId and StrCashAccountId are distinct columns. StrBankAccountId here comes
        ''' from WithdrawalFieldIndex, so it is not the same field as the identically named property
        ''' on the bank classes.
        ''' </summary>
        Public Shared ReadOnly Property StrBankAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrBankAccountId)
            End Get

        End Property

        Public Shared ReadOnly Property StrCashAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrCashAccountId)
            End Get

        End Property

        Public Shared ReadOnly Property StrRemarks() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrRemarks)
            End Get

        End Property

        ''' <summary>
        ''' BlnPosted, DtmPostedDate and StrGeneralLedgerId are three independent fields, and
        ''' nothing here keeps their values consistent with one another.
        ''' </summary>
        Public Shared ReadOnly Property BlnPosted() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.BlnPosted)
            End Get

        End Property

        Public Shared ReadOnly Property DtmPostedDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.DtmPostedDate)
            End Get

        End Property

        Public Shared ReadOnly Property StrGeneralLedgerId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrGeneralLedgerId)
            End Get

        End Property

        ''' <summary>
        ''' BlnReconciled with DecAmountReconciled, and BlnAllocated with DecAmountAllocated, are
        ''' separate column pairs. A filter on a Bln field says nothing about its Dec partner.
        ''' </summary>
        Public Shared ReadOnly Property BlnReconciled() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.BlnReconciled)
            End Get

        End Property

        Public Shared ReadOnly Property DecAmountReconciled() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.DecAmountReconciled)
            End Get

        End Property

        Public Shared ReadOnly Property BlnAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.BlnAllocated)
            End Get

        End Property

        Public Shared ReadOnly Property DecAmountAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.DecAmountAllocated)
            End Get

        End Property

        ''' <summary>
        ''' BlnVoid uses WithdrawalFieldIndex.BlnVoid, which is distinct from the BlnVoid fields on
        ''' the two bank classes.
        ''' </summary>
        Public Shared ReadOnly Property BlnVoid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.BlnVoid)
            End Get

        End Property

        ''' <summary>
        ''' SintRecVer through StrVer are the five trailing fields also found on WarehouseFields.
        ''' Each passes its WithdrawalFieldIndex member, so they apply to Withdrawal columns only.
        ''' </summary>
        Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.SintRecVer)
            End Get

        End Property

        Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.DtmDateEntered)
            End Get

        End Property

        Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrUserName)
            End Get

        End Property

        Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrTerminalName)
            End Get

        End Property

        Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WithdrawalFieldIndex.StrVer)
            End Get

        End Property

    End Class

End Namespace
