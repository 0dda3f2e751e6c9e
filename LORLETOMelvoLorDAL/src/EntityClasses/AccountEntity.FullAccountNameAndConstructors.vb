' Adds display names that join the account key and its English or Arabic description. Each
' constructor forwards to the base account entity. Both names share one layout, so lists in either
' language start with the same key text.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class AccountEntity
        Inherits AccountEntityBase
#Region "Class Member Declarations"

        Public ReadOnly Property strFullAccountNameEn() As String
            Get
                ' The key comes first, then a spaced hyphen. For example, key "1010" with
                ' description "Cash" gives "1010 - Cash". A Nothing description gives "1010 - ",
                ' because String.Format writes Nothing as empty text.
                Return String.Format("{0} - {1}", StrAccountId, StrDescriptionEn)
            End Get
        End Property

        Public ReadOnly Property strFullAccountNameAr() As String
            Get
                Return String.Format("{0} - {1}", StrAccountId, StrDescriptionAr)
            End Get
        End Property
#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal strAccountId As String)
            MyBase.New(strAccountId)
        End Sub

        Public Sub New(ByVal strAccountId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strAccountId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strAccountId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strAccountId, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
