' Extends the vendor debit memo entity with forwarding constructors and four display strings. The
' English and Arabic company names come from the related Vendor, and the English and Arabic
' purpose descriptions come from the related DebitMemoPurpose. Each getter reads its related
' entity on every call and returns String.Empty in place of null or "", so no getter here returns
' null.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class VendorDebitMemoEntity
        Inherits VendorDebitMemoEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' The debit memo id string is the single key passed to the base.
        ''' </summary>
        Public Sub New(ByVal strVendorDebitMemoId As System.String)
            MyBase.New(strVendorDebitMemoId)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strVendorDebitMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strVendorDebitMemoId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strVendorDebitMemoId As System.String, ByVal validator As IValidator)
            MyBase.New(strVendorDebitMemoId, validator)
        End Sub

        ''' <summary>
        ''' Deserialization constructor; the base restores the state from info.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Fields"

        Public ReadOnly Property StrCompanyNameEn() As String
            Get
                ' Null and "" both become String.Empty, and other names pass through unchanged.
                If (String.IsNullOrEmpty(Me.Vendor.StrCompanyNameEn)) Then
                    Return String.Empty
                Else
                    Return Me.Vendor.StrCompanyNameEn
                End If
            End Get
        End Property

        Public ReadOnly Property StrCompanyNameAr() As String
            Get
                ' Arabic company name with the same fallback.
                If (String.IsNullOrEmpty(Me.Vendor.StrCompanyNameAr)) Then
                    Return String.Empty
                Else
                    Return Me.Vendor.StrCompanyNameAr
                End If
            End Get
        End Property

        ''' <summary>
        ''' Contains the English Description
        ''' </summary>
        Public ReadOnly Property StrPurposeDescriptionEn() As String
            Get
                ' Reads the DebitMemoPurpose linked to this memo, with an empty-string fallback.
                If (String.IsNullOrEmpty(Me.DebitMemoPurpose.StrDescriptionEn)) Then
                    Return String.Empty
                Else
                    Return Me.DebitMemoPurpose.StrDescriptionEn
                End If
            End Get
        End Property

        ''' <summary>
        ''' Contains the Arabic Description
        ''' </summary>
        Public ReadOnly Property StrPurposeDescriptionAr() As String
            Get
                ' Arabic purpose description with the same empty-string fallback.
                If (String.IsNullOrEmpty(Me.DebitMemoPurpose.StrDescriptionAr)) Then
                    Return String.Empty
                Else
                    Return Me.DebitMemoPurpose.StrDescriptionAr
                End If
            End Get
        End Property
#End Region

    End Class
End Namespace
