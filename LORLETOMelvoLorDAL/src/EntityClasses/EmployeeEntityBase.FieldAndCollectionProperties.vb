' Exposes an employee row's columns as typed properties, its related records as collections, and
' static prefetch-path elements for the account, department, job title and nationality links.
' Every column property reads through GetValue and writes through SetValue keyed by an
' EmployeeFieldIndex member, so the typed accessors hold no state of their own. Each related
' collection comes with an AlwaysFetch flag that is stored as given and an AlreadyFetched flag
' whose setter empties the cached collection when it goes from True to False. The prefetch paths
' find their relation by a field-name string at run time. Option Strict Off lets implicit
' narrowing and late binding compile, although each getter still casts explicitly with CType.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.XPath
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the Employee Entity
	''' </summary>
	Partial Public MustInherit Class EmployeeEntityBase
		Inherits CommonEntityBase
		#Region "Prefetch Path Methods"
		''' <summary>
		''' Each read builds a new element, so a caller can add filters, sorting or sub-paths to it
		''' without changing other queries. Element (0) of
		''' GetRelationsForField("AccountLeaveAllowance") is taken, so that lookup must return at
		''' least one relation. Renaming the field breaks this at run time, not at compile time. The
		''' destination entity type is passed as AccountEntity here, while the department, job
		''' title and nationality paths pass their entity type.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAccountLeaveAllowance() As IPrefetchPathElement
			Get
				' ManyToOne is passed because, seen from the employee, many employee rows can
				' point at one account. The retrieval argument is still a collection type, even
				' for this to-one link. The last string argument names the element and repeats the
				' lookup key given to GetRelationsForField.
				Return New PrefetchPathElement(New CollectionClasses.AccountCollection(), CType(GetRelationsForField("AccountLeaveAllowance")(0), IEntityRelation),(CInt(EntityType.EmployeeEntity)), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing,"AccountLeaveAllowance", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		''' <summary>
		''' Built the same way as the leave-allowance path, with "AccountLoan" as both the relation
		''' lookup key and the element name. When renaming, change both occurrences of the string
		''' together.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAccountLoan() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.AccountCollection(), CType(GetRelationsForField("AccountLoan")(0), IEntityRelation),(CInt(EntityType.EmployeeEntity)), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing,"AccountLoan", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		''' <summary>
		''' The five account paths differ only in the relation name they look up. Each therefore
		''' resolves to its own relation, even though the destination entity type and the collection
		''' type are identical.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAccountSalary() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.AccountCollection(), CType(GetRelationsForField("AccountSalary")(0), IEntityRelation),(CInt(EntityType.EmployeeEntity)), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing,"AccountSalary", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		''' <summary>
		''' Same shape as the other account paths, with AccountEntity as destination entity type.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAccountSocialSecurity() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.AccountCollection(), CType(GetRelationsForField("AccountSocialSecurity")(0), IEntityRelation),(CInt(EntityType.EmployeeEntity)), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing,"AccountSocialSecurity", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		''' <summary>
		''' Every path in this region passes EmployeeEntity as the parent entity type, so each
		''' element starts from employee rows. The 0 and the three Nothing arguments are left at the
		''' element's defaults, and a caller changes them on the returned element.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAccountIndemnityAllowance() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.AccountCollection(), CType(GetRelationsForField("AccountIndemnityAllowance")(0), IEntityRelation),(CInt(EntityType.EmployeeEntity)), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing,"AccountIndemnityAllowance", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		''' <summary>
		''' The collection class, the destination entity type and the relation name all say
		''' EmployeeDepartment. Retargeting the path means changing all three together. The extra
		''' parentheses around the CInt calls only group the expression and change nothing.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeDepartment() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.EmployeeDepartmentCollection(), CType(GetRelationsForField("EmployeeDepartment")(0), IEntityRelation),(CInt(EntityType.EmployeeEntity)), (CInt(EntityType.EmployeeDepartmentEntity)), 0, Nothing, Nothing, Nothing,"EmployeeDepartment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		''' <summary>
		''' Mirrors the department path. EmployeeJobTitleCollection, EmployeeJobTitleEntity and the
		''' "EmployeeJobTitle" key must stay in step with one another.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeJobTitle() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.EmployeeJobTitleCollection(), CType(GetRelationsForField("EmployeeJobTitle")(0), IEntityRelation),(CInt(EntityType.EmployeeEntity)), (CInt(EntityType.EmployeeJobTitleEntity)), 0, Nothing, Nothing, Nothing,"EmployeeJobTitle", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		''' <summary>
		''' Mirrors the department path for nationality. Like every path here, it builds a new
		''' EmployeeNationalityCollection on each read instead of reusing one.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeNationality() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.EmployeeNationalityCollection(), CType(GetRelationsForField("EmployeeNationality")(0), IEntityRelation),(CInt(EntityType.EmployeeEntity)), (CInt(EntityType.EmployeeNationalityEntity)), 0, Nothing, Nothing, Nothing,"EmployeeNationality", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		#End Region

		#Region "Custom Properties"
		''' <summary>
		''' Gets the name of the related LLBLGen Pro Entity to this class
		''' </summary>
		<Global.System.Xml.Serialization.XmlIgnore(), Global.System.ComponentModel.Browsable(false)>  _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' A fixed literal, the same for every instance and not derived from the runtime
				' type, so a subclass reports "EmployeeEntity" unless it overrides this property.
				Return "EmployeeEntity"
			End Get
		End Property
		''' <summary>
		''' Gets set of the custom properties of this class
		''' </summary>
		<Global.System.Xml.Serialization.XmlIgnore(), Global.System.ComponentModel.Browsable(false)>  _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Global.System.Collections.Generic.Dictionary(Of String, String)
			Get
				' XmlIgnore keeps this value out of XmlSerializer output, and Browsable(False)
				' hides it from property grids and designer binding lists.
				Return CustomProperties
			End Get
		End Property
		''' <summary>
		''' Gets Dictionary of field Custom Properties of this class
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Global.System.Collections.Generic.Dictionary(Of String, Global.System.Collections.Generic.Dictionary(Of String, String))
			Get
				' Returns a Shared field, so one nested string dictionary serves the whole class.
				' Because Dictionary is a reference type, a caller gets that same object, and any
				' entry added through it is visible to every later reader.
				Return _fieldsCustomProperties
			End Get
		End Property
		''' <summary>
		''' Gets Dictionary of field Custom Properties of this class
		''' </summary>
		<Global.System.Xml.Serialization.XmlIgnore(), Global.System.ComponentModel.Browsable(false)>  _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Global.System.Collections.Generic.Dictionary(Of String, Global.System.Collections.Generic.Dictionary(Of String, String))
			Get
				' An instance member that returns the Shared dictionary. Two different employee
				' instances therefore give back the identical object, not one dictionary each.
				Return FieldsCustomProperties
			End Get
		End Property

		#End Region

		#Region "Class Property Declarations"
		''' <summary>
		''' There is no setter, so code outside the class cannot assign this column through the
		''' property. Its value only changes through the entity's field storage.
		''' </summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' GetValue returns Object, and CType unboxes it. If that Object is Nothing, VB's
				' CType yields 0 for Integer, False for Boolean and 1/1/0001 for Date. A missing
				' value then cannot be told apart from a real zero, False or minimum date on these
				' non-nullable properties.
				Return CType(GetValue(EmployeeFieldIndex.CntId, True),Integer)
			End Get
		End Property
		Public Overridable Property StrEmployeeId() As String
			Get
				' For String, CType of Nothing stays Nothing rather than becoming an empty string,
				' so callers comparing with "" must also allow for Nothing.
				Return CType(GetValue(EmployeeFieldIndex.StrEmployeeId, True),String)
			End Get
			Set
				' Writes go through SetValue instead of a backing field. The base class therefore
				' receives every change made through this property.
				Me.SetValue(EmployeeFieldIndex.StrEmployeeId, Value, True)
			End Set
		End Property
		Public Overridable Property StrFullNameEn() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrFullNameEn, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrFullNameEn, Value, True)
			End Set
		End Property
		Public Overridable Property StrFullNameAr() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrFullNameAr, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrFullNameAr, Value, True)
			End Set
		End Property
		Public Overridable Property StrLoginUsername() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrLoginUsername, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrLoginUsername, Value, True)
			End Set
		End Property
		Public Overridable Property StrEmployeeJobTitleId() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrEmployeeJobTitleId, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrEmployeeJobTitleId, Value, True)
			End Set
		End Property
		Public Overridable Property StrEmployeeDepartmentId() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrEmployeeDepartmentId, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrEmployeeDepartmentId, Value, True)
			End Set
		End Property
		Public Overridable Property StrEmployeeNationalityId() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrEmployeeNationalityId, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrEmployeeNationalityId, Value, True)
			End Set
		End Property
		Public Overridable Property StrTelephone() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrTelephone, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrTelephone, Value, True)
			End Set
		End Property
		Public Overridable Property StrMobile() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrMobile, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrMobile, Value, True)
			End Set
		End Property
		Public Overridable Property StrEmail() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrEmail, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrEmail, Value, True)
			End Set
		End Property
		Public Overridable Property StrPassportNo() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrPassportNo, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrPassportNo, Value, True)
			End Set
		End Property
		''' <summary>
		''' The nullable date and number getters pass False as GetValue's second argument, where
		''' every other getter passes True. Casting to Nullable(Of Date) lets Nothing come back as
		''' an empty nullable instead of 1/1/0001.
		''' </summary>
		Public Overridable Property DtmPassportExpiry() As Global.System.Nullable(Of Date)
			Get
				Return CType(GetValue(EmployeeFieldIndex.DtmPassportExpiry, False),Global.System.Nullable(Of Date))
			End Get
			Set
				' The setter still passes True, like every other setter; only the read side
				' differs for the nullable properties. Assigning Nothing stores an empty value.
				Me.SetValue(EmployeeFieldIndex.DtmPassportExpiry, Value, True)
			End Set
		End Property
		Public Overridable Property StrResidencyNo() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrResidencyNo, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrResidencyNo, Value, True)
			End Set
		End Property
		Public Overridable Property DtmResidencyExpiry() As Global.System.Nullable(Of Date)
			Get
				' Same read pattern as the passport expiry. A Nothing from GetValue becomes a
				' Nullable(Of Date) with HasValue False.
				Return CType(GetValue(EmployeeFieldIndex.DtmResidencyExpiry, False),Global.System.Nullable(Of Date))
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.DtmResidencyExpiry, Value, True)
			End Set
		End Property
		Public Overridable Property StrSalaryAccountId() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrSalaryAccountId, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrSalaryAccountId, Value, True)
			End Set
		End Property
		Public Overridable Property StrLoanAccountId() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrLoanAccountId, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrLoanAccountId, Value, True)
			End Set
		End Property
		Public Overridable Property StrSocialSecurityAccountId() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrSocialSecurityAccountId, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrSocialSecurityAccountId, Value, True)
			End Set
		End Property
		Public Overridable Property StrLeaveAllowanceAccountId() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrLeaveAllowanceAccountId, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrLeaveAllowanceAccountId, Value, True)
			End Set
		End Property
		Public Overridable Property StrIndemnityAllowanceAccountId() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrIndemnityAllowanceAccountId, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrIndemnityAllowanceAccountId, Value, True)
			End Set
		End Property
		Public Overridable Property DecSalary() As Double
			Get
				' Non-nullable Double read with True. Under the CType rule above, a Nothing from
				' GetValue reads as 0.0.
				Return CType(GetValue(EmployeeFieldIndex.DecSalary, True),Double)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.DecSalary, Value, True)
			End Set
		End Property
		Public Overridable Property BlnActive() As Boolean
			Get
				' A Nothing from GetValue reads as False here. An unset flag and an explicit False
				' look the same to callers.
				Return CType(GetValue(EmployeeFieldIndex.BlnActive, True),Boolean)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.BlnActive, Value, True)
			End Set
		End Property
		Public Overridable Property DecOpeningBalance() As Global.System.Nullable(Of Double)
			Get
				' Nullable(Of Double) read with False. An absent balance comes back with HasValue
				' False, while a stored 0 comes back as HasValue True with Value 0.
				Return CType(GetValue(EmployeeFieldIndex.DecOpeningBalance, False),Global.System.Nullable(Of Double))
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.DecOpeningBalance, Value, True)
			End Set
		End Property
		''' <summary>
		''' Typed as String despite its prefix. Any date reaches and leaves this property as text,
		''' so parsing and formatting happen in the caller.
		''' </summary>
		Public Overridable Property DtmOpeningBalanceDate() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.DtmOpeningBalanceDate, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.DtmOpeningBalanceDate, Value, True)
			End Set
		End Property
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(GetValue(EmployeeFieldIndex.BlnAllocated, True),Boolean)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.BlnAllocated, Value, True)
			End Set
		End Property
		Public Overridable Property DecAmountAllocated() As Double
			Get
				' Plain Double. A Nothing from GetValue reads as 0.0, the same as an allocation of
				' zero.
				Return CType(GetValue(EmployeeFieldIndex.DecAmountAllocated, True),Double)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.DecAmountAllocated, Value, True)
			End Set
		End Property
		Public Overridable Property SintRecVer() As Short
			Get
				' CType narrows the boxed value to Short. A boxed Integer outside -32768 to 32767,
				' for example 40000, makes the conversion throw OverflowException.
				Return CType(GetValue(EmployeeFieldIndex.SintRecVer, True),Short)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.SintRecVer, Value, True)
			End Set
		End Property
		Public Overridable Property DtmDateEntered() As Date
			Get
				' Non-nullable Date. A Nothing from GetValue reads as 1/1/0001 instead of raising
				' an error.
				Return CType(GetValue(EmployeeFieldIndex.DtmDateEntered, True),Date)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.DtmDateEntered, Value, True)
			End Set
		End Property
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrUserName, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrUserName, Value, True)
			End Set
		End Property
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(EmployeeFieldIndex.StrTerminalName, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrTerminalName, Value, True)
			End Set
		End Property
		Public Overridable Property StrVer() As String
			Get
				' String column with the same read and write pattern as the other text fields.
				Return CType(GetValue(EmployeeFieldIndex.StrVer, True),String)
			End Get
			Set
				Me.SetValue(EmployeeFieldIndex.StrVer, Value, True)
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property CustomerAssetSale() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection
			Get
				' Passes False to GetMultiCustomerAssetSale and returns whatever that method
				' returns. The property is read-only, so callers change the contents of the
				' collection rather than replace it.
				Return GetMultiCustomerAssetSale(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerAssetSale() As Boolean
			Get
				Return _alwaysFetchCustomerAssetSale
			End Get
			Set
				' Stores the flag with no side effect. Nothing in this setter loads or clears
				' data.
				_alwaysFetchCustomerAssetSale = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerAssetSale() As Boolean
			Get
				Return _alreadyFetchedCustomerAssetSale
			End Get
			Set(ByVal value As Boolean)
				' Clears only on a True-to-False change with a collection present. Example: the
				' flag is True and the collection holds 5 items; setting False empties it to 0,
				' then stores False. Setting False while already False, or setting True, leaves
				' the collection untouched.
				If _alreadyFetchedCustomerAssetSale AndAlso Not value AndAlso Not _customerAssetSale Is Nothing Then
					' The existing instance is emptied, not set to Nothing. A later read works on
					' the same object.
					_customerAssetSale.Clear()
				End If
				' value and Value name the same setter parameter, because VB identifiers ignore
				' case.
				_alreadyFetchedCustomerAssetSale = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property CustomerQuotation() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection
			Get
				' Same delegation pattern as CustomerAssetSale, passing False to
				' GetMultiCustomerQuotation.
				Return GetMultiCustomerQuotation(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerQuotation() As Boolean
			Get
				Return _alwaysFetchCustomerQuotation
			End Get
			Set
				_alwaysFetchCustomerQuotation = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerQuotation() As Boolean
			Get
				Return _alreadyFetchedCustomerQuotation
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule as CustomerAssetSale, applied to _customerQuotation
				' only. Other collections keep their contents.
				If _alreadyFetchedCustomerQuotation AndAlso Not value AndAlso Not _customerQuotation Is Nothing Then
					_customerQuotation.Clear()
				End If
				_alreadyFetchedCustomerQuotation = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property CustomerSale() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection
			Get
				' Delegates to GetMultiCustomerSale with False, following the pattern used by
				' every collection property in this region.
				Return GetMultiCustomerSale(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerSale() As Boolean
			Get
				Return _alwaysFetchCustomerSale
			End Get
			Set
				_alwaysFetchCustomerSale = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerSale() As Boolean
			Get
				Return _alreadyFetchedCustomerSale
			End Get
			Set(ByVal value As Boolean)
				' Empties _customerSale only when the flag changes from True to False and the
				' collection exists.
				If _alreadyFetchedCustomerSale AndAlso Not value AndAlso Not _customerSale Is Nothing Then
					_customerSale.Clear()
				End If
				_alreadyFetchedCustomerSale = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property CustomerServiceSale() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection
			Get
				' Delegates to GetMultiCustomerServiceSale with False.
				Return GetMultiCustomerServiceSale(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerServiceSale() As Boolean
			Get
				Return _alwaysFetchCustomerServiceSale
			End Get
			Set
				_alwaysFetchCustomerServiceSale = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerServiceSale() As Boolean
			Get
				Return _alreadyFetchedCustomerServiceSale
			End Get
			Set(ByVal value As Boolean)
				' Same reset rule, scoped to _customerServiceSale.
				If _alreadyFetchedCustomerServiceSale AndAlso Not value AndAlso Not _customerServiceSale Is Nothing Then
					_customerServiceSale.Clear()
				End If
				_alreadyFetchedCustomerServiceSale = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeAddition() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionCollection
			Get
				' Delegates to GetMultiEmployeeAddition with False.
				Return GetMultiEmployeeAddition(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployeeAddition() As Boolean
			Get
				Return _alwaysFetchEmployeeAddition
			End Get
			Set
				_alwaysFetchEmployeeAddition = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployeeAddition() As Boolean
			Get
				Return _alreadyFetchedEmployeeAddition
			End Get
			Set(ByVal value As Boolean)
				' Same reset rule, scoped to _employeeAddition. A Nothing collection is skipped,
				' so there is no NullReferenceException.
				If _alreadyFetchedEmployeeAddition AndAlso Not value AndAlso Not _employeeAddition Is Nothing Then
					_employeeAddition.Clear()
				End If
				_alreadyFetchedEmployeeAddition = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeBenefitsCalculation() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection
			Get
				' Delegates to GetMultiEmployeeBenefitsCalculation with False.
				Return GetMultiEmployeeBenefitsCalculation(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployeeBenefitsCalculation() As Boolean
			Get
				Return _alwaysFetchEmployeeBenefitsCalculation
			End Get
			Set
				_alwaysFetchEmployeeBenefitsCalculation = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployeeBenefitsCalculation() As Boolean
			Get
				Return _alreadyFetchedEmployeeBenefitsCalculation
			End Get
			Set(ByVal value As Boolean)
				' Same reset rule, scoped to _employeeBenefitsCalculation.
				If _alreadyFetchedEmployeeBenefitsCalculation AndAlso Not value AndAlso Not _employeeBenefitsCalculation Is Nothing Then
					_employeeBenefitsCalculation.Clear()
				End If
				_alreadyFetchedEmployeeBenefitsCalculation = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeDeduction() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionCollection
			Get
				' Delegates to GetMultiEmployeeDeduction with False.
				Return GetMultiEmployeeDeduction(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployeeDeduction() As Boolean
			Get
				Return _alwaysFetchEmployeeDeduction
			End Get
			Set
				_alwaysFetchEmployeeDeduction = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployeeDeduction() As Boolean
			Get
				Return _alreadyFetchedEmployeeDeduction
			End Get
			Set(ByVal value As Boolean)
				' Same reset rule, scoped to _employeeDeduction.
				If _alreadyFetchedEmployeeDeduction AndAlso Not value AndAlso Not _employeeDeduction Is Nothing Then
					_employeeDeduction.Clear()
				End If
				_alreadyFetchedEmployeeDeduction = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property EmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection
			Get
				' Delegates to GetMultiEmployeePaymentVoucher with False.
				Return GetMultiEmployeePaymentVoucher(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePaymentVoucher
			End Get
			Set
				_alwaysFetchEmployeePaymentVoucher = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same reset rule, scoped to _employeePaymentVoucher. The payment-voucher-based
				' cheque and bank account collections below keep their own fields and are not
				' cleared here.
				If _alreadyFetchedEmployeePaymentVoucher AndAlso Not value AndAlso Not _employeePaymentVoucher Is Nothing Then
					_employeePaymentVoucher.Clear()
				End If
				_alreadyFetchedEmployeePaymentVoucher = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection
			Get
				' Delegates to GetMultiEmployeeReceiptVoucher with False.
				Return GetMultiEmployeeReceiptVoucher(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeReceiptVoucher
			End Get
			Set
				_alwaysFetchEmployeeReceiptVoucher = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same reset rule, scoped to _employeeReceiptVoucher. Resetting it leaves the bank
				' and bank account collections reached through receipt vouchers untouched.
				If _alreadyFetchedEmployeeReceiptVoucher AndAlso Not value AndAlso Not _employeeReceiptVoucher Is Nothing Then
					_employeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeeReceiptVoucher = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection
			Get
				' Delegates to GetMultiEmployeeSalaryDetail with False.
				Return GetMultiEmployeeSalaryDetail(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchEmployeeSalaryDetail
			End Get
			Set
				_alwaysFetchEmployeeSalaryDetail = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				' Same reset rule, scoped to _employeeSalaryDetail.
				If _alreadyFetchedEmployeeSalaryDetail AndAlso Not value AndAlso Not _employeeSalaryDetail Is Nothing Then
					_employeeSalaryDetail.Clear()
				End If
				_alreadyFetchedEmployeeSalaryDetail = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				' One of two properties returning an AccountChequeCollection. This one holds
				' cheques reached through salary details, the other those reached through payment
				' vouchers. They use separate fields, so filling or clearing one does not affect
				' the other.
				Return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				' Clears only _accountChequeCollectionViaEmployeeSalaryDetail. The payment-voucher
				' cheque collection keeps its contents.
				If _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso Not _accountChequeCollectionViaEmployeeSalaryDetail Is Nothing Then
					_accountChequeCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				' The payment-voucher counterpart of the salary-detail cheque property, with its
				' own field and flags.
				Return GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False reset, limited to the payment-voucher cheque collection.
				If _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso Not _accountChequeCollectionViaEmployeePaymentVoucher Is Nothing Then
					_accountChequeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Get
				' Delegates to GetMultiBankCollectionViaEmployeeReceiptVoucher with False. Its
				' flags are independent of the receipt voucher collection's own flags.
				Return GetMultiBankCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same reset rule, scoped to _bankCollectionViaEmployeeReceiptVoucher.
				If _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso Not _bankCollectionViaEmployeeReceiptVoucher Is Nothing Then
					_bankCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' One of two BankAccountCollection properties, reached through receipt vouchers,
				' with a cache separate from the payment-voucher one below.
				Return GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same reset rule, scoped to the receipt-voucher bank account collection only.
				If _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso Not _bankAccountCollectionViaEmployeeReceiptVoucher Is Nothing Then
					_bankAccountCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property
		''' <summary>
		''' Gets the LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection	 instance referenced by this entity.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' Delegates to GetMultiBankAccountCollectionViaEmployeePaymentVoucher with False.
				' The result is distinct from the receipt-voucher bank account collection above.
				Return GetMultiBankAccountCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' Stores the flag as given, like every other AlwaysFetch setter. Setting it does
				' not fetch or clear anything.
				_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property
		#End Region


	End Class

End Namespace
