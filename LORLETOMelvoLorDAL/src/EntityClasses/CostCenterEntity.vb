' Adds display names that join the cost center key and its English or Arabic description. Each
' constructor forwards to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class CostCenterEntity
        Inherits CostCenterEntityBase
#Region "Class Member Declarations"

        Public ReadOnly Property strFullCostCenterNameEn() As String
            Get
                ' Uses the same "{0} - {1}" layout as the account names. For example, key "CC01"
                ' with description "Admin" gives "CC01 - Admin".
                Return String.Format("{0} - {1}", StrCostCenterId, StrDescriptionEn)
            End Get
        End Property

        Public ReadOnly Property strFullCostCenterNameAr() As String
            Get
                ' Builds the Arabic name with the same key prefix, so names in both languages
                ' start with the same key text.
                Return String.Format("{0} - {1}", StrCostCenterId, StrDescriptionAr)
            End Get
        End Property
#End Region

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal strCostCenterId As String)
            MyBase.New(strCostCenterId)
        End Sub

        Public Sub New(ByVal strCostCenterId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strCostCenterId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strCostCenterId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strCostCenterId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
