Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class CustomerEntityBase
		Inherits CommonEntityBase

#Region "PrefetchPathElement Creators"
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaCustomerAssetSale() As IPrefetchPathElement
			Get
				' Customer and Employee have no direct link, so this path walks through
				' CustomerAssetSale rows matched on StrCustomerId. The intermediate entity gets
				' the alias "CustomerAssetSale_" so its join stays distinct from other joins in
				' the same query. GetRelationsForField supplies the relations from the
				' intermediate rows on to Employee.
				Dim relationToTraverse As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrCustomerId
				' used alias
				relationToTraverse.SetAliases(String.Empty, "CustomerAssetSale_")
				' A maximum of 0 puts no cap on the rows fetched, and the two Nothing arguments
				' mean no sort and no extra filter. The property name tells the framework which
				' collection on each customer to fill.
				Return New PrefetchPathElement(New EmployeeCollection(), relationToTraverse, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaCustomerAssetSale"), "EmployeeCollectionViaCustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				' Payment types are reached through receipt vouchers matched on StrCustomerId. The
				' alias "CustomerReceiptVoucher_" keeps this join apart from the payment-voucher
				' path, which ends at the same entity type.
				Dim relationToTraverse As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCustomerId
				' used alias
				relationToTraverse.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				' No cap, sort or extra filter. The filled collection is
				' PaymentTypeCollectionViaCustomerReceiptVoucher, separate from the
				' payment-voucher one.
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationToTraverse, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaCustomerReceiptVoucher"), "PaymentTypeCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				' The same target type as the receipt-voucher path, reached through payment
				' vouchers instead. The distinct alias lets both paths sit in one prefetch without
				' their joins colliding.
				Dim relationToTraverse As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCustomerId
				' used alias
				relationToTraverse.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationToTraverse, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaCustomerPaymentVoucher"), "PaymentTypeCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaCustomerAssetSale() As IPrefetchPathElement
			Get
				' This uses the same relation and alias as the Employee path through
				' CustomerAssetSale. Only the far side, taken from GetRelationsForField, differs.
				Dim relationToTraverse As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrCustomerId
				' used alias
				relationToTraverse.SetAliases(String.Empty, "CustomerAssetSale_")
				Return New PrefetchPathElement(New WarehouseCollection(), relationToTraverse, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaCustomerAssetSale"), "WarehouseCollectionViaCustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaPos() As IPrefetchPathElement
			Get
				' Warehouses are reached through Pos rows matched on StrCustomerId. Each warehouse
				' path aliases its own intermediate table, so several can be combined in one
				' fetch.
				Dim relationToTraverse As IEntityRelation = Relations.PosEntityUsingStrCustomerId
				' used alias
				relationToTraverse.SetAliases(String.Empty, "Pos_")
				Return New PrefetchPathElement(New WarehouseCollection(), relationToTraverse, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaPos"), "WarehouseCollectionViaPos", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaCustomerSale() As IPrefetchPathElement
			Get
				' Warehouses are reached through CustomerSale rows. The alias "CustomerSale_"
				' separates this join from the other warehouse paths.
				Dim relationToTraverse As IEntityRelation = Relations.CustomerSaleEntityUsingStrCustomerId
				' used alias
				relationToTraverse.SetAliases(String.Empty, "CustomerSale_")
				Return New PrefetchPathElement(New WarehouseCollection(), relationToTraverse, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaCustomerSale"), "WarehouseCollectionViaCustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaCustomerReturn() As IPrefetchPathElement
			Get
				' Warehouses are reached through CustomerReturn rows, with their own alias.
				Dim relationToTraverse As IEntityRelation = Relations.CustomerReturnEntityUsingStrCustomerId
				' used alias
				relationToTraverse.SetAliases(String.Empty, "CustomerReturn_")
				Return New PrefetchPathElement(New WarehouseCollection(), relationToTraverse, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaCustomerReturn"), "WarehouseCollectionViaCustomerReturn", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaCustomerQuotation() As IPrefetchPathElement
			Get
				' Warehouses are reached through CustomerQuotation rows, with their own alias.
				Dim relationToTraverse As IEntityRelation = Relations.CustomerQuotationEntityUsingStrCustomerId
				' used alias
				relationToTraverse.SetAliases(String.Empty, "CustomerQuotation_")
				Return New PrefetchPathElement(New WarehouseCollection(), relationToTraverse, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaCustomerQuotation"), "WarehouseCollectionViaCustomerQuotation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaCustomerDeliveryNote() As IPrefetchPathElement
			Get
				' Warehouses are reached through CustomerDeliveryNote rows, with their own alias.
				Dim relationToTraverse As IEntityRelation = Relations.CustomerDeliveryNoteEntityUsingStrCustomerId
				' used alias
				relationToTraverse.SetAliases(String.Empty, "CustomerDeliveryNote_")
				Return New PrefetchPathElement(New WarehouseCollection(), relationToTraverse, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaCustomerDeliveryNote"), "WarehouseCollectionViaCustomerDeliveryNote", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' This is many-to-one: each customer points at one Account. The first relation
				' registered under "Account" is used directly, with no alias and no filter
				' relations. The (0) index fails if no relation is registered under that name.
				Return New PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), _
					CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
#End Region

		''' <summary>
		''' Gets the name of the entity type: Customer.
		''' </summary>
		<System.ComponentModel.Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' The framework reports this string as the entity's name, so changing it changes
				' how the type is identified by name.
				Return "CustomerEntity"
			End Get
		End Property
		''' <summary>
		''' Gets the custom properties which were defined in the XML mapping file via the &lt;customproperty&gt; element in &lt;customproperties&gt; section, for all the fields in the model of the type: Customer.  
		''' </summary>
		<System.ComponentModel.Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Generic.Dictionary(Of String, String) 
			Get
				Return CustomProperties 
			End Get
		End Property

		''' <summary>
		''' Gets the custom properties which were defined in the XML mapping file via the &lt;customproperty&gt; element in &lt;fieldcustomproperties&gt;, in property section to this Property.
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String)) 
			Get
				' This returns the Shared dictionary itself, so a change made through it is seen
				' by every Customer instance.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Gets the custom properties which were defined in the XML mapping file via the &lt;customproperty&gt; element in &lt;fieldcustomproperties&gt;, for all the fields in model of the type: Customer.  
		''' </summary>
		<System.ComponentModel.Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String)) 
			Get
				' This goes through the Shared property, so every instance returns the same
				' dictionary.
				Return FieldsCustomProperties
			End Get
		End Property

#Region "Class Property Declarations"
		''' <summary> The CntId property of the Entity Customer<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Passing True turns a NULL column into the type's default, so NULL and 0 read the
				' same here. There is no setter, so the value is never assigned through this
				' class.
				Return CType(GetValue(CustomerFieldIndex.CntId, True), Integer)
			End Get
		End Property


		''' <summary> The StrCustomerId property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrCustomerId() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrCustomerId, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrCustomerId, value, True)
			End Set
		End Property


		''' <summary> The StrCompanyNameEn property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrCompanyNameEn() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrCompanyNameEn, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrCompanyNameEn, value, True)
			End Set
		End Property


		''' <summary> The StrCompanyNameAr property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrCompanyNameAr() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrCompanyNameAr, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrCompanyNameAr, value, True)
			End Set
		End Property


		''' <summary> The StrContactName property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrContactName() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrContactName, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrContactName, value, True)
			End Set
		End Property


		''' <summary> The StrAddress property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrAddress() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrAddress, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrAddress, value, True)
			End Set
		End Property


		''' <summary> The StrPobox property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrPobox() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrPobox, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrPobox, value, True)
			End Set
		End Property


		''' <summary> The StrPostalCode property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrPostalCode() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrPostalCode, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrPostalCode, value, True)
			End Set
		End Property


		''' <summary> The StrCountry property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrCountry() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrCountry, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrCountry, value, True)
			End Set
		End Property


		''' <summary> The StrJobTitle property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrJobTitle() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrJobTitle, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrJobTitle, value, True)
			End Set
		End Property


		''' <summary> The StrDepartment property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrDepartment() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrDepartment, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrDepartment, value, True)
			End Set
		End Property


		''' <summary> The StrTelephone property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrTelephone() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrTelephone, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrTelephone, value, True)
			End Set
		End Property


		''' <summary> The StrFacsimile property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrFacsimile() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrFacsimile, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrFacsimile, value, True)
			End Set
		End Property


		''' <summary> The StrMobile property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrMobile() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrMobile, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrMobile, value, True)
			End Set
		End Property


		''' <summary> The StrPager property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrPager() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrPager, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrPager, value, True)
			End Set
		End Property


		''' <summary> The StrEmail property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrEmail() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrEmail, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrEmail, value, True)
			End Set
		End Property


		''' <summary> The StrWebPage property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrWebPage() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrWebPage, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrWebPage, value, True)
			End Set
		End Property


		''' <summary> The StrRemarks property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrRemarks, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrRemarks, value, True)
			End Set
		End Property


		''' <summary> The IntPriceLevel property of the Entity Customer<br/><br/></summary>
		Public Overridable Property IntPriceLevel() As Integer
			Get
				' A NULL price level reads as 0, the same as a stored 0.
				Return CType(GetValue(CustomerFieldIndex.IntPriceLevel, True), Integer)
			End Get
			Set
				SetValue(CustomerFieldIndex.IntPriceLevel, value, True)
			End Set
		End Property


		''' <summary> The BlnCreditCustomer property of the Entity Customer<br/><br/></summary>
		Public Overridable Property BlnCreditCustomer() As Boolean
			Get
				' A NULL flag reads as False, so an unset credit flag and an explicit False look
				' identical to callers.
				Return CType(GetValue(CustomerFieldIndex.BlnCreditCustomer, True), Boolean)
			End Get
			Set
				SetValue(CustomerFieldIndex.BlnCreditCustomer, value, True)
			End Set
		End Property


		''' <summary> The BlnBlackList property of the Entity Customer<br/><br/></summary>
		Public Overridable Property BlnBlackList() As Boolean
			Get
				' A NULL blacklist flag reads as False, the same as "not blacklisted".
				Return CType(GetValue(CustomerFieldIndex.BlnBlackList, True), Boolean)
			End Get
			Set
				SetValue(CustomerFieldIndex.BlnBlackList, value, True)
			End Set
		End Property


		''' <summary> The BlnActive property of the Entity Customer<br/><br/></summary>
		Public Overridable Property BlnActive() As Boolean
			Get
				' A NULL active flag reads as False, the same as "inactive".
				Return CType(GetValue(CustomerFieldIndex.BlnActive, True), Boolean)
			End Get
			Set
				SetValue(CustomerFieldIndex.BlnActive, value, True)
			End Set
		End Property


		''' <summary> The StrAccountId property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrAccountId() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrAccountId, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrAccountId, value, True)
			End Set
		End Property


		''' <summary> The StrWarehouseId property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrWarehouseId() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrWarehouseId, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrWarehouseId, value, True)
			End Set
		End Property


		''' <summary> The DecOpeningBalance property of the Entity Customer<br/><br/></summary>
		Public Overridable Property DecOpeningBalance() As Nullable(Of Double)
			Get
				' Passing False keeps a database NULL as Nothing. A customer with no opening
				' balance therefore reads as Nothing, not 0. The other fields pass True and so
				' cannot tell a NULL from a stored default.
				Dim value As Object = GetValue(CustomerFieldIndex.DecOpeningBalance, False)
				If value Is Nothing Then
					Return Nothing
				Else
					' A boxed Double unboxes directly into Nullable(Of Double), so this cast
					' succeeds for any non-NULL stored value.
					Return DirectCast(value, Nullable(Of Double))
				End If
			End Get
			Set
				SetValue(CustomerFieldIndex.DecOpeningBalance, value, True)
			End Set
		End Property


		''' <summary> The DtmOpeningBalanceDate property of the Entity Customer<br/><br/></summary>
		Public Overridable Property DtmOpeningBalanceDate() As Nullable(Of DateTime)
			Get
				' Passing False keeps a NULL date as Nothing, so "no opening balance date" stays
				' distinct from any real or default date.
				Dim value As Object = GetValue(CustomerFieldIndex.DtmOpeningBalanceDate, False)
				If value Is Nothing Then
					Return Nothing
				Else
					' A boxed DateTime unboxes directly into Nullable(Of DateTime), so any
					' non-NULL stored date passes this cast.
					Return DirectCast(value, Nullable(Of DateTime))
				End If
			End Get
			Set
				SetValue(CustomerFieldIndex.DtmOpeningBalanceDate, value, True)
			End Set
		End Property


		''' <summary> The BlnAllocated property of the Entity Customer<br/><br/></summary>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(GetValue(CustomerFieldIndex.BlnAllocated, True), Boolean)
			End Get
			Set
				SetValue(CustomerFieldIndex.BlnAllocated, value, True)
			End Set
		End Property


		''' <summary> The DecAmountAllocated property of the Entity Customer<br/><br/></summary>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				' A NULL allocated amount reads as 0, unlike DecOpeningBalance, which keeps NULL
				' as Nothing.
				Return CType(GetValue(CustomerFieldIndex.DecAmountAllocated, True), Double)
			End Get
			Set
				SetValue(CustomerFieldIndex.DecAmountAllocated, value, True)
			End Set
		End Property


		''' <summary> The SintRecVer property of the Entity Customer<br/><br/></summary>
		Public Overridable Property SintRecVer() As Short
			Get
				' Short holds -32768 to 32767; no value outside that range can be assigned through
				' this property.
				Return CType(GetValue(CustomerFieldIndex.SintRecVer, True), Short)
			End Get
			Set
				SetValue(CustomerFieldIndex.SintRecVer, value, True)
			End Set
		End Property


		''' <summary> The DtmDateEntered property of the Entity Customer<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				' The type is not nullable, so a NULL entry date reads as the type's default
				' rather than as Nothing.
				Return CType(GetValue(CustomerFieldIndex.DtmDateEntered, True), DateTime)
			End Get
			Set
				SetValue(CustomerFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property


		''' <summary> The StrUserName property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrUserName, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrUserName, value, True)
			End Set
		End Property


		''' <summary> The StrTerminalName property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrTerminalName, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrTerminalName, value, True)
			End Set
		End Property


		''' <summary> The StrVer property of the Entity Customer<br/><br/></summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(CustomerFieldIndex.StrVer, True), String)
			End Get
			Set
				SetValue(CustomerFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary> Gets the related entities of type 'CustomerAssetSaleEntity' </summary>
		Public Overridable ReadOnly Property CustomerAssetSale() As CustomerAssetSaleCollection
			Get
				' Passes False, so reading this property does not by itself force a new query.
				' Whether rows are loaded depends on AlwaysFetchCustomerAssetSale and
				' AlreadyFetchedCustomerAssetSale.
				Return GetMultiCustomerAssetSale(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerAssetSale. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerAssetSale() As Boolean
			Get
				Return _alwaysFetchCustomerAssetSale
			End Get
			Set
				' Only the flag is stored; nothing is fetched until the collection property is
				' read.
				_alwaysFetchCustomerAssetSale = value
			End Set
		End Property

		''' <summary>Gets / sets if CustomerAssetSale is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerAssetSale() As Boolean
			Get
				Return _alreadyFetchedCustomerAssetSale
			End Get
			Set
				' A clear happens only when the flag goes from True to False and the collection
				' already exists. Setting True, or setting False again, leaves the contents alone.
				' Emptying the cached entities first means the next read fills an empty collection
				' rather than mixing stale rows with new ones. Setting True fetches nothing; it
				' only marks whatever is held as current.
				If _alreadyFetchedCustomerAssetSale AndAlso Not value AndAlso (Not _customerAssetSale Is Nothing) Then
					_customerAssetSale.Clear()
				End If
				_alreadyFetchedCustomerAssetSale = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'CustomerCreditMemoEntity' </summary>
		Public Overridable ReadOnly Property CustomerCreditMemo() As CustomerCreditMemoCollection
			Get
				' Passes False, so the read relies on the AlwaysFetch and AlreadyFetched flags
				' instead of forcing a refetch.
				Return GetMultiCustomerCreditMemo(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerCreditMemo. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerCreditMemo() As Boolean
			Get
				Return _alwaysFetchCustomerCreditMemo
			End Get
			Set
				_alwaysFetchCustomerCreditMemo = value
			End Set
		End Property

		''' <summary>Gets / sets if CustomerCreditMemo is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerCreditMemo() As Boolean
			Get
				Return _alreadyFetchedCustomerCreditMemo
			End Get
			Set
				' Same rule as the other AlreadyFetched setters: only a True-to-False change on an
				' existing collection empties it, so stale memos are dropped before the next read.
				If _alreadyFetchedCustomerCreditMemo AndAlso Not value AndAlso (Not _customerCreditMemo Is Nothing) Then
					_customerCreditMemo.Clear()
				End If
				_alreadyFetchedCustomerCreditMemo = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'CustomerDebitMemoEntity' </summary>
		Public Overridable ReadOnly Property CustomerDebitMemo() As CustomerDebitMemoCollection
			Get
				Return GetMultiCustomerDebitMemo(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerDebitMemo. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerDebitMemo() As Boolean
			Get
				Return _alwaysFetchCustomerDebitMemo
			End Get
			Set
				_alwaysFetchCustomerDebitMemo = value
			End Set
		End Property

		''' <summary>Gets / sets if CustomerDebitMemo is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerDebitMemo() As Boolean
			Get
				Return _alreadyFetchedCustomerDebitMemo
			End Get
			Set
				' Only a True-to-False change on an existing collection empties it; False while
				' already False, or True, keeps the held entities.
				If _alreadyFetchedCustomerDebitMemo AndAlso Not value AndAlso (Not _customerDebitMemo Is Nothing) Then
					_customerDebitMemo.Clear()
				End If
				_alreadyFetchedCustomerDebitMemo = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'CustomerDeliveryNoteEntity' </summary>
		Public Overridable ReadOnly Property CustomerDeliveryNote() As CustomerDeliveryNoteCollection
			Get
				Return GetMultiCustomerDeliveryNote(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerDeliveryNote. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerDeliveryNote() As Boolean
			Get
				Return _alwaysFetchCustomerDeliveryNote
			End Get
			Set
				_alwaysFetchCustomerDeliveryNote = value
			End Set
		End Property

		''' <summary>Gets / sets if CustomerDeliveryNote is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerDeliveryNote() As Boolean
			Get
				Return _alreadyFetchedCustomerDeliveryNote
			End Get
			Set
				' Only a True-to-False change on an existing collection empties it, so the next
				' read starts from an empty collection.
				If _alreadyFetchedCustomerDeliveryNote AndAlso Not value AndAlso (Not _customerDeliveryNote Is Nothing) Then
					_customerDeliveryNote.Clear()
				End If
				_alreadyFetchedCustomerDeliveryNote = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'CustomerPaymentVoucherEntity' </summary>
		Public Overridable ReadOnly Property CustomerPaymentVoucher() As CustomerPaymentVoucherCollection
			Get
				' Passes False; a fresh query depends on the flags, not on this call.
				Return GetMultiCustomerPaymentVoucher(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerPaymentVoucher. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerPaymentVoucher
			End Get
			Set
				_alwaysFetchCustomerPaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets / sets if CustomerPaymentVoucher is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerPaymentVoucher
			End Get
			Set
				' Only a True-to-False change on an existing collection empties it; setting True
				' does not load vouchers.
				If _alreadyFetchedCustomerPaymentVoucher AndAlso Not value AndAlso (Not _customerPaymentVoucher Is Nothing) Then
					_customerPaymentVoucher.Clear()
				End If
				_alreadyFetchedCustomerPaymentVoucher = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'CustomerQuotationEntity' </summary>
		Public Overridable ReadOnly Property CustomerQuotation() As CustomerQuotationCollection
			Get
				Return GetMultiCustomerQuotation(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerQuotation. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerQuotation() As Boolean
			Get
				Return _alwaysFetchCustomerQuotation
			End Get
			Set
				_alwaysFetchCustomerQuotation = value
			End Set
		End Property

		''' <summary>Gets / sets if CustomerQuotation is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerQuotation() As Boolean
			Get
				Return _alreadyFetchedCustomerQuotation
			End Get
			Set
				' Only a True-to-False change on an existing collection empties it, so stale
				' quotations are not kept after a reset.
				If _alreadyFetchedCustomerQuotation AndAlso Not value AndAlso (Not _customerQuotation Is Nothing) Then
					_customerQuotation.Clear()
				End If
				_alreadyFetchedCustomerQuotation = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'CustomerReceiptVoucherEntity' </summary>
		Public Overridable ReadOnly Property CustomerReceiptVoucher() As CustomerReceiptVoucherCollection
			Get
				Return GetMultiCustomerReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerReceiptVoucher. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerReceiptVoucher
			End Get
			Set
				_alwaysFetchCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets / sets if CustomerReceiptVoucher is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerReceiptVoucher
			End Get
			Set
				' Only a True-to-False change on an existing collection empties it; the flag is
				' stored either way.
				If _alreadyFetchedCustomerReceiptVoucher AndAlso Not value AndAlso (Not _customerReceiptVoucher Is Nothing) Then
					_customerReceiptVoucher.Clear()
				End If
				_alreadyFetchedCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'CustomerReturnEntity' </summary>
		Public Overridable ReadOnly Property CustomerReturn() As CustomerReturnCollection
			Get
				Return GetMultiCustomerReturn(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerReturn. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerReturn() As Boolean
			Get
				Return _alwaysFetchCustomerReturn
			End Get
			Set
				_alwaysFetchCustomerReturn = value
			End Set
		End Property

		''' <summary>Gets / sets if CustomerReturn is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerReturn() As Boolean
			Get
				Return _alreadyFetchedCustomerReturn
			End Get
			Set
				' Only a True-to-False change on an existing collection empties it, so the next
				' read does not return old returns.
				If _alreadyFetchedCustomerReturn AndAlso Not value AndAlso (Not _customerReturn Is Nothing) Then
					_customerReturn.Clear()
				End If
				_alreadyFetchedCustomerReturn = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'CustomerSaleEntity' </summary>
		Public Overridable ReadOnly Property CustomerSale() As CustomerSaleCollection
			Get
				' Passes False; repeated reads reuse the held collection unless the flags say
				' otherwise.
				Return GetMultiCustomerSale(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerSale. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerSale() As Boolean
			Get
				Return _alwaysFetchCustomerSale
			End Get
			Set
				_alwaysFetchCustomerSale = value
			End Set
		End Property

		''' <summary>Gets / sets if CustomerSale is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerSale() As Boolean
			Get
				Return _alreadyFetchedCustomerSale
			End Get
			Set
				' Only a True-to-False change on an existing collection empties it; setting True
				' marks the held sales as current without a query.
				If _alreadyFetchedCustomerSale AndAlso Not value AndAlso (Not _customerSale Is Nothing) Then
					_customerSale.Clear()
				End If
				_alreadyFetchedCustomerSale = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'CustomerServiceSaleEntity' </summary>
		Public Overridable ReadOnly Property CustomerServiceSale() As CustomerServiceSaleCollection
			Get
				Return GetMultiCustomerServiceSale(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerServiceSale. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerServiceSale() As Boolean
			Get
				Return _alwaysFetchCustomerServiceSale
			End Get
			Set
				_alwaysFetchCustomerServiceSale = value
			End Set
		End Property

		''' <summary>Gets / sets if CustomerServiceSale is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerServiceSale() As Boolean
			Get
				Return _alreadyFetchedCustomerServiceSale
			End Get
			Set
				' Only a True-to-False change on an existing collection empties it, so the next
				' read starts empty.
				If _alreadyFetchedCustomerServiceSale AndAlso Not value AndAlso (Not _customerServiceSale Is Nothing) Then
					_customerServiceSale.Clear()
				End If
				_alreadyFetchedCustomerServiceSale = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'PosEntity' </summary>
		Public Overridable ReadOnly Property Pos() As PosCollection
			Get
				Return GetMultiPos(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for Pos. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPos() As Boolean
			Get
				Return _alwaysFetchPos
			End Get
			Set
				_alwaysFetchPos = value
			End Set
		End Property

		''' <summary>Gets / sets if Pos is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPos() As Boolean
			Get
				Return _alreadyFetchedPos
			End Get
			Set
				' Only a True-to-False change on an existing collection empties it; a collection
				' never created is left as Nothing.
				If _alreadyFetchedPos AndAlso Not value AndAlso (Not _pos Is Nothing) Then
					_pos.Clear()
				End If
				_alreadyFetchedPos = value
			End Set
		End Property

		''' <summary> Represents the navigator to the related entity of type 'AccountChequeEntity', via an intermediate collection of type 'CustomerPaymentVoucherCollection'</summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaCustomerPaymentVoucher() As AccountChequeCollection
			Get
				' The cheques come through the customer's payment vouchers. Passing False means
				' the flags decide whether a query runs.
				Return GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for AccountChequeCollectionViaCustomerPaymentVoucher. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets / sets if AccountChequeCollectionViaCustomerPaymentVoucher is already fetched. Setting it to False (only allowed to do so) will make sure the next time it's fetched, it will fetch it again from the persistent storage.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' Only a True-to-False change on an existing collection empties it. The cheques
				' here are reached through payment vouchers, so clearing drops only the cached
				' cheques, not the vouchers.
				If _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not _accountChequeCollectionViaCustomerPaymentVoucher Is Nothing) Then
					_accountChequeCollectionViaCustomerPaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		''' <summary> Represents the navigator to the related entity of type 'BankEntity', via an intermediate collection of type 'CustomerReceiptVoucherCollection'</summary>
		Public Overridable ReadOnly Property BankCollectionViaCustomerReceiptVoucher() As BankCollection
			Get
				' The banks come through the customer's receipt vouchers. Passing False leaves the
				' refetch decision to the flags.
				Return GetMultiBankCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for BankCollectionViaCustomerReceiptVoucher. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaCustomerReceiptVoucher
			End Get
			Set
				' Only the flag is stored; no banks are loaded until
				' BankCollectionViaCustomerReceiptVoucher is read.
				_alwaysFetchBankCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

#End Region

	End Class
End Namespace
