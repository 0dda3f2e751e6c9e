' Extends the warehouse entity with forwarding constructors and three descriptions for its related
' accounts: sales income, inventory assets and cost of sales. Each getter reads its own related
' account and applies the same check: an empty description, a main account, or an inactive account
' all yield "Account NOT Found!", and otherwise the English description is returned.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class WarehouseEntity
        Inherits WarehouseEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' The warehouse id string is the single key value passed to the base.
        ''' </summary>
        Public Sub New(ByVal strWarehouseId As System.String)
            MyBase.New(strWarehouseId)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strWarehouseId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strWarehouseId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strWarehouseId As System.String, ByVal validator As IValidator)
            MyBase.New(strWarehouseId, validator)
        End Sub

        ''' <summary>
        ''' Rebuilds the Serializable warehouse from info through the base.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Fields"

        Public ReadOnly Property StrSalesIncomeAccountDescription() As String
            Get
                ' The empty-description test runs first, then the main-or-inactive test. For
                ' example, an active non-main account named "Sales" returns "Sales", while the
                ' same account with BlnActive False returns the sentinel.
                If (String.IsNullOrEmpty(Me.AccountSalesIncome.StrDescriptionEn)) Then
                    Return "Account NOT Found!"
                ElseIf (Me.AccountSalesIncome.BlnMain OrElse Not Me.AccountSalesIncome.BlnActive) Then
                    Return "Account NOT Found!"
                Else
                    Return Me.AccountSalesIncome.StrDescriptionEn
                End If
            End Get
        End Property

        Public ReadOnly Property StrInventoryAssetsAccountDescription() As String

            Get
                ' Same rule applied to the inventory assets account, which is a separate related
                ' entity.
                If (String.IsNullOrEmpty(Me.AccountInventoryAssets.StrDescriptionEn)) Then
                    Return "Account NOT Found!"
                ElseIf (Me.AccountInventoryAssets.BlnMain OrElse Not Me.AccountInventoryAssets.BlnActive) Then
                    Return "Account NOT Found!"
                Else
                    Return Me.AccountInventoryAssets.StrDescriptionEn
                End If
            End Get
        End Property
        Public ReadOnly Property StrCostOfSalesAccountDescription() As String
            Get
                ' Same rule for the cost of sales account. Only the English description is ever
                ' returned, and there is no Arabic variant here.
                If (String.IsNullOrEmpty(Me.AccountCostOfSales.StrDescriptionEn)) Then
                    Return "Account NOT Found!"
                ElseIf (Me.AccountCostOfSales.BlnMain OrElse Not Me.AccountCostOfSales.BlnActive) Then
                    Return "Account NOT Found!"
                Else
                    Return Me.AccountCostOfSales.StrDescriptionEn
                End If
            End Get
        End Property

#End Region

    End Class
End Namespace
