' Extends the counter entity with constructors only. Each forwards its arguments unchanged to the
' base, which holds all fields and behaviour.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class SysCounterEntity
        Inherits SysCounterEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' The counter name string is the key value handed to the base.
        ''' </summary>
        Public Sub New(ByVal strCounter As System.String)
            MyBase.New(strCounter)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strCounter As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strCounter, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strCounter As System.String, ByVal validator As IValidator)
            MyBase.New(strCounter, validator)
        End Sub

        ''' <summary>
        ''' Deserialization constructor that the Serializable attribute needs, delegated to the
        ''' base.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region


    End Class
End Namespace
