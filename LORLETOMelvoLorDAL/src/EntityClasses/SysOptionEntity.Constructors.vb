' Extends the option entity with constructors only. Each one forwards straight to the base
' constructor with the same arguments.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class SysOptionEntity
        Inherits SysOptionEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' The key id string is handed unchanged to the base as the entity key.
        ''' </summary>
        Public Sub New(ByVal strKeyId As System.String)
            MyBase.New(strKeyId)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strKeyId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strKeyId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strKeyId As System.String, ByVal validator As IValidator)
            MyBase.New(strKeyId, validator)
        End Sub

        ''' <summary>
        ''' Used by deserialization of the Serializable type; all restoring is done in the base.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region


    End Class
End Namespace
