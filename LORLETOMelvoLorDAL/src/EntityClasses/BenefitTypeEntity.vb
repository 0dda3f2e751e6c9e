' Holds only the benefit type entity's constructors. Each passes its arguments through unchanged.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class BenefitTypeEntity
        Inherits BenefitTypeEntityBase
#Region "Class Member Declarations"

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Keyed by an Integer, and the prefetch and validator overloads build on this same key.
        ''' </summary>
        Public Sub New(ByVal intBenefitTypeId As Integer)
            MyBase.New(intBenefitTypeId)
        End Sub

        Public Sub New(ByVal intBenefitTypeId As Integer, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(intBenefitTypeId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal intBenefitTypeId As Integer, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(intBenefitTypeId, validator)
        End Sub

        ''' <summary>
        ''' Lets the Serializable entity be rebuilt from SerializationInfo.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
