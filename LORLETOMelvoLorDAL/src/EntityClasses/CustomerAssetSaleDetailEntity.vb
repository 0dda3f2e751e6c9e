' Adds a computed line total and asset descriptions with a placeholder to a customer asset sale
' line. Constructors are keyed by sale id plus line number and forward to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class CustomerAssetSaleDetailEntity
        Inherits CustomerAssetSaleDetailEntityBase
#Region "Class Member Declarations"

#End Region

#Region "Class Property Declarations"

        Public ReadOnly Property DecLineTotal As Double
            Get
                ' Subtracts the discount from each unit's price before multiplying, so the
                ' discount applies per unit. For example, price 100, discount 10 and quantity 3
                ' give (100 - 10) * 3 = 270, not 290. The total is computed on every read and
                ' never stored.
                Return (Me.DecSalesPrice - Me.DecDiscount) * Me.DecQty
            End Get
        End Property

        Public ReadOnly Property StrDescriptionEn() As String
            Get
                ' A Nothing or empty asset description yields "Asset NOT Found!", as on the
                ' purchase and waste lines.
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

        Public Sub New(ByVal strCustomerAssetSaleId As String, ByVal intLineNo As Integer)
            MyBase.New(strCustomerAssetSaleId, intLineNo)
        End Sub

        Public Sub New(ByVal strCustomerAssetSaleId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strCustomerAssetSaleId, intLineNo, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strCustomerAssetSaleId As String, ByVal intLineNo As Integer, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strCustomerAssetSaleId, intLineNo, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
