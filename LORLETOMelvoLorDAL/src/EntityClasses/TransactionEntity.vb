' Extends the transaction entity with constructors only. Each forwards its arguments to the base,
' and the entity is keyed by an Int32 value.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class TransactionEntity
        Inherits TransactionEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' The integer cntId is the key value handed to the base.
        ''' </summary>
        Public Sub New(ByVal cntId As System.Int32)
            MyBase.New(cntId)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(cntId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal cntId As System.Int32, ByVal validator As IValidator)
            MyBase.New(cntId, validator)
        End Sub

        ''' <summary>
        ''' Restores a serialized transaction; the base reads the state from info.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region


    End Class
End Namespace
