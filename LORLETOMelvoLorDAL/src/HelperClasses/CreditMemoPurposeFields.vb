' Gives credit memo purpose queries a named EntityField handle for each of its columns. Each
' shared read-only property hands one CreditMemoPurposeFieldIndex member to
' EntityFieldFactory.Create and returns the result unchanged. The class keeps no fields of its
' own, so no call depends on any earlier one.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

    ''' <summary>
    ''' Exposes twelve properties. Which column each one reaches is decided solely by the
    ''' CreditMemoPurposeFieldIndex member written in its getter.
    ''' </summary>
    Public Class CreditMemoPurposeFields
    
        ''' <summary>CntId</summary>
        Public Shared ReadOnly Property CntId() As EntityField
            Get
                ' Each read calls the factory again, since there is no backing field to hold a
                ' previous result.
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.CntId)
            End Get
        End Property
            
        ''' <summary>IntFiscalYear</summary>
        Public Shared ReadOnly Property IntFiscalYear() As EntityField
            Get
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.IntFiscalYear)
            End Get
        End Property
            
        ''' <summary>StrCreditMemoPurposeId</summary>
        Public Shared ReadOnly Property StrCreditMemoPurposeId() As EntityField
            Get
                ' This is a plain forward of one index member. Nothing in this class enforces
                ' uniqueness or any format for the column it names.
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.StrCreditMemoPurposeId)
            End Get
        End Property
            
        ''' <summary>StrCreditMemoFor</summary>
        Public Shared ReadOnly Property StrCreditMemoFor() As EntityField
            Get
                ' This returns a field handle only. No set of allowed values for this column is
                ' defined or checked here.
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.StrCreditMemoFor)
            End Get
        End Property
            
        ''' <summary>StrDescriptionEn</summary>
        Public Shared ReadOnly Property StrDescriptionEn() As EntityField
            Get
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.StrDescriptionEn)
            End Get
        End Property
            
        ''' <summary>StrDescriptionAr</summary>
        Public Shared ReadOnly Property StrDescriptionAr() As EntityField
            Get
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.StrDescriptionAr)
            End Get
        End Property
            
        ''' <summary>StrAccountId</summary>
        Public Shared ReadOnly Property StrAccountId() As EntityField
            Get
                ' The same property name exists in CostCenterAllocationFields and CustomerFields.
                ' This one passes CreditMemoPurposeFieldIndex, so it reaches the factory through a
                ' different enum type than those do.
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.StrAccountId)
            End Get
        End Property
            
        ''' <summary>SintRecVer</summary>
        Public Shared ReadOnly Property SintRecVer() As EntityField
            Get
                ' This begins the five trailing properties that CostCenterFields, CurrencyFields
                ' and CustomerFields also end with, under the same names. Each is drawn from this
                ' class's own enum.
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.SintRecVer)
            End Get
        End Property
            
        ''' <summary>DtmDateEntered</summary>
        Public Shared ReadOnly Property DtmDateEntered() As EntityField
            Get
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.DtmDateEntered)
            End Get
        End Property
            
        ''' <summary>StrUserName</summary>
        Public Shared ReadOnly Property StrUserName() As EntityField
            Get
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.StrUserName)
            End Get
        End Property
            
        ''' <summary>StrTerminalName</summary>
        Public Shared ReadOnly Property StrTerminalName() As EntityField
            Get
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.StrTerminalName)
            End Get
        End Property
            
        ''' <summary>StrVer</summary>
        Public Shared ReadOnly Property StrVer() As EntityField
            Get
                ' This is the last property here. The getter only forwards the index; any check on
                ' the column's value belongs to code that uses the returned field.
                Return EntityFieldFactory.Create(CreditMemoPurposeFieldIndex.StrVer)
            End Get
        End Property
                
    End Class
    
End Namespace
