' Gives customer queries a named EntityField handle for each of the customer's columns. Each
' shared read-only property hands one CustomerFieldIndex member to EntityFieldFactory.Create and
' returns the result without changing it. The class keeps no state, so the properties can be read
' in any order and any number of times, and each read goes back to the factory. Every property
' follows the same pattern: the getter names the column through its enum member, and the caller
' combines the returned fields into predicates, sort clauses or field lists.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

    ''' <summary>
    ''' Exposes thirty-three properties, each tied to its column only by the CustomerFieldIndex
    ''' member in its getter. A new column must be added to both the enum and this class before
    ''' callers can reach it here.
    ''' </summary>
    Public Class CustomerFields
    
        ''' <summary>CntId</summary>
        Public Shared ReadOnly Property CntId() As EntityField
            Get
                ' There is no backing field, so this and every later getter call the factory on
                ' each read.
                Return EntityFieldFactory.Create(CustomerFieldIndex.CntId)
            End Get
        End Property
            
        ''' <summary>StrCustomerId</summary>
        Public Shared ReadOnly Property StrCustomerId() As EntityField
            Get
                ' This is just an index forward. The class does not enforce uniqueness or any
                ' format for this column.
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrCustomerId)
            End Get
        End Property
            
        ''' <summary>StrCompanyNameEn</summary>
        Public Shared ReadOnly Property StrCompanyNameEn() As EntityField
            Get
                ' This property and StrCompanyNameAr below are two separate index members, each
                ' reaching its own column. The class does not choose between them.
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrCompanyNameEn)
            End Get
        End Property
            
        ''' <summary>StrCompanyNameAr</summary>
        Public Shared ReadOnly Property StrCompanyNameAr() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrCompanyNameAr)
            End Get
        End Property
            
        ''' <summary>StrContactName</summary>
        Public Shared ReadOnly Property StrContactName() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrContactName)
            End Get
        End Property
            
        ''' <summary>StrAddress</summary>
        Public Shared ReadOnly Property StrAddress() As EntityField
            Get
                ' This property and the address and contact properties that follow up to
                ' StrWebPage are independent lookups. No value is checked or formatted in this
                ' class.
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrAddress)
            End Get
        End Property
            
        ''' <summary>StrPobox</summary>
        Public Shared ReadOnly Property StrPobox() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrPobox)
            End Get
        End Property
            
        ''' <summary>StrPostalCode</summary>
        Public Shared ReadOnly Property StrPostalCode() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrPostalCode)
            End Get
        End Property
            
        ''' <summary>StrCountry</summary>
        Public Shared ReadOnly Property StrCountry() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrCountry)
            End Get
        End Property
            
        ''' <summary>StrJobTitle</summary>
        Public Shared ReadOnly Property StrJobTitle() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrJobTitle)
            End Get
        End Property
            
        ''' <summary>StrDepartment</summary>
        Public Shared ReadOnly Property StrDepartment() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrDepartment)
            End Get
        End Property
            
        ''' <summary>StrTelephone</summary>
        Public Shared ReadOnly Property StrTelephone() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrTelephone)
            End Get
        End Property
            
        ''' <summary>StrFacsimile</summary>
        Public Shared ReadOnly Property StrFacsimile() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrFacsimile)
            End Get
        End Property
            
        ''' <summary>StrMobile</summary>
        Public Shared ReadOnly Property StrMobile() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrMobile)
            End Get
        End Property
            
        ''' <summary>StrPager</summary>
        Public Shared ReadOnly Property StrPager() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrPager)
            End Get
        End Property
            
        ''' <summary>StrEmail</summary>
        Public Shared ReadOnly Property StrEmail() As EntityField
            Get
                ' This returns a field handle only. No validation of the column's content takes
                ' place here.
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrEmail)
            End Get
        End Property
            
        ''' <summary>StrWebPage</summary>
        Public Shared ReadOnly Property StrWebPage() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrWebPage)
            End Get
        End Property
            
        ''' <summary>StrRemarks</summary>
        Public Shared ReadOnly Property StrRemarks() As EntityField
            Get
                ' Like its neighbours, this forwards a single index member. Nothing here limits
                ' what the column may hold.
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrRemarks)
            End Get
        End Property
            
        ''' <summary>IntPriceLevel</summary>
        Public Shared ReadOnly Property IntPriceLevel() As EntityField
            Get
                ' Only the handle is returned. How this column's value affects pricing is not
                ' decided in this class.
                Return EntityFieldFactory.Create(CustomerFieldIndex.IntPriceLevel)
            End Get
        End Property
            
        ''' <summary>BlnCreditCustomer</summary>
        Public Shared ReadOnly Property BlnCreditCustomer() As EntityField
            Get
                ' This and BlnBlackList are separate index lookups. Any rule combining them has to
                ' be written by callers using the returned fields.
                Return EntityFieldFactory.Create(CustomerFieldIndex.BlnCreditCustomer)
            End Get
        End Property
            
        ''' <summary>BlnBlackList</summary>
        Public Shared ReadOnly Property BlnBlackList() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.BlnBlackList)
            End Get
        End Property
            
        ''' <summary>BlnActive</summary>
        Public Shared ReadOnly Property BlnActive() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.BlnActive)
            End Get
        End Property
            
        ''' <summary>StrAccountId</summary>
        Public Shared ReadOnly Property StrAccountId() As EntityField
            Get
                ' The same name appears in CostCenterAllocationFields and CreditMemoPurposeFields,
                ' but this one passes CustomerFieldIndex. The class sets up no join between these
                ' columns.
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrAccountId)
            End Get
        End Property
            
        ''' <summary>StrWarehouseId</summary>
        Public Shared ReadOnly Property StrWarehouseId() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrWarehouseId)
            End Get
        End Property
            
        ''' <summary>DecOpeningBalance</summary>
        Public Shared ReadOnly Property DecOpeningBalance() As EntityField
            Get
                ' This property and DtmOpeningBalanceDate are two distinct index members. No
                ' balance is calculated or compared here.
                Return EntityFieldFactory.Create(CustomerFieldIndex.DecOpeningBalance)
            End Get
        End Property
            
        ''' <summary>DtmOpeningBalanceDate</summary>
        Public Shared ReadOnly Property DtmOpeningBalanceDate() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.DtmOpeningBalanceDate)
            End Get
        End Property
            
        ''' <summary>BlnAllocated</summary>
        Public Shared ReadOnly Property BlnAllocated() As EntityField
            Get
                ' This is separate from DecAmountAllocated below. The class keeps no rule linking
                ' the two columns; each getter only forwards its own member.
                Return EntityFieldFactory.Create(CustomerFieldIndex.BlnAllocated)
            End Get
        End Property
            
        ''' <summary>DecAmountAllocated</summary>
        Public Shared ReadOnly Property DecAmountAllocated() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.DecAmountAllocated)
            End Get
        End Property
            
        ''' <summary>SintRecVer</summary>
        Public Shared ReadOnly Property SintRecVer() As EntityField
            Get
                ' This begins the five trailing properties shared by name with CostCenterFields,
                ' CreditMemoPurposeFields and CurrencyFields. Here each passes CustomerFieldIndex,
                ' so it reaches the factory through this class's enum.
                Return EntityFieldFactory.Create(CustomerFieldIndex.SintRecVer)
            End Get
        End Property
            
        ''' <summary>DtmDateEntered</summary>
        Public Shared ReadOnly Property DtmDateEntered() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.DtmDateEntered)
            End Get
        End Property
            
        ''' <summary>StrUserName</summary>
        Public Shared ReadOnly Property StrUserName() As EntityField
            Get
                ' This forwards an index member only. The class reads nothing about the current
                ' user or session.
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrUserName)
            End Get
        End Property
            
        ''' <summary>StrTerminalName</summary>
        Public Shared ReadOnly Property StrTerminalName() As EntityField
            Get
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrTerminalName)
            End Get
        End Property
            
        ''' <summary>StrVer</summary>
        Public Shared ReadOnly Property StrVer() As EntityField
            Get
                ' This is the last property in the class. Like every getter above, it returns
                ' whatever EntityFieldFactory.Create gives for its index member, with no further
                ' processing.
                Return EntityFieldFactory.Create(CustomerFieldIndex.StrVer)
            End Get
        End Property
                
    End Class
    
End Namespace
