' Holds only the customer asset sale header's constructors. Each forwards to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class CustomerAssetSaleEntity
        Inherits CustomerAssetSaleEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' This string id, paired with a line number, also keys the CustomerAssetSaleDetailEntity
        ''' lines.
        ''' </summary>
        Public Sub New(ByVal strCustomerAssetSaleId As String)
            MyBase.New(strCustomerAssetSaleId)
        End Sub

        Public Sub New(ByVal strCustomerAssetSaleId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strCustomerAssetSaleId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strCustomerAssetSaleId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strCustomerAssetSaleId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
