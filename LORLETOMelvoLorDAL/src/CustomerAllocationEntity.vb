' Represents one customer transaction row with its allocation state, as a serializable property
' bag over CommonEntityBase. Every property passes straight through to its own private field: no
' getter computes anything and no setter validates or raises events. Relationships between values,
' such as between DecTrxAmount and DecAmountAllocated, are therefore not enforced here. Nullable
' types let each Boolean, Decimal and Date column report Nothing when no value was supplied.
Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase


'''<summary>Entity class which represents the entity 'CustomerAllocation'.<br/><br/></summary>
<Serializable()> _
Public Class CustomerAllocationEntity
	Inherits CommonEntityBase


#Region "Class Member Declarations"
	''' <summary>
	''' Each of the four flags has its own declaration line, but all behave alike: three-state
	''' Nullable Booleans that read Nothing until set.
	''' </summary>
	Private _bLNAllocated As System.Nullable(Of Boolean)
	Private _bLNPaidFullInCash As System.Nullable(Of Boolean)
	Private _bLNPosted As System.Nullable(Of Boolean)
	Private _bLNVoid As System.Nullable(Of Boolean)
	''' <summary>
	''' The allocated amount is kept apart from the transaction amount, and nothing here caps it at
	''' DecTrxAmount: with DecTrxAmount 100 and DecAmountAllocated 150, both values are stored
	''' unchanged.
	''' </summary>
	Private _decAmountAllocated As System.Nullable(Of Decimal)
	Private _decTrxAmount As System.Nullable(Of Decimal)
	Private _dtmTrxDate As System.Nullable(Of Date)
	Private _strCompanyNameAr, _strCompanyNameEn, _strCustomerId, _strEntityType, _strTransactionTypeEn, _strTransactionTypeAr, _strTrxAllocation, _strTrxNo As String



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
Public Overridable Property StrCustomerId As String
	Get
		Return Me._strCustomerId
	End Get
	Set (ByVal value As String)
		Me._strCustomerId = value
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
Public Overridable Property DecAmountAllocated As System.Nullable(Of Decimal)
	Get
		Return Me._decAmountAllocated
	End Get
	Set (ByVal value As System.Nullable(Of Decimal))
		Me._decAmountAllocated = value
	End Set
End Property
''' <summary>
''' BlnAllocated is not derived from DecAmountAllocated; for example, an allocated amount of 0 with
''' BlnAllocated True is kept as is.
''' </summary>
Public Overridable Property BlnAllocated As System.Nullable(Of Boolean)
	Get
		Return Me._bLNAllocated
	End Get
	Set (ByVal value As System.Nullable(Of Boolean))
		Me._bLNAllocated = value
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
''' <summary>
''' BlnPaidFullInCash is likewise independent of the amounts and of BlnAllocated.
''' </summary>
Public Overridable Property BlnPaidFullInCash As System.Nullable(Of Boolean)
	Get
		Return Me._bLNPaidFullInCash
	End Get
	Set (ByVal value As System.Nullable(Of Boolean))
		Me._bLNPaidFullInCash = value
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
''' <summary>
''' The English and Arabic company names are separate fields, and setting one leaves the other
''' unchanged, so either may be Nothing while the other holds text.
''' </summary>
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



	' __LLBLGENPRO_USER_CODE_REGION_START PublicMembers
	' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

End Class
