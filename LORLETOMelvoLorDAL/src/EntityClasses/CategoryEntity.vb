' Holds only the category entity's constructors. Each passes its arguments through to the base
' entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class CategoryEntity
        Inherits CategoryEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The key is the category string itself, strCategory, rather than a separate id.
        ''' </summary>
        Public Sub New(ByVal strCategory As String)
            MyBase.New(strCategory)
        End Sub

        Public Sub New(ByVal strCategory As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strCategory, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strCategory As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strCategory, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
