' Provides an abstract, serializable layer over the LLBLGen Pro EntityBase that adds no members
' and only forwards its two constructors.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public MustInherit Class CommonEntityBase
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class
End Namespace
