' Holds one cash-account register row as a serializable property bag built on CommonEntityBase.
' Every public property reads and writes exactly one private field, with no validation, conversion
' or change notification in between. Value-type columns are Nullable, so a missing value stays
' Nothing instead of collapsing to False, zero or a minimum date.
Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase


'''<summary>Entity class which represents the entity 'CashAccountRegister'.<br/><br/></summary>
<Serializable()> _
Public Class CashAccountRegisterEntity
	Inherits CommonEntityBase


#Region "Class Member Declarations"
	''' <summary>
	''' Both flags are three-state: Nothing means the value was never set, so callers must test
	''' HasValue before reading Value.
	''' </summary>
	Private _bLNPosted, _bLNVoid As System.Nullable(Of Boolean)
	Private _decTrxAmount As System.Nullable(Of Decimal)
	Private _dtmTrxDate As System.Nullable(Of Date)
	''' <summary>
	''' String columns start as Nothing, not as an empty string, until a setter runs.
	''' </summary>
	Private _strCashAccountId, _strEntityType, _strTransactionTypeEn, _strTransactionTypeAr, _strTrxAllocation, _strTrxNo As String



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
Public Overridable Property DtmTrxDate As System.Nullable(Of Date)
	Get
		Return Me._dtmTrxDate
	End Get
	Set (ByVal value As System.Nullable(Of Date))
		Me._dtmTrxDate = value
	End Set
End Property
''' <summary>
''' StrTrxNo accepts any string, including Nothing or a number another row already has; no
''' uniqueness is checked here.
''' </summary>
Public Overridable Property StrTrxNo As String
	Get
		Return Me._strTrxNo
	End Get
	Set (ByVal value As String)
		Me._strTrxNo = value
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
''' <summary>
''' Setting BlnPosted does not touch BlnVoid, so no rule tying the two flags together is kept by
''' this class.
''' </summary>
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
Public Overridable Property StrTrxAllocation As String
	Get
		Return Me._strTrxAllocation
	End Get
	Set (ByVal value As String)
		Me._strTrxAllocation = value
	End Set
End Property
Public Overridable Property StrCashAccountId As String
	Get
		Return Me._strCashAccountId
	End Get
	Set (ByVal value As String)
		Me._strCashAccountId = value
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
