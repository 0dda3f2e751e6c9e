' Gives cost center queries a named EntityField handle for each column. Each shared read-only
' property forwards one CostCenterFieldIndex member to EntityFieldFactory.Create and returns
' whatever the factory builds. No member keeps state, so the properties are independent of one
' another and can be read in any order, as often as needed.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

    ''' <summary>
    ''' Exposes fourteen properties, each tied to its column only by the CostCenterFieldIndex member
    ''' it passes. Renaming a property without changing that member leaves the column it reaches
    ''' unchanged.
    ''' </summary>
    Public Class CostCenterFields
    
        ''' <summary>CntId</summary>
        Public Shared ReadOnly Property CntId() As EntityField
            Get
                ' Each read runs the factory call anew, because nothing is cached between reads.
                Return EntityFieldFactory.Create(CostCenterFieldIndex.CntId)
            End Get
        End Property
            
        ''' <summary>IntFiscalYear</summary>
        Public Shared ReadOnly Property IntFiscalYear() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterFieldIndex.IntFiscalYear)
            End Get
        End Property
            
        ''' <summary>StrCostCenterId</summary>
        Public Shared ReadOnly Property StrCostCenterId() As EntityField
            Get
                ' This is a separate index lookup from StrParentCostCenterId further down. The
                ' class itself builds no relation between the two columns; any comparison of them
                ' is up to the predicate a caller writes.
                Return EntityFieldFactory.Create(CostCenterFieldIndex.StrCostCenterId)
            End Get
        End Property
            
        ''' <summary>StrDescriptionEn</summary>
        Public Shared ReadOnly Property StrDescriptionEn() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterFieldIndex.StrDescriptionEn)
            End Get
        End Property
            
        ''' <summary>StrDescriptionAr</summary>
        Public Shared ReadOnly Property StrDescriptionAr() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterFieldIndex.StrDescriptionAr)
            End Get
        End Property
            
        ''' <summary>IntIndent</summary>
        Public Shared ReadOnly Property IntIndent() As EntityField
            Get
                ' Only the field handle is returned here. No value range or meaning for this
                ' column is checked or computed in this class.
                Return EntityFieldFactory.Create(CostCenterFieldIndex.IntIndent)
            End Get
        End Property
            
        ''' <summary>StrParentCostCenterId</summary>
        Public Shared ReadOnly Property StrParentCostCenterId() As EntityField
            Get
                ' Like StrCostCenterId, this forwards a plain index member. Nothing here walks or
                ' validates a chain of cost centers.
                Return EntityFieldFactory.Create(CostCenterFieldIndex.StrParentCostCenterId)
            End Get
        End Property
            
        ''' <summary>BlnMain</summary>
        Public Shared ReadOnly Property BlnMain() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterFieldIndex.BlnMain)
            End Get
        End Property
            
        ''' <summary>BlnActive</summary>
        Public Shared ReadOnly Property BlnActive() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterFieldIndex.BlnActive)
            End Get
        End Property
            
        ''' <summary>SintRecVer</summary>
        Public Shared ReadOnly Property SintRecVer() As EntityField
            Get
                ' This property and the four that follow close this class,
                ' CreditMemoPurposeFields, CurrencyFields and CustomerFields, under the same names
                ' and in the same order. Each class passes its own enum, so equal names do not
                ' make the returned fields the same.
                Return EntityFieldFactory.Create(CostCenterFieldIndex.SintRecVer)
            End Get
        End Property
            
        ''' <summary>DtmDateEntered</summary>
        Public Shared ReadOnly Property DtmDateEntered() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterFieldIndex.DtmDateEntered)
            End Get
        End Property
            
        ''' <summary>StrUserName</summary>
        Public Shared ReadOnly Property StrUserName() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterFieldIndex.StrUserName)
            End Get
        End Property
            
        ''' <summary>StrTerminalName</summary>
        Public Shared ReadOnly Property StrTerminalName() As EntityField
            Get
                Return EntityFieldFactory.Create(CostCenterFieldIndex.StrTerminalName)
            End Get
        End Property
            
        ''' <summary>StrVer</summary>
        Public Shared ReadOnly Property StrVer() As EntityField
            Get
                ' This is the last index member exposed here. A column added to
                ' CostCenterFieldIndex stays unreachable through this class until a property is
                ' written for it.
                Return EntityFieldFactory.Create(CostCenterFieldIndex.StrVer)
            End Get
        End Property
                
    End Class
    
End Namespace
