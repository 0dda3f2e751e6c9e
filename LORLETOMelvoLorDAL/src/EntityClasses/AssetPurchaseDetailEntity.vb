' Extends an asset purchase line with two exchange values held only in this object, plus line
' totals in foreign and local currency. It also adds asset descriptions that fall back to a
' placeholder. The totals read the base entity's cost and quantity at call time, so they follow
' edits without being stored. Constructors take the purchase id and line number together as the
' key.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AssetPurchaseDetailEntity
        Inherits AssetPurchaseDetailEntityBase
#Region "Class Member Declarations"
        ''' <summary>
        ''' Kept in a private field outside the base entity's fields, so it starts at 0 and holds
        ''' only what callers assign.
        ''' </summary>
        Private m_DecExchangeFactor As Double
        Private m_DecKDCostExRate As Double
#End Region

#Region "Class Property Declarations"

        Public Property DecExchangeFactor() As Double
            Get
                Return m_DecExchangeFactor
            End Get
            Set(ByVal value As Double)
                m_DecExchangeFactor = value
            End Set
        End Property

        Public Property DecKDCostExRate() As Double
            Get
                Return m_DecKDCostExRate
            End Get
            Set(ByVal value As Double)
                m_DecKDCostExRate = value
            End Set
        End Property

        ''' <summary>
        ''' Multiplies the foreign-currency unit cost by the quantity as a Double. For example, a
        ''' cost of 12.5 and a quantity of 4 give 50.
        ''' </summary>
        Public ReadOnly Property DecLineTotalForeignCurrency() As Double
            Get
                Return DecForeignCurrencyCost * DecQty
            End Get
        End Property

        ''' <summary>
        ''' Same product, using the local cost: a cost of 3.75 and a quantity of 4 give 15. Neither
        ''' exchange value above enters this sum.
        ''' </summary>
        Public ReadOnly Property DecLineTotalLocalCurrency() As Double
            Get
                Return DecCost * DecQty
            End Get
        End Property

#End Region

#Region "Class Property Declarations"

        Public ReadOnly Property StrDescriptionEn() As String
            Get
                ' An empty or Nothing description on the related asset shows as "Asset NOT
                ' Found!", so a missing asset and a blank description look the same.
                If String.IsNullOrEmpty(Me.Asset.StrDescriptionEn) Then
                    Return "Asset NOT Found!"
                End If
                Return Me.Asset.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrDescriptionAr() As String
            Get
                If String.IsNullOrEmpty(Me.Asset.StrDescriptionAr) Then
                    Return "Asset NOT Found!"
                End If
                Return Me.Asset.StrDescriptionAr
            End Get
        End Property

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal strAssetPurchaseId As String, ByVal intLineNo As Integer)
            MyBase.New(strAssetPurchaseId, intLineNo)
        End Sub

        Public Sub New(ByVal strAssetPurchaseId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strAssetPurchaseId, intLineNo, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strAssetPurchaseId As String, ByVal intLineNo As Integer, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strAssetPurchaseId, intLineNo, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
