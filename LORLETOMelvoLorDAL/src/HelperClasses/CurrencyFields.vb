' Gives currency queries a named EntityField handle for each currency column. Every shared
' read-only property forwards one CurrencyFieldIndex member to EntityFieldFactory.Create and
' returns what comes back. The class stores nothing between calls, so the properties can be read
' in any order, and reading one never affects another.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

    ''' <summary>
    ''' Exposes eighteen properties. Each getter has the same one-line shape and differs only in the
    ''' CurrencyFieldIndex member it passes, which is what selects the column.
    ''' </summary>
    Public Class CurrencyFields
    
        ''' <summary>CntId</summary>
        Public Shared ReadOnly Property CntId() As EntityField
            Get
                ' The factory runs on every read because no result is kept in the class.
                Return EntityFieldFactory.Create(CurrencyFieldIndex.CntId)
            End Get
        End Property
            
        ''' <summary>StrCurrencyId</summary>
        Public Shared ReadOnly Property StrCurrencyId() As EntityField
            Get
                Return EntityFieldFactory.Create(CurrencyFieldIndex.StrCurrencyId)
            End Get
        End Property
            
        ''' <summary>StrDescriptionEn</summary>
        Public Shared ReadOnly Property StrDescriptionEn() As EntityField
            Get
                Return EntityFieldFactory.Create(CurrencyFieldIndex.StrDescriptionEn)
            End Get
        End Property
            
        ''' <summary>StrDescriptionAr</summary>
        Public Shared ReadOnly Property StrDescriptionAr() As EntityField
            Get
                Return EntityFieldFactory.Create(CurrencyFieldIndex.StrDescriptionAr)
            End Get
        End Property
            
        ''' <summary>DblExchangeRate</summary>
        Public Shared ReadOnly Property DblExchangeRate() As EntityField
            Get
                ' This property and DblBuy and DblSell below are three separate index lookups. No
                ' conversion, rounding or relation between them is computed here.
                Return EntityFieldFactory.Create(CurrencyFieldIndex.DblExchangeRate)
            End Get
        End Property
            
        ''' <summary>DblBuy</summary>
        Public Shared ReadOnly Property DblBuy() As EntityField
            Get
                Return EntityFieldFactory.Create(CurrencyFieldIndex.DblBuy)
            End Get
        End Property
            
        ''' <summary>DblSell</summary>
        Public Shared ReadOnly Property DblSell() As EntityField
            Get
                Return EntityFieldFactory.Create(CurrencyFieldIndex.DblSell)
            End Get
        End Property
            
        ''' <summary>DtmDate</summary>
        Public Shared ReadOnly Property DtmDate() As EntityField
            Get
                ' This is distinct from DtmDateEntered further down: each passes its own
                ' CurrencyFieldIndex member, so they name different columns.
                Return EntityFieldFactory.Create(CurrencyFieldIndex.DtmDate)
            End Get
        End Property
            
        ''' <summary>StrSymbol</summary>
        Public Shared ReadOnly Property StrSymbol() As EntityField
            Get
                Return EntityFieldFactory.Create(CurrencyFieldIndex.StrSymbol)
            End Get
        End Property
            
        ''' <summary>IntDecimalDigits</summary>
        Public Shared ReadOnly Property IntDecimalDigits() As EntityField
            Get
                ' Only the field handle is returned. Nothing in this class applies this column's
                ' value to format or round amounts.
                Return EntityFieldFactory.Create(CurrencyFieldIndex.IntDecimalDigits)
            End Get
        End Property
            
        ''' <summary>StrMemo</summary>
        Public Shared ReadOnly Property StrMemo() As EntityField
            Get
                Return EntityFieldFactory.Create(CurrencyFieldIndex.StrMemo)
            End Get
        End Property
            
        ''' <summary>BlnLocalCurrency</summary>
        Public Shared ReadOnly Property BlnLocalCurrency() As EntityField
            Get
                ' This is a field handle only. The class does not check how many rows carry any
                ' particular value in this column.
                Return EntityFieldFactory.Create(CurrencyFieldIndex.BlnLocalCurrency)
            End Get
        End Property
            
        ''' <summary>IntSort</summary>
        Public Shared ReadOnly Property IntSort() As EntityField
            Get
                ' Any ordering by this column comes from a sort clause the caller builds with the
                ' returned field. This property applies no sorting itself.
                Return EntityFieldFactory.Create(CurrencyFieldIndex.IntSort)
            End Get
        End Property
            
        ''' <summary>SintRecVer</summary>
        Public Shared ReadOnly Property SintRecVer() As EntityField
            Get
                ' This begins the five trailing properties that CostCenterFields,
                ' CreditMemoPurposeFields and CustomerFields repeat by name. Here they come from
                ' CurrencyFieldIndex.
                Return EntityFieldFactory.Create(CurrencyFieldIndex.SintRecVer)
            End Get
        End Property
            
        ''' <summary>DtmDateEntered</summary>
        Public Shared ReadOnly Property DtmDateEntered() As EntityField
            Get
                Return EntityFieldFactory.Create(CurrencyFieldIndex.DtmDateEntered)
            End Get
        End Property
            
        ''' <summary>StrUserName</summary>
        Public Shared ReadOnly Property StrUserName() As EntityField
            Get
                Return EntityFieldFactory.Create(CurrencyFieldIndex.StrUserName)
            End Get
        End Property
            
        ''' <summary>StrTerminalName</summary>
        Public Shared ReadOnly Property StrTerminalName() As EntityField
            Get
                Return EntityFieldFactory.Create(CurrencyFieldIndex.StrTerminalName)
            End Get
        End Property
            
        ''' <summary>StrVer</summary>
        Public Shared ReadOnly Property StrVer() As EntityField
            Get
                ' This is the last forward in the class. A new currency column needs its own
                ' property here before callers can reach it by name.
                Return EntityFieldFactory.Create(CurrencyFieldIndex.StrVer)
            End Get
        End Property
                
    End Class
    
End Namespace
