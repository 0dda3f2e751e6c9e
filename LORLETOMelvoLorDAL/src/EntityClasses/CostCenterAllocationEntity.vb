' Adds guarded English descriptions for an allocation's cost center and account. Constructors are
' keyed by an Integer cntId and forward to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class CostCenterAllocationEntity
        Inherits CostCenterAllocationEntityBase
#Region "Class Member Declarations"
        Public ReadOnly Property StrCostCenterDescription() As String
            Get
                ' Treats the cost center as missing when its English description is empty, BlnMain
                ' is set, or BlnActive is cleared. Each of these cases returns "Cost Center NOT
                ' Found!".
                If String.IsNullOrEmpty(Me.CostCenter.StrDescriptionEn) Then
                    Return "Cost Center NOT Found!"
                End If
                If Me.CostCenter.BlnMain OrElse Not Me.CostCenter.BlnActive Then
                    Return "Cost Center NOT Found!"
                End If
                Return Me.CostCenter.StrDescriptionEn
            End Get
        End Property
        Public ReadOnly Property StrAccountDescription() As String
            Get
                ' Applies the same three checks to the related account and returns "Account NOT
                ' Found!". A failing cost center and a failing account are therefore reported
                ' separately, each through its own property.
                If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then
                    Return "Account NOT Found!"
                End If
                If Me.Account.BlnMain OrElse Not Me.Account.BlnActive Then
                    Return "Account NOT Found!"
                End If
                Return Me.Account.StrDescriptionEn
            End Get
        End Property
#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal cntId As Integer)
            MyBase.New(cntId)
        End Sub

        Public Sub New(ByVal cntId As Integer, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(cntId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal cntId As Integer, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(cntId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
