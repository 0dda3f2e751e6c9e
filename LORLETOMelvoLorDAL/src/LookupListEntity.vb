' Holds one lookup row as a serializable set of String properties over CommonEntityBase: an entity
' id and type, bilingual company names, and an account with bilingual descriptions. Each property
' only reads or writes its own private field. Because the class is Serializable, renaming a
' private field changes the shape of binary-serialized copies.
Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase


'''<summary>Entity class which represents the entity 'LookupList'.<br/><br/></summary>
<Serializable()> _
Public Class LookupListEntity
	Inherits CommonEntityBase


#Region "Class Member Declarations"
	''' <summary>
	''' All seven fields are Strings and start as Nothing, so unset values are null rather than
	''' empty.
	''' </summary>
	Private _strAccountDescriptionArabic, _strAccountDescriptionEn, _strAccountId, _strCompanyNameAr, _strCompanyNameEn, _strEntityId, _strEntityType As String



#End Region

#Region "Public Properties"
			Public Overridable Property StrEntityType As String
	Get
		Return Me._strEntityType
	End Get
	Set (ByVal value As String)
		Me._strEntityType = value
	End Set
End Property
Public Overridable Property StrEntityId As String
	Get
		Return Me._strEntityId
	End Get
	Set (ByVal value As String)
		Me._strEntityId = value
	End Set
End Property
Public Overridable Property StrCompanyNameEn As String
	Get
		Return Me._strCompanyNameEn
	End Get
	Set (ByVal value As String)
		Me._strCompanyNameEn = value
	End Set
End Property
Public Overridable Property StrCompanyNameAr As String
	Get
		Return Me._strCompanyNameAr
	End Get
	Set (ByVal value As String)
		Me._strCompanyNameAr = value
	End Set
End Property
Public Overridable Property StrAccountId As String
	Get
		Return Me._strAccountId
	End Get
	Set (ByVal value As String)
		Me._strAccountId = value
	End Set
End Property
Public Overridable Property AccountDescriptionEn As String
	Get
		Return Me._strAccountDescriptionEn
	End Get
	Set (ByVal value As String)
		Me._strAccountDescriptionEn = value
	End Set
End Property
''' <summary>
''' AccountDescriptionAr is backed by _strAccountDescriptionArabic, whose name does not follow the
''' property's naming pattern; search for that field name when tracing where the Arabic description
''' is stored.
''' </summary>
Public Overridable Property AccountDescriptionAr As String
	Get
		Return Me._strAccountDescriptionArabic
	End Get
	Set (ByVal value As String)
		Me._strAccountDescriptionArabic = value
	End Set
End Property



	' __LLBLGENPRO_USER_CODE_REGION_START PublicMembers
	' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

End Class
