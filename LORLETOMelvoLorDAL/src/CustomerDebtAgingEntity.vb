' Holds one customer's outstanding balance split into aging buckets plus a total, as a
' serializable property bag over CommonEntityBase. Each property reads and writes its own private
' field with no arithmetic. The buckets and the total therefore agree only if whoever fills the
' object supplies matching values. Customer id and bilingual company names are plain strings that
' start as Nothing.
Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase


'''<summary>Entity class which represents the entity 'CustomerDebtAging'.<br/><br/></summary>
<Serializable()> _
Public Class CustomerDebtAgingEntity
	Inherits CommonEntityBase


#Region "Class Member Declarations"
	''' <summary>
	''' All six amounts are Nullable Decimals, so a bucket with no value reads Nothing, which is
	''' distinct from a zero balance.
	''' </summary>
	Private _decGreaterThanOneTwenty, _decNinetyOneToOneTwenty, _decSixtyOneToNinety, _decThirtyOneToSixty, _decTotalOutstanding, _decZeroToThirty As System.Nullable(Of Decimal)
	Private _strCompanyNameAr, _strCompanyNameEn, _strCustomerId As String



#End Region

#Region "Public Properties"
			Public Overridable Property StrCustomerId As String
	Get
		Return Me._strCustomerId
	End Get
	Set (ByVal value As String)
		Me._strCustomerId = value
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
''' <summary>
''' ThirtyOneToSixty is declared ahead of ZeroToThirty, and the field index enum lists them in the
''' same order, so code that walks fields by position sees the 31 to 60 bucket first.
''' </summary>
Public Overridable Property ThirtyOneToSixty As System.Nullable(Of Decimal)
	Get
		Return Me._decThirtyOneToSixty
	End Get
	Set (ByVal value As System.Nullable(Of Decimal))
		Me._decThirtyOneToSixty = value
	End Set
End Property
Public Overridable Property ZeroToThirty As System.Nullable(Of Decimal)
	Get
		Return Me._decZeroToThirty
	End Get
	Set (ByVal value As System.Nullable(Of Decimal))
		Me._decZeroToThirty = value
	End Set
End Property
Public Overridable Property SixtyOneToNinety As System.Nullable(Of Decimal)
	Get
		Return Me._decSixtyOneToNinety
	End Get
	Set (ByVal value As System.Nullable(Of Decimal))
		Me._decSixtyOneToNinety = value
	End Set
End Property
Public Overridable Property NinetyOneToOneTwenty As System.Nullable(Of Decimal)
	Get
		Return Me._decNinetyOneToOneTwenty
	End Get
	Set (ByVal value As System.Nullable(Of Decimal))
		Me._decNinetyOneToOneTwenty = value
	End Set
End Property
Public Overridable Property GreaterThanOneTwenty As System.Nullable(Of Decimal)
	Get
		Return Me._decGreaterThanOneTwenty
	End Get
	Set (ByVal value As System.Nullable(Of Decimal))
		Me._decGreaterThanOneTwenty = value
	End Set
End Property
''' <summary>
''' TotalOutstanding is not computed from the buckets: with buckets of 100, 50 and 25, it still
''' returns whatever was last assigned, not 175.
''' </summary>
Public Overridable Property TotalOutstanding As System.Nullable(Of Decimal)
	Get
		Return Me._decTotalOutstanding
	End Get
	Set (ByVal value As System.Nullable(Of Decimal))
		Me._decTotalOutstanding = value
	End Set
End Property



	' __LLBLGENPRO_USER_CODE_REGION_START PublicMembers
	' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

End Class
