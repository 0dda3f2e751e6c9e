' Describes one employee transaction with its allocation state and a purpose, as a serializable
' property bag over CommonEntityBase. Every property is a plain accessor over a single private
' field. No member computes, validates or links values, so the posting, voiding and allocation
' flags and the two amounts can hold any combination. Nullable Boolean, Decimal and Date fields
' let an unset column read as Nothing.
Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase


'''<summary>Entity class which represents the entity 'EmployeeAllocation'.<br/><br/></summary>
<Serializable()> _
Public Class EmployeeAllocationEntity
	Inherits CommonEntityBase


#Region "Class Member Declarations"
	''' <summary>
	''' These are three separate Nullable Boolean flags, each reading Nothing until assigned, so
	''' code testing them must handle the unset state as well as True and False.
	''' </summary>
	Private _bLNAllocated As System.Nullable(Of Boolean)
	Private _bLNPosted As System.Nullable(Of Boolean)
	Private _bLNVoid As System.Nullable(Of Boolean)
	''' <summary>
	''' The allocated amount has no bound against DecTrxAmount here: a transaction amount of 200
	''' with 250 allocated is stored without complaint.
	''' </summary>
	Private _decAmountAllocated As System.Nullable(Of Decimal)
	Private _decTrxAmount As System.Nullable(Of Decimal)
	Private _dtmTrxDate As System.Nullable(Of Date)
	''' <summary>
	''' The nine string fields declared together all start as Nothing.
	''' </summary>
	Private _strEmployeeId, _strEmployeePurposeId, _strEntityType, _strPurposeDescriptionAr, _strPurposeDescriptionEn, _strTransactionTypeEn, _strTransactionTypeAr, _strTrxAllocation, _strTrxNo As String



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
Public Overridable Property StrEmployeeId As String
	Get
		Return Me._strEmployeeId
	End Get
	Set (ByVal value As String)
		Me._strEmployeeId = value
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
''' BlnAllocated is not derived from DecAmountAllocated; each keeps the value last set.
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
''' The purpose descriptions are stored alongside StrEmployeePurposeId but are not looked up from
''' it, so changing the id leaves both descriptions as they were.
''' </summary>
Public Overridable Property StrPurposeDescriptionEn As String
	Get
		Return Me._strPurposeDescriptionEn
	End Get
	Set (ByVal value As String)
		Me._strPurposeDescriptionEn = value
	End Set
End Property
Public Overridable Property StrPurposeDescriptionAr As String
	Get
		Return Me._strPurposeDescriptionAr
	End Get
	Set (ByVal value As String)
		Me._strPurposeDescriptionAr = value
	End Set
End Property
Public Overridable Property StrEmployeePurposeId As String
	Get
		Return Me._strEmployeePurposeId
	End Get
	Set (ByVal value As String)
		Me._strEmployeePurposeId = value
	End Set
End Property
''' <summary>
''' The English and Arabic transaction type texts are independent fields, so one may be set while
''' the other stays Nothing.
''' </summary>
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
