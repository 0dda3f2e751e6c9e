' Publishes each Warehouse column as a shared, read-only EntityField property that calls
' EntityFieldFactory.Create with the matching WarehouseFieldIndex member. Nothing is stored in the
' class, so every read makes a separate factory call, and reads can happen in any order. Callers
' combine these properties into LLBLGen predicates, sort expressions and field lists for Warehouse
' queries. The last five names, from SintRecVer to StrVer, recur on WithdrawalFields, but each set
' resolves through its own entity's index enum.
Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Field Factory for the entity: Warehouse. </br>
	''' Only fields which are mapped onto database columns are present in this factory. </summary>
    Public Class WarehouseFields

        ''' <summary>
        ''' CntId and StrWarehouseId are two separate columns, each with its own index member, so a
        ''' lookup by one does not consult the other.
        ''' </summary>
        Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.CntId)
            End Get

        End Property

        Public Shared ReadOnly Property StrWarehouseId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrWarehouseId)
            End Get

        End Property

        ''' <summary>
        ''' StrDescriptionEn and StrDescriptionAr are separate columns, so a search over both needs
        ''' a predicate built from each property.
        ''' </summary>
        Public Shared ReadOnly Property StrDescriptionEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrDescriptionEn)
            End Get

        End Property

        Public Shared ReadOnly Property StrDescriptionAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrDescriptionAr)
            End Get

        End Property

        ''' <summary>
        ''' StrAddress, StrTelephone, StrFacsimile and StrEmail follow the same one-call pattern,
        ''' and no formatting or validation is applied here.
        ''' </summary>
        Public Shared ReadOnly Property StrAddress() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrAddress)
            End Get

        End Property

        Public Shared ReadOnly Property StrTelephone() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrTelephone)
            End Get

        End Property

        Public Shared ReadOnly Property StrFacsimile() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrFacsimile)
            End Get

        End Property

        Public Shared ReadOnly Property StrEmail() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrEmail)
            End Get

        End Property

        ''' <summary>
        ''' BlnShowroom and BlnMainWarehouse are independent fields, and nothing in this class links
        ''' or constrains their values.
        ''' </summary>
        Public Shared ReadOnly Property BlnShowroom() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.BlnShowroom)
            End Get

        End Property

        Public Shared ReadOnly Property BlnMainWarehouse() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.BlnMainWarehouse)
            End Get

        End Property

        ''' <summary>
        ''' The four account-id fields, from StrSalesIncomeAccountId to StrCostOfSalesAccountId,
        ''' each map to their own WarehouseFieldIndex member. Swapping two of them still compiles
        ''' but filters on the wrong column.
        ''' </summary>
        Public Shared ReadOnly Property StrSalesIncomeAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrSalesIncomeAccountId)
            End Get

        End Property

        Public Shared ReadOnly Property StrSalesReturnAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrSalesReturnAccountId)
            End Get

        End Property

        Public Shared ReadOnly Property StrInventoryAssetsAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrInventoryAssetsAccountId)
            End Get

        End Property

        Public Shared ReadOnly Property StrCostOfSalesAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrCostOfSalesAccountId)
            End Get

        End Property

        ''' <summary>
        ''' StrRemarks is returned the same way as every other property, with no special handling.
        ''' </summary>
        Public Shared ReadOnly Property StrRemarks() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrRemarks)
            End Get

        End Property

        ''' <summary>
        ''' SintRecVer begins the five trailing fields that share names with WithdrawalFields. Here
        ''' they come from WarehouseFieldIndex, so they refer to Warehouse columns, not the
        ''' Withdrawal columns of the same name.
        ''' </summary>
        Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.SintRecVer)
            End Get

        End Property

        Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.DtmDateEntered)
            End Get

        End Property

        Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrUserName)
            End Get

        End Property

        Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrTerminalName)
            End Get

        End Property

        Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
            Get
                Return EntityFieldFactory.Create(WarehouseFieldIndex.StrVer)
            End Get

        End Property

    End Class

End Namespace
