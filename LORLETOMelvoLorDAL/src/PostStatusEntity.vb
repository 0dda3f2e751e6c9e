' Carries the posting and void state of one transaction, together with its number, date, amount
' and bilingual type text, as a serializable property bag over CommonEntityBase. Each property
' passes straight through to one private field, with no validation or derived values. Value-type
' columns are Nullable, so an unset one reads as Nothing.
Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase


'''<summary>Entity class which represents the entity 'PostStatus'.<br/><br/></summary>
<Serializable()> _
Public Class PostStatusEntity
	Inherits CommonEntityBase


#Region "Class Member Declarations"
	''' <summary>
	''' Posted and void are separate Nullable flags: nothing here prevents both from being True, or
	''' changes either one when the other changes.
	''' </summary>
	Private _bLNPosted, _bLNVoid As System.Nullable(Of Boolean)
	Private _decTrxAmount As System.Nullable(Of Decimal)
	Private _dtmDate As System.Nullable(Of Date)
	Private _strEntityType, _strTransactionTypeEn, _strTransactionTypeAr, _strTrxNo As String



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
Public Overridable Property StrTrxNo As String
	Get
		Return Me._strTrxNo
	End Get
	Set (ByVal value As String)
		Me._strTrxNo = value
	End Set
End Property
''' <summary>
''' Unlike the register and allocation entities, this one names its date DtmDate, so code copying
''' between them by property name must map DtmTrxDate to this property by hand.
''' </summary>
Public Overridable Property DtmDate As System.Nullable(Of Date)
	Get
		Return Me._dtmDate
	End Get
	Set (ByVal value As System.Nullable(Of Date))
		Me._dtmDate = value
	End Set
End Property
Public Overridable Property DecTrxAmount As System.Nullable(Of Decimal)
	Get
		Return Me._decTrxAmount
	End Get
	Set (ByVal value As System.Nullable(Of Decimal))
		Me._decTrxAmount = value
	End Set
End Property
Public Overridable Property BlnPosted As System.Nullable(Of Boolean)
	Get
		Return Me._bLNPosted
	End Get
	Set (ByVal value As System.Nullable(Of Boolean))
		Me._bLNPosted = value
	End Set
End Property
Public Overridable Property BlnVoid As System.Nullable(Of Boolean)
	Get
		Return Me._bLNVoid
	End Get
	Set (ByVal value As System.Nullable(Of Boolean))
		Me._bLNVoid = value
	End Set
End Property
Public Overridable Property StrTransactionTypeEn As String
	Get
		Return Me._strTransactionTypeEn
	End Get
	Set (ByVal value As String)
		Me._strTransactionTypeEn = value
	End Set
End Property
Public Overridable Property StrTransactionTypeAr As String
	Get
		Return Me._strTransactionTypeAr
	End Get
	Set (ByVal value As String)
		Me._strTransactionTypeAr = value
	End Set
End Property



	' __LLBLGENPRO_USER_CODE_REGION_START PublicMembers
	' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

End Class
