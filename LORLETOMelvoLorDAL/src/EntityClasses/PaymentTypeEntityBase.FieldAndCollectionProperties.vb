Option Strict Off
Option Explicit On

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"

		''' <summary> Prefetch Path for member collection EmployeeCollectionViaEmployeePaymentVoucher </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' This is the first hop of the many-to-many path. It links PaymentType to the
				' EmployeePaymentVoucher rows that carry this type in IntPaymentTypeId, and the
				' path then continues through those rows to Employee.
				Dim relationObject As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId
				' The empty start alias leaves the PaymentType side unaliased. The end alias gives
				' the intermediate EmployeePaymentVoucher table its own name in the join, because
				' other relations may pass through the same table.
				relationObject.SetAliases(string.Empty, "EmployeePaymentVoucher_")

				' A new element is built on every call, so a caller can add sub-paths or limits to
				' it without changing what other callers get. The 0 means no cap on the number of
				' rows fetched, and the two Nothing arguments mean no sort and no extra filter.
				' The property name string must match the collection property it fills.
				Return new PrefetchPathElement(New CollectionClasses.EmployeeCollection(), relationObject, CType(EntityType.PaymentTypeEntity, Integer), CType(EntityType.EmployeeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"), "EmployeeCollectionViaEmployeePaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Prefetch Path for member collection EmployeeCollectionViaEmployeeReceiptVoucher </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				' This is the first hop from PaymentType to the EmployeeReceiptVoucher rows that
				' carry this type in IntPaymentTypeId, on the way to Employee.
				Dim relationObject As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId
				' The end alias names the intermediate EmployeeReceiptVoucher table in the join.
				' It must be given again here because each getter sets up its own relation.
				relationObject.SetAliases(string.Empty, "EmployeeReceiptVoucher_")

				' Same shape as the employee payment voucher path: one fresh element per call, no
				' row cap, no sort, no filter.
				Return new PrefetchPathElement(New CollectionClasses.EmployeeCollection(), relationObject, CType(EntityType.PaymentTypeEntity, Integer), CType(EntityType.EmployeeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"), "EmployeeCollectionViaEmployeeReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Prefetch Path for member collection EmployeePurposeCollectionViaEmployeeReceiptVoucher </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				' This uses the same relation and alias as
				' EmployeeCollectionViaEmployeeReceiptVoucher. Only the destination entity and the
				' collection type differ.
				Dim relationObject As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId
				relationObject.SetAliases(string.Empty, "EmployeeReceiptVoucher_")

				' The EmployeePurposeCollection receives the entities reached through
				' EmployeeReceiptVoucher. The name passed here must match the property that
				' exposes them.
				Return new PrefetchPathElement(New CollectionClasses.EmployeePurposeCollection(), relationObject, CType(EntityType.PaymentTypeEntity, Integer), CType(EntityType.EmployeePurposeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"), "EmployeePurposeCollectionViaEmployeeReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Prefetch Path for member collection EmployeePurposeCollectionViaEmployeePaymentVoucher </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' This uses the same relation and alias as
				' EmployeeCollectionViaEmployeePaymentVoucher, but the path ends at
				' EmployeePurpose instead of Employee.
				Dim relationObject As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId
				relationObject.SetAliases(string.Empty, "EmployeePaymentVoucher_")

				Return new PrefetchPathElement(New CollectionClasses.EmployeePurposeCollection(), relationObject, CType(EntityType.PaymentTypeEntity, Integer), CType(EntityType.EmployeePurposeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"), "EmployeePurposeCollectionViaEmployeePaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Prefetch Path for member collection EmployeeSalaryCollectionViaEmployeeSalaryDetail </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' This is the first hop to the EmployeeSalaryDetail rows that carry this type in
				' IntPaymentTypeId, on the way to EmployeeSalary.
				Dim relationObject As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId
				relationObject.SetAliases(string.Empty, "EmployeeSalaryDetail_")

				' This returns a fresh element with no row cap, sort or filter.
				' GetRelationsForField supplies the rest of the join for
				' EmployeeSalaryCollectionViaEmployeeSalaryDetail.
				Return new PrefetchPathElement(New CollectionClasses.EmployeeSalaryCollection(), relationObject, CType(EntityType.PaymentTypeEntity, Integer), CType(EntityType.EmployeeSalaryEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"), "EmployeeSalaryCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Prefetch Path for member collection PayeeCollectionViaMiscellaneousPayment </summary>
		Public Shared ReadOnly Property PrefetchPathPayeeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				' This is the first hop to the MiscellaneousPayment rows that carry this type in
				' IntPaymentTypeId, on the way to Payee.
				Dim relationObject As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId
				relationObject.SetAliases(string.Empty, "MiscellaneousPayment_")

				Return new PrefetchPathElement(New CollectionClasses.PayeeCollection(), relationObject, CType(EntityType.PaymentTypeEntity, Integer), CType(EntityType.PayeeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("PayeeCollectionViaMiscellaneousPayment"), "PayeeCollectionViaMiscellaneousPayment", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Prefetch Path for member collection PayeeCollectionViaWithdrawal </summary>
		Public Shared ReadOnly Property PrefetchPathPayeeCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				' Withdrawal rows point at a payment type through IntWithdrawalTypeId, not
				' IntPaymentTypeId, so this path joins on that column.
				Dim relationObject As IEntityRelation = Relations.WithdrawalEntityUsingIntWithdrawalTypeId
				' The alias names the Withdrawal table as the intermediate step on the way to
				' Payee.
				relationObject.SetAliases(string.Empty, "Withdrawal_")

				' Payee is reached here through Withdrawal, while the miscellaneous payment path
				' reaches the same entity type through MiscellaneousPayment. The two elements are
				' kept apart by the property name string.
				Return new PrefetchPathElement(New CollectionClasses.PayeeCollection(), relationObject, CType(EntityType.PaymentTypeEntity, Integer), CType(EntityType.PayeeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("PayeeCollectionViaWithdrawal"), "PayeeCollectionViaWithdrawal", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Prefetch Path for member collection PosCollectionViaPospaymentDetail </summary>
		Public Shared ReadOnly Property PrefetchPathPosCollectionViaPospaymentDetail() As IPrefetchPathElement
			Get
				' Point-of-sale payment detail rows refer to a payment type through
				' IntPaymentMethodId, so this join uses that column.
				Dim relationObject As IEntityRelation = Relations.PospaymentDetailEntityUsingIntPaymentMethodId
				relationObject.SetAliases(string.Empty, "PospaymentDetail_")

				' This returns a fresh element with no row cap, sort or filter, filling the
				' PosCollection through PospaymentDetail.
				Return new PrefetchPathElement(New CollectionClasses.PosCollection(), relationObject, CType(EntityType.PaymentTypeEntity, Integer), CType(EntityType.PosEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("PosCollectionViaPospaymentDetail"), "PosCollectionViaPospaymentDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Prefetch Path for member collection VendorCollectionViaVendorPaymentVoucher </summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				' This is the first hop to the VendorPaymentVoucher rows that carry this type in
				' IntPaymentTypeId, on the way to Vendor.
				Dim relationObject As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId
				relationObject.SetAliases(string.Empty, "VendorPaymentVoucher_")

				Return new PrefetchPathElement(New CollectionClasses.VendorCollection(), relationObject, CType(EntityType.PaymentTypeEntity, Integer), CType(EntityType.VendorEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaVendorPaymentVoucher"), "VendorCollectionViaVendorPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Prefetch Path for member collection VendorCollectionViaVendorReceiptVoucher </summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				' This is the first hop to the VendorReceiptVoucher rows that carry this type in
				' IntPaymentTypeId. It ends at the same Vendor type as the payment voucher path,
				' but through a different table.
				Dim relationObject As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId
				relationObject.SetAliases(string.Empty, "VendorReceiptVoucher_")

				' The property name string is the only thing that separates this element from the
				' vendor payment voucher path, since both fill a VendorCollection.
				Return new PrefetchPathElement(New CollectionClasses.VendorCollection(), relationObject, CType(EntityType.PaymentTypeEntity, Integer), CType(EntityType.VendorEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaVendorReceiptVoucher"), "VendorCollectionViaVendorReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

#End Region

#Region "Custom Properties"

		''' <summary>
		''' The LLBLGenProEntityName property returns the name of the entity belonging to this entity object. 
		''' </summary>
		<System.ComponentModel.Browsable(false), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' This is a literal, so renaming the class does not change the name reported here.
				Return "PaymentTypeEntity"
			End Get
		End Property
		''' <summary>
		''' This is hidden from XML serialization and from the designer, so the custom property
		''' metadata is never written out with the entity.
		''' </summary>
		<System.Xml.Serialization.XmlIgnore, System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' This returns the class-level dictionary, so every PaymentType instance reports
				' the same custom properties.
				Return PaymentTypeEntityBase.CustomProperties
			End Get
		End Property
		''' <summary>
		''' The Shared backing field is returned as it is. A change made through this reference is
		''' seen by every instance and by FieldsCustomPropertiesOfType.
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() as Dictionary(Of String, Dictionary(Of String, String))
			Get
				' No copy is made here, so callers share this one dictionary.
				Return PaymentTypeEntityBase._fieldsCustomProperties
			End Get
		End Property
		''' <summary>
		''' This is hidden from XML serialization and from the designer, like
		''' CustomPropertiesOfType.
		''' </summary>
		<System.Xml.Serialization.XmlIgnore, System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() as Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This delegates to the Shared property, so the per-instance view and the
				' class-level view are the same object.
				Return PaymentTypeEntityBase.FieldsCustomProperties
			End Get
		End Property

#End Region

		''' <summary>
		''' IntPaymentTypeId is the id that the related rows point back to. The prefetch paths above
		''' join on it, except withdrawals (IntWithdrawalTypeId) and point-of-sale details
		''' (IntPaymentMethodId).
		''' </summary>
		Public Overridable Property IntPaymentTypeId() As Integer
			Get
				' With Option Strict Off, CType turns a null field value into 0. A missing id
				' therefore reads as 0, not as an error.
				Return CType(GetValue(PaymentTypeFieldIndex.IntPaymentTypeId, True), Integer)
			End Get
			Set
				' The value goes through SetValue, not into a field directly, so the entity's own
				' field handling decides what a change means.
				SetValue(PaymentTypeFieldIndex.IntPaymentTypeId, value, True)
			End Set
		End Property

		''' <summary>
		''' This is the English name of the payment type. StrPaymentTypeAr holds the Arabic one.
		''' </summary>
		Public Overridable Property StrPaymentTypeEn() As String
			Get
				' A null name is returned as whatever GetValue gives for a string field. Callers
				' should not assume the result is never Nothing.
				Return CType(GetValue(PaymentTypeFieldIndex.StrPaymentTypeEn, True), String)
			End Get
			Set
				SetValue(PaymentTypeFieldIndex.StrPaymentTypeEn, value, True)
			End Set
		End Property

		''' <summary>
		''' This is the Arabic name of the payment type, stored next to StrPaymentTypeEn.
		''' </summary>
		Public Overridable Property StrPaymentTypeAr() As String
			Get
				Return CType(GetValue(PaymentTypeFieldIndex.StrPaymentTypeAr, True), String)
			End Get
			Set
				SetValue(PaymentTypeFieldIndex.StrPaymentTypeAr, value, True)
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many BankDepositDetail</summary>
		Public Overridable ReadOnly Property BankDepositDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection
			Get
				' The getter passes False, so reading the property does not by itself force a
				' reload. Whether it fetches is left to the AlwaysFetch and AlreadyFetched flags.
				Return GetMultiBankDepositDetail(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankDepositDetail() As Boolean
			Get
				Return _alwaysFetchBankDepositDetail
			End Get
			Set
				_alwaysFetchBankDepositDetail = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property BankDepositDetail!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankDepositDetail() As Boolean
			Get
				Return _alreadyFetchedBankDepositDetail
			End Get
			Set
				' The collection is cleared only when the flag goes from True to False and the
				' collection already exists. Setting True, or setting False when it is already
				' False, leaves the contents as they are.
				If _alreadyFetchedBankDepositDetail AndAlso Not value AndAlso (Not _bankDepositDetail Is Nothing) Then
					' The loaded rows are dropped here, so the old contents are not kept while the
					' flag says nothing is loaded.
					_bankDepositDetail.Clear()
				End If
				' The flag is stored after any clearing, so the check above compares against the
				' old value.
				_alreadyFetchedBankDepositDetail = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many CustomerPaymentVoucher</summary>
		Public Overridable ReadOnly Property CustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection
			Get
				' The getter passes False, as with BankDepositDetail, so reading the property
				' alone does not force a fetch.
				Return GetMultiCustomerPaymentVoucher(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerPaymentVoucher
			End Get
			Set
				_alwaysFetchCustomerPaymentVoucher = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property CustomerPaymentVoucher!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerPaymentVoucher
			End Get
			Set
				' The collection is cleared only on a True to False change, and only when it
				' exists. Any other assignment just stores the flag.
				If _alreadyFetchedCustomerPaymentVoucher AndAlso Not value AndAlso (Not _customerPaymentVoucher Is Nothing) Then
					_customerPaymentVoucher.Clear()
				End If
				_alreadyFetchedCustomerPaymentVoucher = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many CustomerReceiptVoucher</summary>
		Public Overridable ReadOnly Property CustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection
			Get
				' The getter passes False, so fetching follows the flags, not this call.
				Return GetMultiCustomerReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerReceiptVoucher
			End Get
			Set
				_alwaysFetchCustomerReceiptVoucher = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property CustomerReceiptVoucher!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerReceiptVoucher
			End Get
			Set
				' This is the same rule: a True to False change empties an existing collection
				' before the flag is updated.
				If _alreadyFetchedCustomerReceiptVoucher AndAlso Not value AndAlso (Not _customerReceiptVoucher Is Nothing) Then
					_customerReceiptVoucher.Clear()
				End If
				_alreadyFetchedCustomerReceiptVoucher = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many EmployeePaymentVoucher</summary>
		Public Overridable ReadOnly Property EmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection
			Get
				' The getter passes False, so a reload is not forced here.
				Return GetMultiEmployeePaymentVoucher(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePaymentVoucher
			End Get
			Set
				_alwaysFetchEmployeePaymentVoucher = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property EmployeePaymentVoucher!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePaymentVoucher
			End Get
			Set
				' Resetting the flag from True to False empties the existing employee payment
				' voucher collection.
				If _alreadyFetchedEmployeePaymentVoucher AndAlso Not value AndAlso (Not _employeePaymentVoucher Is Nothing) Then
					_employeePaymentVoucher.Clear()
				End If
				_alreadyFetchedEmployeePaymentVoucher = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many EmployeeReceiptVoucher</summary>
		Public Overridable ReadOnly Property EmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection
			Get
				' The getter passes False, so a reload is not forced here.
				Return GetMultiEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeReceiptVoucher
			End Get
			Set
				_alwaysFetchEmployeeReceiptVoucher = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property EmployeeReceiptVoucher!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeReceiptVoucher
			End Get
			Set
				' Resetting the flag from True to False empties the existing employee receipt
				' voucher collection.
				If _alreadyFetchedEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _employeeReceiptVoucher Is Nothing) Then
					_employeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeeReceiptVoucher = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many EmployeeSalaryDetail</summary>
		Public Overridable ReadOnly Property EmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection
			Get
				' The getter passes False, so a reload is not forced here.
				Return GetMultiEmployeeSalaryDetail(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchEmployeeSalaryDetail
			End Get
			Set
				_alwaysFetchEmployeeSalaryDetail = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property EmployeeSalaryDetail!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedEmployeeSalaryDetail
			End Get
			Set
				' Resetting the flag from True to False empties the existing salary detail
				' collection.
				If _alreadyFetchedEmployeeSalaryDetail AndAlso Not value AndAlso (Not _employeeSalaryDetail Is Nothing) Then
					_employeeSalaryDetail.Clear()
				End If
				_alreadyFetchedEmployeeSalaryDetail = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many MiscellaneousPayment</summary>
		Public Overridable ReadOnly Property MiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
			Get
				' The getter passes False, so a reload is not forced here.
				Return GetMultiMiscellaneousPayment(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchMiscellaneousPayment
			End Get
			Set
				_alwaysFetchMiscellaneousPayment = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property MiscellaneousPayment!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousPayment
			End Get
			Set
				' Resetting the flag from True to False empties the existing miscellaneous payment
				' collection.
				If _alreadyFetchedMiscellaneousPayment AndAlso Not value AndAlso (Not _miscellaneousPayment Is Nothing) Then
					_miscellaneousPayment.Clear()
				End If
				_alreadyFetchedMiscellaneousPayment = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many MiscellaneousRevenue</summary>
		Public Overridable ReadOnly Property MiscellaneousRevenue() As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
			Get
				' The getter passes False, so a reload is not forced here.
				Return GetMultiMiscellaneousRevenue(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchMiscellaneousRevenue
			End Get
			Set
				_alwaysFetchMiscellaneousRevenue = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property MiscellaneousRevenue!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousRevenue
			End Get
			Set
				' Resetting the flag from True to False empties the existing miscellaneous revenue
				' collection.
				If _alreadyFetchedMiscellaneousRevenue AndAlso Not value AndAlso (Not _miscellaneousRevenue Is Nothing) Then
					_miscellaneousRevenue.Clear()
				End If
				_alreadyFetchedMiscellaneousRevenue = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many PospaymentDetail</summary>
		Public Overridable ReadOnly Property PospaymentDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection
			Get
				' The getter passes False, so a reload is not forced here.
				Return GetMultiPospaymentDetail(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPospaymentDetail() As Boolean
			Get
				Return _alwaysFetchPospaymentDetail
			End Get
			Set
				_alwaysFetchPospaymentDetail = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property PospaymentDetail!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPospaymentDetail() As Boolean
			Get
				Return _alreadyFetchedPospaymentDetail
			End Get
			Set
				' Resetting the flag from True to False empties the existing point-of-sale payment
				' detail collection.
				If _alreadyFetchedPospaymentDetail AndAlso Not value AndAlso (Not _pospaymentDetail Is Nothing) Then
					_pospaymentDetail.Clear()
				End If
				_alreadyFetchedPospaymentDetail = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many VendorPaymentVoucher</summary>
		Public Overridable ReadOnly Property VendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			Get
				' The getter passes False, so a reload is not forced here.
				Return GetMultiVendorPaymentVoucher(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchVendorPaymentVoucher
			End Get
			Set
				_alwaysFetchVendorPaymentVoucher = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property VendorPaymentVoucher!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorPaymentVoucher
			End Get
			Set
				' Resetting the flag from True to False empties the existing vendor payment
				' voucher collection.
				If _alreadyFetchedVendorPaymentVoucher AndAlso Not value AndAlso (Not _vendorPaymentVoucher Is Nothing) Then
					_vendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedVendorPaymentVoucher = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many VendorReceiptVoucher</summary>
		Public Overridable ReadOnly Property VendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			Get
				' The getter passes False, so a reload is not forced here.
				Return GetMultiVendorReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchVendorReceiptVoucher
			End Get
			Set
				_alwaysFetchVendorReceiptVoucher = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property VendorReceiptVoucher!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorReceiptVoucher
			End Get
			Set
				' Resetting the flag from True to False empties the existing vendor receipt
				' voucher collection.
				If _alreadyFetchedVendorReceiptVoucher AndAlso Not value AndAlso (Not _vendorReceiptVoucher Is Nothing) Then
					_vendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedVendorReceiptVoucher = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities. 
		''' Multiplicity of this side: One PaymentType to Many Withdrawal</summary>
		Public Overridable ReadOnly Property Withdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
			Get
				' The getter passes False, so a reload is not forced here.
				Return GetMultiWithdrawal(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for the referenced entities on the one side of the relationship.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchWithdrawal() As Boolean
			Get
				Return _alwaysFetchWithdrawal
			End Get
			Set
				_alwaysFetchWithdrawal = Value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which is true when the referenced entities on the one side of the relationship are already loaded.Property is not browsable in the IDE as it's used by O/R designer code and should not be used in end-user code. NOTE: setting the value to FALSE will NOT empty the collection in the property Withdrawal!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedWithdrawal() As Boolean
			Get
				Return _alreadyFetchedWithdrawal
			End Get
			Set
				' Resetting the flag from True to False empties the existing withdrawal
				' collection.
				If _alreadyFetchedWithdrawal AndAlso Not value AndAlso (Not _withdrawal Is Nothing) Then
					_withdrawal.Clear()
				End If
				_alreadyFetchedWithdrawal = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities, stored in the referenced intermediate table 'Withdrawal', via a many-to-many relation </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaWithdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				' These account cheques are reached through Withdrawal rows. The getter passes
				' False, so a reload is not forced here.
				Return GetMultiAccountChequeCollectionViaWithdrawal(False)
			End Get
		End Property

		''' <summary> Gets / sets the lazy loading flag for the property AccountChequeCollectionViaWithdrawal</summary>
		'''<remarks>true to always fetch the collection when the property is called, false to only fetch it once</remarks>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaWithdrawal
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaWithdrawal = Value
			End Set
		End Property

		''' <summary> Gets / Sets the lazy loading flag which is true when the property AccountChequeCollectionViaWithdrawal is already loaded  
		'''  Note: setting the value to FALSE will NOT empty the collection in the property AccountChequeCollectionViaWithdrawal!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaWithdrawal
			End Get
			Set
				' This many-to-many collection follows the same rule as the one-to-many ones: it
				' is cleared only on a True to False change when it exists.
				If _alreadyFetchedAccountChequeCollectionViaWithdrawal AndAlso Not value AndAlso (Not _accountChequeCollectionViaWithdrawal Is Nothing) Then
					_accountChequeCollectionViaWithdrawal.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaWithdrawal = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities, stored in the referenced intermediate table 'VendorPaymentVoucher', via a many-to-many relation </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				' These account cheques are reached through VendorPaymentVoucher rows. The same
				' cheque type is also exposed through other intermediate tables.
				Return GetMultiAccountChequeCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

		''' <summary> Gets / sets the lazy loading flag for the property AccountChequeCollectionViaVendorPaymentVoucher</summary>
		'''<remarks>true to always fetch the collection when the property is called, false to only fetch it once</remarks>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = Value
			End Set
		End Property

		''' <summary> Gets / Sets the lazy loading flag which is true when the property AccountChequeCollectionViaVendorPaymentVoucher is already loaded  
		'''  Note: setting the value to FALSE will NOT empty the collection in the property AccountChequeCollectionViaVendorPaymentVoucher!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher
			End Get
			Set
				' Resetting the flag from True to False empties the existing cheque collection for
				' this path only. The other cheque paths keep their contents.
				If _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (Not _accountChequeCollectionViaVendorPaymentVoucher Is Nothing) Then
					_accountChequeCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities, stored in the referenced intermediate table 'EmployeePaymentVoucher', via a many-to-many relation </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				' These account cheques are reached through EmployeePaymentVoucher rows, and the
				' getter passes False.
				Return GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		''' <summary> Gets / sets the lazy loading flag for the property AccountChequeCollectionViaEmployeePaymentVoucher</summary>
		'''<remarks>true to always fetch the collection when the property is called, false to only fetch it once</remarks>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property

		''' <summary> Gets / Sets the lazy loading flag which is true when the property AccountChequeCollectionViaEmployeePaymentVoucher is already loaded  
		'''  Note: setting the value to FALSE will NOT empty the collection in the property AccountChequeCollectionViaEmployeePaymentVoucher!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' Only this path's cheque collection is cleared, and only on a True to False
				' change.
				If _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not _accountChequeCollectionViaEmployeePaymentVoucher Is Nothing) Then
					_accountChequeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities, stored in the referenced intermediate table 'EmployeeSalaryDetail', via a many-to-many relation </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				' These account cheques are reached through EmployeeSalaryDetail rows, and the
				' getter passes False.
				Return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		''' <summary> Gets / sets the lazy loading flag for the property AccountChequeCollectionViaEmployeeSalaryDetail</summary>
		'''<remarks>true to always fetch the collection when the property is called, false to only fetch it once</remarks>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property

		''' <summary> Gets / Sets the lazy loading flag which is true when the property AccountChequeCollectionViaEmployeeSalaryDetail is already loaded  
		'''  Note: setting the value to FALSE will NOT empty the collection in the property AccountChequeCollectionViaEmployeeSalaryDetail!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' Only this path's cheque collection is cleared, and only on a True to False
				' change.
				If _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _accountChequeCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_accountChequeCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property

		''' <summary> Gets the related collection of entities, stored in the referenced intermediate table 'CustomerPaymentVoucher', via a many-to-many relation </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaCustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				' These account cheques are reached through CustomerPaymentVoucher rows, and the
				' getter passes False.
				Return GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

		''' <summary> Gets / sets the lazy loading flag for the property AccountChequeCollectionViaCustomerPaymentVoucher</summary>
		'''<remarks>true to always fetch the collection when the property is called, false to only fetch it once</remarks>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property

		''' <summary> Gets / Sets the lazy loading flag which is true when the property AccountChequeCollectionViaCustomerPaymentVoucher is already loaded  
		'''  Note: setting the value to FALSE will NOT empty the collection in the property AccountChequeCollectionViaCustomerPaymentVoucher!</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' Only this path's cheque collection is cleared, and only on a True to False
				' change.
				If _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not _accountChequeCollectionViaCustomerPaymentVoucher Is Nothing) Then
					_accountChequeCollectionViaCustomerPaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property


	End Class
End Namespace
