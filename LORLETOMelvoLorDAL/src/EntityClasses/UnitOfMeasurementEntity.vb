' Extends the unit-of-measurement entity with constructors only. Every argument is forwarded
' unchanged to the corresponding base constructor.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class UnitOfMeasurementEntity
        Inherits UnitOfMeasurementEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' The unit-of-measurement string itself is the key value passed to the base.
        ''' </summary>
        Public Sub New(ByVal strUnitOfMeasurement As System.String)
            MyBase.New(strUnitOfMeasurement)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strUnitOfMeasurement As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strUnitOfMeasurement, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strUnitOfMeasurement As System.String, ByVal validator As IValidator)
            MyBase.New(strUnitOfMeasurement, validator)
        End Sub

        ''' <summary>
        ''' Lets the Serializable entity be rebuilt during deserialization, with the base reading
        ''' info.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region


    End Class
End Namespace
