' Extends the vendor entity with forwarding constructors, a display text for the vendor's related
' Account, and a settable UserOfEntity holder. The account text is produced only for a usable
' account. Otherwise a fixed "Account NOT Found!" text is returned, so the getter never yields
' null or "".
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace EntityClasses
    <Serializable()>
    Public Class VendorEntity
        Inherits VendorEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' The vendor id string is the key value handed to the base.
        ''' </summary>
        Public Sub New(ByVal strVendorId As System.String)
            MyBase.New(strVendorId)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strVendorId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strVendorId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strVendorId As System.String, ByVal validator As IValidator)
            MyBase.New(strVendorId, validator)
        End Sub

        ''' <summary>
        ''' Deserialization constructor for the Serializable type, delegated to the base.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region


#Region "Methods"


#End Region

#Region "Fields"
        Public ReadOnly Property StrAccountDescription() As String
            Get
                ' Checks run in order: an empty description comes first, then an account that is
                ' main or inactive. For example, BlnMain False with BlnActive True returns the
                ' description, while BlnMain True or BlnActive False returns "Account NOT Found!"
                ' even when a description exists.
                If (String.IsNullOrEmpty(Me.Account.StrDescriptionEn)) Then
                    Return "Account NOT Found!"
                ElseIf (Me.Account.BlnMain OrElse Not Me.Account.BlnActive) Then
                    Return "Account NOT Found!"
                Else
                    Return Me.Account.StrDescriptionEn
                End If
            End Get
        End Property


        ''' <summary>The user which acts as the 'owner' for the next save action; set through the collection's UserOfCollection.</summary>
        Public Property UserOfEntity() As IUser

#End Region
    End Class
End Namespace
