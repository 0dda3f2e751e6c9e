' Extends the request-for-proposal header entity with constructors that forward to the base, keyed
' by one id string. It also exposes the related Vendor's company name in English and Arabic. Each
' name is read from the vendor on every access and becomes String.Empty when it is null or "".
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class RequestForProposalEntity
        Inherits RequestForProposalEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' Passes only the key. The overloads below add a prefetch path or a validator to the same
        ''' base call.
        ''' </summary>
        Public Sub New(ByVal strRfpId As System.String)
            MyBase.New(strRfpId)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strRfpId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strRfpId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strRfpId As System.String, ByVal validator As IValidator)
            MyBase.New(strRfpId, validator)
        End Sub

        ''' <summary>
        ''' Used when the Serializable entity is deserialized; the base rebuilds the fields from
        ''' info.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Fields"

        Public ReadOnly Property StrCompanyNameEn() As String
            Get
                ' The fallback is String.Empty rather than a message text, so callers can bind or
                ' concatenate the result without a null check. A non-empty name is returned
                ' exactly as stored.
                If (String.IsNullOrEmpty(Me.Vendor.StrCompanyNameEn)) Then
                    Return String.Empty
                Else
                    Return Me.Vendor.StrCompanyNameEn
                End If
            End Get
        End Property

        Public ReadOnly Property StrCompanyNameAr() As String
            Get
                ' Same rule as the English name, applied to the Arabic field of the same Vendor.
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
