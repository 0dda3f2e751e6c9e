' Extends the service purchase entity with constructors that forward to the base, keyed by one id
' string. It adds the related Vendor's company name in English and Arabic. Both names are read
' from the vendor each time and are returned as String.Empty instead of null or an empty value.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class ServicePurchaseEntity
        Inherits ServicePurchaseEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' Sets only the key through the base. The prefetch-path and validator overloads follow the
        ''' same pattern.
        ''' </summary>
        Public Sub New(ByVal strServicePurchaseId As System.String)
            MyBase.New(strServicePurchaseId)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strServicePurchaseId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strServicePurchaseId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strServicePurchaseId As System.String, ByVal validator As IValidator)
            MyBase.New(strServicePurchaseId, validator)
        End Sub

        ''' <summary>
        ''' Deserialization entry point for the Serializable entity, delegated entirely to the base.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Fields"

        Public ReadOnly Property StrCompanyNameEn() As String
            Get
                ' Null and "" are both folded into String.Empty, so the result is never null. Any
                ' other value is passed through untouched.
                If (String.IsNullOrEmpty(Me.Vendor.StrCompanyNameEn)) Then
                    Return String.Empty
                Else
                    Return Me.Vendor.StrCompanyNameEn
                End If
            End Get
        End Property

        Public ReadOnly Property StrCompanyNameAr() As String
            Get
                ' Arabic counterpart with the identical empty-string fallback.
                If (String.IsNullOrEmpty(Me.Vendor.StrCompanyNameAr)) Then
                    Return String.Empty
                Else
                    Return Me.Vendor.StrCompanyNameAr
                End If
            End Get
        End Property
#End Region

    End Class
End Namespace
