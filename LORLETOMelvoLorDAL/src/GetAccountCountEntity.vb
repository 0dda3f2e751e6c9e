' Pairs an account id with a usage count as a serializable two-property object over
' CommonEntityBase, each property reading and writing its own field.
Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase


'''<summary>Entity class which represents the entity 'GetAccountCount'.<br/><br/></summary>
<Serializable()> _
Public Class GetAccountCountEntity
	Inherits CommonEntityBase


#Region "Class Member Declarations"
	Private _strAccountId As String
	''' <summary>
	''' TotalUses is a Nullable Integer, so a missing count reads as Nothing rather than 0, and no
	''' range check stops negative values.
	''' </summary>
	Private _totalUses As System.Nullable(Of Integer)



#End Region

#Region "Public Properties"
			Public Overridable Property TotalUses As System.Nullable(Of Integer)
	Get
		Return Me._totalUses
	End Get
	Set (ByVal value As System.Nullable(Of Integer))
		Me._totalUses = value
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



	' __LLBLGENPRO_USER_CODE_REGION_START PublicMembers
	' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

End Class
