' Carries one cost-center statement line as a serializable set of independent properties over
' CommonEntityBase. Each getter returns its private field and each setter overwrites it, with no
' checks or side effects. Amounts, dates, integers and flags are Nullable, so a column left unset
' reads as Nothing instead of a default value. Because the class is Serializable, its private
' field names are part of the binary-serialized shape, so renaming a field affects stored or
' transmitted instances.
Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase


'''<summary>Entity class which represents the entity 'CostCenterStatement'.<br/><br/></summary>
<Serializable()> _
Public Class CostCenterStatementEntity
	Inherits CommonEntityBase


#Region "Class Member Declarations"
	Private _bLNPosted, _bLNVoid As System.Nullable(Of Boolean)
	Private _decAmount As System.Nullable(Of Decimal)
	Private _dtmDate As System.Nullable(Of Date)
	''' <summary>
	''' The class gives IntAmountType no meaning or range, so any Integer or Nothing is accepted.
	''' </summary>
	Private _intAmountType, _intTransactionLineNo As System.Nullable(Of Integer)
	''' <summary>
	''' The eight string fields declared on this line each start as Nothing.
	''' </summary>
	Private _strAccountId, _strCostCenterId, _strDescriptionAr, _strDescriptionEn, _strEntityType, _strTransactionId, _strTransactionTypeEn, _strTransactionTypeAr As String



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
Public Overridable Property DtmDate As System.Nullable(Of Date)
	Get
		Return Me._dtmDate
	End Get
	Set (ByVal value As System.Nullable(Of Date))
		Me._dtmDate = value
	End Set
End Property
Public Overridable Property StrTransactionId As String
	Get
		Return Me._strTransactionId
	End Get
	Set (ByVal value As String)
		Me._strTransactionId = value
	End Set
End Property
''' <summary>
''' No check ties the line number to StrTransactionId or requires it to be positive, so negative or
''' duplicate values are stored as given.
''' </summary>
Public Overridable Property IntTransactionLineNo As System.Nullable(Of Integer)
	Get
		Return Me._intTransactionLineNo
	End Get
	Set (ByVal value As System.Nullable(Of Integer))
		Me._intTransactionLineNo = value
	End Set
End Property
Public Overridable Property StrCostCenterId As String
	Get
		Return Me._strCostCenterId
	End Get
	Set (ByVal value As String)
		Me._strCostCenterId = value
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
Public Overridable Property StrDescriptionEn As String
	Get
		Return Me._strDescriptionEn
	End Get
	Set (ByVal value As String)
		Me._strDescriptionEn = value
	End Set
End Property
Public Overridable Property StrDescriptionAr As String
	Get
		Return Me._strDescriptionAr
	End Get
	Set (ByVal value As String)
		Me._strDescriptionAr = value
	End Set
End Property
''' <summary>
''' DecAmount is stored as given, with no sign change or rounding; Decimal keeps its scale, so 10.50
''' stays 10.50.
''' </summary>
Public Overridable Property DecAmount As System.Nullable(Of Decimal)
	Get
		Return Me._decAmount
	End Get
	Set (ByVal value As System.Nullable(Of Decimal))
		Me._decAmount = value
	End Set
End Property
Public Overridable Property IntAmountType As System.Nullable(Of Integer)
	Get
		Return Me._intAmountType
	End Get
	Set (ByVal value As System.Nullable(Of Integer))
		Me._intAmountType = value
	End Set
End Property
''' <summary>
''' BlnVoid and BlnPosted are set independently, and this class does not stop a line from being both
''' voided and posted.
''' </summary>
Public Overridable Property BlnVoid As System.Nullable(Of Boolean)
	Get
		Return Me._bLNVoid
	End Get
	Set (ByVal value As System.Nullable(Of Boolean))
		Me._bLNVoid = value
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
