Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Pos'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PosEntity
		Inherits PosEntityBase
#Region "Class Member Declarations"
		#End Region

    ''' <summary>
    ''' English company name of the customer. A null or empty name becomes String.Empty, so callers
    ''' never receive Nothing.
    ''' </summary>
    Public ReadOnly Property CustomerNameEn() As String
      Get
        If String.IsNullOrEmpty(Me.Customer.StrCompanyNameEn) Then
          Return String.Empty
        Else
          Return Me.Customer.StrCompanyNameEn
        End If
      End Get
    End Property

    ''' <summary>
    ''' Arabic counterpart of CustomerNameEn, with the same null-to-empty rule.
    ''' </summary>
    Public ReadOnly Property CustomerNameAr() As String
      Get
        If String.IsNullOrEmpty(Me.Customer.StrCompanyNameAr) Then
          Return String.Empty
        Else
          Return Me.Customer.StrCompanyNameAr
        End If
      End Get
    End Property

		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPosid">PK Value for Pos which data should be fetched into this Pos object</param>
		Public Sub New(ByVal strPosid As System.String)
			' The line and payment detail entities key on an id of this same name.
			MyBase.New(strPosid)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPosid">PK Value for Pos which data should be fetched into this Pos object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strPosid As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			MyBase.New(strPosid, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPosid">PK Value for Pos which data should be fetched into this Pos object</param>
		''' <param name="validator">The custom validator object for this PosEntity</param>
		Public Sub New(ByVal strPosid As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strPosid, validator)
		End Sub

		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The serialization runtime finds this constructor by its signature, so keep the
			' signature unchanged.
			MyBase.New(info, context)


		End Sub


	End Class
End Namespace
