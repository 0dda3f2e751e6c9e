Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'PaymentVoucher'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class PaymentVoucherEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _paymentVoucherDetail As PaymentVoucherDetailCollection
		''' <summary>
		''' alwaysFetch forces a query on every read. alreadyFetched suppresses the lazy query once
		''' the collection has been loaded.
		''' </summary>
		Private _alwaysFetchPaymentVoucherDetail, _alreadyFetchedPaymentVoucherDetail As Boolean
		Private WithEvents _accountCollectionViaPaymentVoucherDetail As AccountCollection
		Private _alwaysFetchAccountCollectionViaPaymentVoucherDetail, _alreadyFetchedAccountCollectionViaPaymentVoucherDetail As Boolean
		Private WithEvents _account As AccountEntity
		''' <summary>
		''' Per n:1 relation: always fetch on every read, already fetched, and whether a miss yields
		''' a blank entity instead of Nothing.
		''' </summary>
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		Private WithEvents _bank As BankEntity
		Private _alwaysFetchBank, _alreadyFetchedBank, _bankReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		''' <summary>
		''' Shared by all instances and filled once by the shared constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

#Region "Class Property Declarations"
		''' <summary>General property added by LLBLGen Pro. </summary>
		Public Shared Shadows ReadOnly Property Relations() As PaymentVoucherRelations
			Get
				' A new relations object is built on every access; nothing is cached between
				' calls.
				Return New PaymentVoucherRelations()
			End Get
		End Property

		''' <summary>STATIC CUSTOM property added by LLBLGen Pro. </summary>
		Public Shared Shadows ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>STATIC prefetch path added by LLBLGen Pro. Used for designtime support.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentVoucherDetail() As IPrefetchPathElement
			Get
				' PaymentVoucherEntity is this entity's type, the same one LLBLGenProEntityTypeValue
				' returns. The name "PaymentVoucherDetail" must be a key in GetRelationsForField,
				' whose first relation is used.
				Return New PrefetchPathElement(New PaymentVoucherDetailCollection(), DirectCast(GetRelationsForField("PaymentVoucherDetail")(0), IEntityRelation), CInt(EntityType.PaymentVoucherEntity), CInt(EntityType.PaymentVoucherDetailEntity), 0, Nothing, Nothing, Nothing, "PaymentVoucherDetail", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>STATIC prefetch path added by LLBLGen Pro. Used for designtime support.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaPaymentVoucherDetail() As IPrefetchPathElement
			Get
				Dim _relation As IEntityRelation = PaymentVoucherEntityBase.Relations.PaymentVoucherDetailEntityUsingStrPaymentVoucherId
				' The detail side is aliased "PaymentVoucherDetail_" to match the join returned by
				' GetRelationsForField for this field.
				_relation.SetAliases(String.Empty, "PaymentVoucherDetail_")
				' The first relation links voucher to detail. The full two-step chain is passed
				' separately as the relations of the many-to-many path.
				Return New PrefetchPathElement(New AccountCollection(), _relation, CInt(EntityType.PaymentVoucherEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaPaymentVoucherDetail"), "AccountCollectionViaPaymentVoucherDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>STATIC prefetch path added by LLBLGen Pro. Used for designtime support.</summary>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' The name "Account" must be a key in GetRelationsForField; its first relation is
				' used.
				Return New PrefetchPathElement(New AccountCollection(), DirectCast(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.PaymentVoucherEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>STATIC prefetch path added by LLBLGen Pro. Used for designtime support.</summary>
		Public Shared ReadOnly Property PrefetchPathBank() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New BankCollection(), DirectCast(GetRelationsForField("Bank")(0), IEntityRelation), CInt(EntityType.PaymentVoucherEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, Nothing, "Bank", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>STATIC prefetch path added by LLBLGen Pro. Used for designtime support.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CurrencyCollection(), DirectCast(GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.PaymentVoucherEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>CUSTOM property added by LLBLGen Pro.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "PaymentVoucherEntity"
			End Get
		End Property

		''' <summary>CUSTOM property added by LLBLGen Pro.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>CUSTOM property added by LLBLGen Pro.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>CUSTOM property added by LLBLGen Pro.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Property mapped on database field: 'PaymentVoucher"."CntID<br/><br/></summary>
		Public Overridable ReadOnly Property CntId As Integer
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.CntId, True), Integer)
			End Get
		End Property

		Public Overridable Property StrPaymentVoucherId As String
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.StrPaymentVoucherId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(PaymentVoucherFieldIndex.StrPaymentVoucherId, value, True)
			End Set
		End Property

		Public Overridable Property IntPaymentType As Integer
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.IntPaymentType, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(PaymentVoucherFieldIndex.IntPaymentType, value, True)
			End Set
		End Property

		Public Overridable Property IntPaymentTypeId As Integer
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.IntPaymentTypeId, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(PaymentVoucherFieldIndex.IntPaymentTypeId, value, True)
			End Set
		End Property

		Public Overridable Property DtmDate As DateTime
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.DtmDate, True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(PaymentVoucherFieldIndex.DtmDate, value, True)
			End Set
		End Property

		Public Overridable Property StrCurrencyId As String
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.StrCurrencyId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(PaymentVoucherFieldIndex.StrCurrencyId, value, True)
			End Set
		End Property

		Public Overridable Property DecExchangeRate As Double
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.DecExchangeRate, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(PaymentVoucherFieldIndex.DecExchangeRate, value, True)
			End Set
		End Property

		Public Overridable Property DecAmountRate As Double
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.DecAmountRate, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(PaymentVoucherFieldIndex.DecAmountRate, value, True)
			End Set
		End Property

		Public Overridable Property DecAmount As Double
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.DecAmount, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(PaymentVoucherFieldIndex.DecAmount, value, True)
			End Set
		End Property

		Public Overridable Property StrChequeNo As String
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.StrChequeNo, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(PaymentVoucherFieldIndex.StrChequeNo, value, True)
			End Set
		End Property

		Public Overridable Property DtmChequeDate As Nullable(Of DateTime)
			Get
				' Passes False, so a stored NULL comes back as Nothing. The other getters pass
				' True and get the type default supplied through CreateTypeDefaultValueProvider.
				Return CType(GetValue(PaymentVoucherFieldIndex.DtmChequeDate, False), Nullable(Of DateTime))
			End Get
			Set(ByVal value As Nullable(Of DateTime))
				SetValue(PaymentVoucherFieldIndex.DtmChequeDate, value, True)
			End Set
		End Property

		Public Overridable Property StrBankId As String
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.StrBankId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(PaymentVoucherFieldIndex.StrBankId, value, True)
			End Set
		End Property

		Public Overridable Property StrAccountId As String
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.StrAccountId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(PaymentVoucherFieldIndex.StrAccountId, value, True)
			End Set
		End Property

		Public Overridable Property StrRemarks As String
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.StrRemarks, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(PaymentVoucherFieldIndex.StrRemarks, value, True)
			End Set
		End Property

		Public Overridable Property StrManualVoucherNumber As String
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.StrManualVoucherNumber, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(PaymentVoucherFieldIndex.StrManualVoucherNumber, value, True)
			End Set
		End Property

		Public Overridable Property IntMaxLineNoDetail As Integer
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.IntMaxLineNoDetail, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(PaymentVoucherFieldIndex.IntMaxLineNoDetail, value, True)
			End Set
		End Property

		Public Overridable Property BlnPosted As Boolean
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.BlnPosted, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(PaymentVoucherFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		Public Overridable Property DtmPostedDate As Nullable(Of DateTime)
			Get
				' Passes False, so a voucher never posted can show Nothing here rather than a
				' default date.
				Return CType(GetValue(PaymentVoucherFieldIndex.DtmPostedDate, False), Nullable(Of DateTime))
			End Get
			Set(ByVal value As Nullable(Of DateTime))
				SetValue(PaymentVoucherFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		Public Overridable Property StrGeneralLedgerId As String
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.StrGeneralLedgerId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(PaymentVoucherFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property

		Public Overridable Property BlnReconciled As Boolean
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.BlnReconciled, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(PaymentVoucherFieldIndex.BlnReconciled, value, True)
			End Set
		End Property

		Public Overridable Property DecAmountReconciled As Double
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.DecAmountReconciled, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(PaymentVoucherFieldIndex.DecAmountReconciled, value, True)
			End Set
		End Property

		Public Overridable Property BlnVoid As Boolean
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.BlnVoid, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(PaymentVoucherFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		Public Overridable Property SintRecVer As Short
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.SintRecVer, True), Short)
			End Get
			Set(ByVal value As Short)
				SetValue(PaymentVoucherFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		Public Overridable Property DtmDateEntered As DateTime
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.DtmDateEntered, True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(PaymentVoucherFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		Public Overridable Property StrUserName As String
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.StrUserName, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(PaymentVoucherFieldIndex.StrUserName, value, True)
			End Set
		End Property

		Public Overridable Property StrTerminalName As String
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.StrTerminalName, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(PaymentVoucherFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		Public Overridable Property StrVer As String
			Get
				Return CType(GetValue(PaymentVoucherFieldIndex.StrVer, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(PaymentVoucherFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary> Gets the PaymentVoucherDetailCollection collection instance. If it hasn't been fetched yet, it will fetch it from the persistent storage.</summary>
		Public Overridable ReadOnly Property PaymentVoucherDetail() As PaymentVoucherDetailCollection
			Get
				Return GetMultiPaymentVoucherDetail(False)
			End Get
		End Property

		''' <summary>Property, sets whether or not the Relation is always fetched</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentVoucherDetail() As Boolean
			Get
				Return _alwaysFetchPaymentVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPaymentVoucherDetail = value
			End Set
		End Property

		''' <summary>Property, returns whether or not the Relation has already been fetched</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentVoucherDetail() As Boolean
			Get
				Return _alreadyFetchedPaymentVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False also empties the collection, so the next
				' PaymentVoucherDetail read refetches into an empty collection instead of adding
				' to stale rows. Setting it to True loads nothing; it only suppresses the lazy
				' fetch.
				If _alreadyFetchedPaymentVoucherDetail AndAlso Not value AndAlso (_paymentVoucherDetail IsNot Nothing) Then
					_paymentVoucherDetail.Clear()
				End If
				_alreadyFetchedPaymentVoucherDetail = value
			End Set
		End Property

		''' <summary> Gets the AccountCollection collection instance, which will be fetched from the persistent storage
		''' using a refetchstrategy which uses an intermediate table.</summary>	
		Public Overridable ReadOnly Property AccountCollectionViaPaymentVoucherDetail() As AccountCollection
			Get
				Return GetMultiAccountCollectionViaPaymentVoucherDetail(False)
			End Get
		End Property

		''' <summary>Property, sets whether or not the Relation is always fetched</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaPaymentVoucherDetail() As Boolean
			Get
				Return _alwaysFetchAccountCollectionViaPaymentVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountCollectionViaPaymentVoucherDetail = value
			End Set
		End Property

		''' <summary>Property, returns whether or not the Relation has already been fetched</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaPaymentVoucherDetail() As Boolean
			Get
				Return _alreadyFetchedAccountCollectionViaPaymentVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False empties the collection, so the next read
				' starts from nothing. Setting it to True only suppresses the lazy fetch.
				If _alreadyFetchedAccountCollectionViaPaymentVoucherDetail AndAlso Not value AndAlso (_accountCollectionViaPaymentVoucherDetail IsNot Nothing) Then
					_accountCollectionViaPaymentVoucherDetail.Clear()
				End If
				_alreadyFetchedAccountCollectionViaPaymentVoucherDetail = value
			End Set
		End Property

		''' <summary> Gets the AccountEntity instance. If it hasn't been fetched yet, it will fetch it from the persistent storage.</summary>
		<Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				Return GetSingleAccount(False)
			End Get
			Set(ByVal value As AccountEntity)
				' While deserializing, the link is wired directly, without calling into the
				' account.
				If Me.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					' Nothing detaches through the current account's UnsetRelatedEntity; if no
					' account is held, the assignment does nothing. A different account attaches
					' through its own SetRelatedEntity. Assigning the instance already held does
					' nothing.
					If value Is Nothing Then
						If _account IsNot Nothing Then
							_account.UnsetRelatedEntity(Me, "PaymentVoucher")
						End If
					Else
						If _account IsNot value Then
							value.SetRelatedEntity(Me, "PaymentVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Property, sets whether or not the Relation is always fetched</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return _alwaysFetchAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccount = value
			End Set
		End Property

		''' <summary>Property, returns whether or not the Relation has already been fetched</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return _alreadyFetchedAccount
			End Get
			Set(ByVal value As Boolean)
				' Resetting the flag drops only the cached reference. StrAccountId is left alone,
				' so the next Account read fetches by that key again. Setting True while no
				' account is held makes Account return Nothing without a query, unless
				' AlwaysFetchAccount is set.
				If _alreadyFetchedAccount AndAlso Not value Then
					_account = Nothing
				End If
				_alreadyFetchedAccount = value
			End Set
		End Property

		''' <summary>Property, returns whether or not the Account relation is a Lazy Load relation, but has the Lazy Loading disabled by the developer (so won't be executed)</summary>
		<Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return _accountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_accountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets the BankEntity instance. If it hasn't been fetched yet, it will fetch it from the persistent storage.</summary>
		<Browsable(False)> _
		Public Overridable Property Bank() As BankEntity
			Get
				Return GetSingleBank(False)
			End Get
			Set(ByVal value As BankEntity)
				' While deserializing, the link is wired directly, without calling into the bank.
				If Me.IsDeserializing Then
					SetupSyncBank(value)
				Else
					' Nothing detaches through the current bank. A different bank attaches through
					' its own SetRelatedEntity. The same instance is ignored.
					If value Is Nothing Then
						If _bank IsNot Nothing Then
							_bank.UnsetRelatedEntity(Me, "PaymentVoucher")
						End If
					Else
						If _bank IsNot value Then
							value.SetRelatedEntity(Me, "PaymentVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Property, sets whether or not the Relation is always fetched</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBank() As Boolean
			Get
				Return _alwaysFetchBank
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBank = value
			End Set
		End Property

		''' <summary>Property, returns whether or not the Relation has already been fetched</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBank() As Boolean
			Get
				Return _alreadyFetchedBank
			End Get
			Set(ByVal value As Boolean)
				' Only the cached bank is dropped. StrBankId is kept, so the next Bank read
				' fetches by it.
				If _alreadyFetchedBank AndAlso Not value Then
					_bank = Nothing
				End If
				_alreadyFetchedBank = value
			End Set
		End Property

		''' <summary>Property, returns whether or not the Bank relation is a Lazy Load relation, but has the Lazy Loading disabled by the developer (so won't be executed)</summary>
		<Browsable(False)> _
		Public Property BankReturnsNewIfNotFound() As Boolean
			Get
				Return _bankReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_bankReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets the CurrencyEntity instance. If it hasn't been fetched yet, it will fetch it from the persistent storage.</summary>
		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(False)
			End Get
			Set(ByVal value As CurrencyEntity)
				' While deserializing, the link is wired directly, without calling into the
				' currency.
				If Me.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					' Nothing detaches through the current currency. A different currency attaches
					' through its own SetRelatedEntity. The same instance is ignored.
					If value Is Nothing Then
						If _currency IsNot Nothing Then
							_currency.UnsetRelatedEntity(Me, "PaymentVoucher")
						End If
					Else
						If _currency IsNot value Then
							value.SetRelatedEntity(Me, "PaymentVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Property, sets whether or not the Relation is always fetched</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrency = value
			End Set
		End Property

		''' <summary>Property, returns whether or not the Relation has already been fetched</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set(ByVal value As Boolean)
				' Only the cached currency is dropped. StrCurrencyId is kept, so the next Currency
				' read fetches by it.
				If _alreadyFetchedCurrency AndAlso Not value Then
					_currency = Nothing
				End If
				_alreadyFetchedCurrency = value
			End Set
		End Property

		''' <summary>Property, returns whether or not the Currency relation is a Lazy Load relation, but has the Lazy Loading disabled by the developer (so won't be executed)</summary>
		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_currencyReturnsNewIfNotFound = value
			End Set
		End Property

		<Browsable(False), _
			 XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This entity takes part in no inheritance hierarchy, so no subtype resolution is
				' needed.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>CUSTOM property added by LLBLGen Pro.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The same value is passed as the first entity type to every prefetch path element
				' above.
				Return CInt(EntityType.PaymentVoucherEntity)
			End Get
		End Property
#End Region

#Region "Class Member/Constructors"
		''' <summary> Private constructor for deserialization and cloning; it passes the info and context to the base class for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			'these members could be optimized, however as they're not used in a typical app (only in an n-tier with client profile) we'll forget it.
			_paymentVoucherDetail = DirectCast(info.GetValue("_paymentVoucherDetail", GetType(PaymentVoucherDetailCollection)), PaymentVoucherDetailCollection)
			_alwaysFetchPaymentVoucherDetail = info.GetBoolean("_alwaysFetchPaymentVoucherDetail")
			_alreadyFetchedPaymentVoucherDetail = info.GetBoolean("_alreadyFetchedPaymentVoucherDetail")

			_accountCollectionViaPaymentVoucherDetail = DirectCast(info.GetValue("_accountCollectionViaPaymentVoucherDetail", GetType(AccountCollection)), AccountCollection)
			_alwaysFetchAccountCollectionViaPaymentVoucherDetail = info.GetBoolean("_alwaysFetchAccountCollectionViaPaymentVoucherDetail")
			_alreadyFetchedAccountCollectionViaPaymentVoucherDetail = info.GetBoolean("_alreadyFetchedAccountCollectionViaPaymentVoucherDetail")
			_account = DirectCast(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			If (Not _account Is Nothing) Then
				' Event handlers are not serialized, so AfterSave is rewired on each restored
				' related entity that is not Nothing.
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")
			_bank = DirectCast(info.GetValue("_bank", GetType(BankEntity)), BankEntity)
			If (Not _bank Is Nothing) Then
				AddHandler _bank.AfterSave, AddressOf OnEntityAfterSave
			End If
			_bankReturnsNewIfNotFound = info.GetBoolean("_bankReturnsNewIfNotFound")
			_alwaysFetchBank = info.GetBoolean("_alwaysFetchBank")
			_alreadyFetchedBank = info.GetBoolean("_alreadyFetchedBank")
			_currency = DirectCast(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If (Not _currency Is Nothing) Then
				AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")


			' Runs only after every member above has been restored.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Static CTor for setting up custom property hashstables. Is executed before the first instance of this entity object (or derived objects) is constructed. </summary>

		Shared Sub New()
			' Runs once, before the first instance of this class or a derived class is created.
			' The shared dictionaries are therefore built once and shared by every voucher.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> Default constructor.</summary>
		Public Sub New()
			' Builds an empty voucher with no validator; nothing is read from storage.
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucher which data should be fetched into this PaymentVoucher object</param>
		Public Sub New(ByVal strPaymentVoucherId As String)
			' Fetches at once; when no row has this key the instance stays new.
			InitClassFetch(strPaymentVoucherId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucher which data should be fetched into this PaymentVoucher object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strPaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strPaymentVoucherId, Nothing, prefetchPathToUse)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucher which data should be fetched into this PaymentVoucher object</param>
		''' <param name="validator">The custom validator object for this PaymentVoucherEntity</param>
		Public Sub New(ByVal strPaymentVoucherId As String, ByVal validator As IValidator)
			InitClassFetch(strPaymentVoucherId, validator, Nothing)
		End Sub

#End Region

#Region "Public and Protected Methods"
		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed foreign key leaves the cached entity pointing at the wrong row. The entity
			' is detached with resetFKFields False, so the value just written is kept. The fetched
			' flag is then cleared, so the next read fetches by the new key.
			Select Case CType(fieldIndex, PaymentVoucherFieldIndex)
				Case PaymentVoucherFieldIndex.StrCurrencyId
					DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False
				Case PaymentVoucherFieldIndex.StrBankId
					DesetupSyncBank(True, False)
					_alreadyFetchedBank = False
				Case PaymentVoucherFieldIndex.StrAccountId
					DesetupSyncAccount(True, False)
					_alreadyFetchedAccount = False
				Case Else
					' Fields that are not foreign keys of this entity get the base handling.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After ReadXml the flags are derived from what the XML held. An empty collection or a
			' missing entity counts as not fetched, so the first access queries the database.
			_alreadyFetchedPaymentVoucherDetail = (_paymentVoucherDetail.Count > 0)
			_alreadyFetchedAccountCollectionViaPaymentVoucherDetail = (_accountCollectionViaPaymentVoucherDetail.Count > 0)
			_alreadyFetchedAccount = Not (_account Is Nothing)
			_alreadyFetchedBank = Not (_bank Is Nothing)
			_alreadyFetchedCurrency = Not (_currency Is Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' A name not listed falls through and an empty collection is returned, not an error.
			' The prefetch path properties take item (0) of the result, so every name they pass
			' must be listed here.
			Select Case fieldName
				Case "Account"
					toReturn.Add(PaymentVoucherEntityBase.Relations.AccountEntityUsingStrAccountId)
				Case "Bank"
					toReturn.Add(PaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId)
				Case "Currency"
					toReturn.Add(PaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId)
				Case "PaymentVoucherDetail"
					toReturn.Add(PaymentVoucherEntityBase.Relations.PaymentVoucherDetailEntityUsingStrPaymentVoucherId)
				Case "AccountCollectionViaPaymentVoucherDetail"
					' The aliases chain the join: the voucher is "PaymentVoucherEntity__", the
					' detail is "PaymentVoucherDetail_", and the account is unaliased. The filter
					' in GetMultiAccountCollectionViaPaymentVoucherDetail uses the voucher alias.
					' The prefetch path property uses the detail alias. These strings must change
					' together.
					toReturn.Add(PaymentVoucherEntityBase.Relations.PaymentVoucherDetailEntityUsingStrPaymentVoucherId, "PaymentVoucherEntity__", "PaymentVoucherDetail_", JoinHint.None)
					toReturn.Add(PaymentVoucherDetailEntityBase.Relations.AccountEntityUsingStrAccountId, "PaymentVoucherDetail_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toAdd As IEntity
			Dim collectionToAdd As IEntityCollection = Nothing
			toAdd = Nothing
			collectionToAdd = Nothing
			' A voucher marked for deletion writes Nothing for every related object, so only its
			' flags and fields travel. The deserializing constructor then reads Nothing back into
			' these members.
			If Not MarkedForDeletion Then
				collectionToAdd = _paymentVoucherDetail
			End If
			info.AddValue("_paymentVoucherDetail", collectionToAdd)
			info.AddValue("_alwaysFetchPaymentVoucherDetail", _alwaysFetchPaymentVoucherDetail)
			info.AddValue("_alreadyFetchedPaymentVoucherDetail", _alreadyFetchedPaymentVoucherDetail)
			collectionToAdd = Nothing
			If Not MarkedForDeletion Then
				collectionToAdd = _accountCollectionViaPaymentVoucherDetail
			End If
			info.AddValue("_accountCollectionViaPaymentVoucherDetail", collectionToAdd)
			info.AddValue("_alwaysFetchAccountCollectionViaPaymentVoucherDetail", _alwaysFetchAccountCollectionViaPaymentVoucherDetail)
			info.AddValue("_alreadyFetchedAccountCollectionViaPaymentVoucherDetail", _alreadyFetchedAccountCollectionViaPaymentVoucherDetail)
			toAdd = Nothing
			If Not MarkedForDeletion Then
				toAdd = _account
			End If
			info.AddValue("_account", toAdd)
			info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)
			toAdd = Nothing
			If Not MarkedForDeletion Then
				toAdd = _bank
			End If
			info.AddValue("_bank", toAdd)
			info.AddValue("_bankReturnsNewIfNotFound", _bankReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBank", _alwaysFetchBank)
			info.AddValue("_alreadyFetchedBank", _alreadyFetchedBank)
			toAdd = Nothing
			If Not MarkedForDeletion Then
				toAdd = _currency
			End If
			info.AddValue("_currency", toAdd)
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)
			' The base class adds its own data after this class's members.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' Each flag is set before the assignment. It is therefore already True when the link
			' is wired up, and a following read does not trigger a lazy fetch.
			Select Case propertyName
				Case "Account"
					_alreadyFetchedAccount = True
					Me.Account = DirectCast(entity, AccountEntity)
				Case "Bank"
					_alreadyFetchedBank = True
					Me.Bank = DirectCast(entity, BankEntity)
				Case "Currency"
					_alreadyFetchedCurrency = True
					Me.Currency = DirectCast(entity, CurrencyEntity)
				Case "PaymentVoucherDetail"
					_alreadyFetchedPaymentVoucherDetail = True
					' A Nothing entity still marks the collection as fetched and leaves its
					' contents as they are.
					If Not entity Is Nothing Then
						Me.PaymentVoucherDetail.Add(DirectCast(entity, PaymentVoucherDetailEntity))
					End If
				Case "AccountCollectionViaPaymentVoucherDetail"
					_alreadyFetchedAccountCollectionViaPaymentVoucherDetail = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaPaymentVoucherDetail.Add(DirectCast(entity, AccountEntity))
					End If
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Unlike SetRelatedEntityProperty, no fetched flag is set here.
			' AccountCollectionViaPaymentVoucherDetail and any other name are ignored.
			Select Case fieldName
				Case "Account"
					SetupSyncAccount(relatedEntity)
				Case "Bank"
					SetupSyncBank(relatedEntity)
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "PaymentVoucherDetail"
					' Added straight to the member collection rather than through the lazy getter,
					' so no fetch is triggered.
					_paymentVoucherDetail.Add(DirectCast(relatedEntity, PaymentVoucherDetailEntity))
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity() </summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' The n:1 links are detached with signalRelatedEntity False and resetFKFields True.
			' signalRelatedEntityManyToOne is used only for the detail removal.
			Select Case fieldName
				Case "Account"
					DesetupSyncAccount(False, True)
				Case "Bank"
					DesetupSyncBank(False, True)
				Case "Currency"
					DesetupSyncCurrency(False, True)
				Case "PaymentVoucherDetail"
					MyBase.PerformRelatedEntityRemoval(_paymentVoucherDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always returns an empty list.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Lists only related entities currently held; nothing is fetched to build the list.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			If Not _account Is Nothing Then
				toReturn.Add(_account)
			End If
			If Not _bank Is Nothing Then
				toReturn.Add(_bank)
			End If
			If Not _currency Is Nothing Then
				toReturn.Add(_currency)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			' Only the detail collection is listed. The account collection reached through the
			' details is not.
			toReturn.Add(_paymentVoucherDetail)
			Return toReturn
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucher which data should be fetched into this PaymentVoucher object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPaymentVoucherId As String) As Boolean
			Return FetchUsingPK(strPaymentVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucher which data should be fetched into this PaymentVoucher object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strPaymentVoucherId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucher which data should be fetched into this PaymentVoucher object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strPaymentVoucherId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucher which data should be fetched into this PaymentVoucher object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strPaymentVoucherId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the current key value. If StrPaymentVoucherId was changed in memory, the row
			' for the new key is loaded.
			Return Fetch(Me.StrPaymentVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PaymentVoucherFieldIndex) As Boolean
			' Reads IsNull on the field object, which reflects the value loaded from storage, not
			' the current value. Compare TestCurrentFieldValueForNull.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PaymentVoucherFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PaymentVoucherRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'PaymentVoucherDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		Public Function GetMultiPaymentVoucherDetail(ByVal forceFetch As Boolean) As PaymentVoucherDetailCollection
			' Uses the collection's current factory, so a factory set by an earlier call stays in
			' effect.
			Return GetMultiPaymentVoucherDetail(forceFetch, _paymentVoucherDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'PaymentVoucherDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		Public Function GetMultiPaymentVoucherDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentVoucherDetailCollection
			Return GetMultiPaymentVoucherDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'PaymentVoucherDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		Public Function GetMultiPaymentVoucherDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As PaymentVoucherDetailCollection
			Return GetMultiPaymentVoucherDetail(forceFetch, _paymentVoucherDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'PaymentVoucherDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		Public Overridable Function GetMultiPaymentVoucherDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As PaymentVoucherDetailCollection
			' Plain Or is used, not OrElse, so all three flags are checked. A fetch happens when
			' the details are not yet fetched, when forced, or when AlwaysFetch is set. It never
			' happens while this entity is being serialized, deserialized or used in a designer.
			' In those states the current collection is returned without a query.
			If (Not _alreadyFetchedPaymentVoucherDetail Or forceFetch Or _alwaysFetchPaymentVoucherDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Only enlisted when not already part of the transaction, so repeated reads do not
				' add the collection twice.
				If MyBase.ParticipatesInTransaction AndAlso Not _paymentVoucherDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_paymentVoucherDetail)
				End If
				' Without forceFetch the collection is not cleared first, so fetched rows are
				' added to whatever it already holds, including unsaved additions. With forceFetch
				' it is cleared and pending changes in it are discarded.
				_paymentVoucherDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					' A factory passed here replaces the collection's factory for all later
					' fetches, not just this one.
					_paymentVoucherDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Passing this entity as the one side limits the details to those of this voucher.
				' Filter narrows the result further and may be Nothing.
				_paymentVoucherDetail.GetMultiManyToOne(Nothing, Me, Filter)
				' Reset straight after the fetch, so a later GetMulti on this collection by other
				' code clears it as usual.
				_paymentVoucherDetail.SuppressClearInGetMulti = False
				_alreadyFetchedPaymentVoucherDetail = True
			End If
			Return _paymentVoucherDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PaymentVoucherDetail'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersPaymentVoucherDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applied on the next fetch. An already fetched collection is not re-sorted or trimmed
			' until it is fetched again.
			_paymentVoucherDetail.SortClauses = sortClauses
			_paymentVoucherDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		Public Function GetMultiAccountCollectionViaPaymentVoucherDetail(ByVal forceFetch As Boolean) As AccountCollection
			' Uses the collection's current factory, so a factory set by an earlier call stays in
			' effect.
			Return GetMultiAccountCollectionViaPaymentVoucherDetail(forceFetch, _accountCollectionViaPaymentVoucherDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		Public Overridable Function GetMultiAccountCollectionViaPaymentVoucherDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
			If (Not _alreadyFetchedAccountCollectionViaPaymentVoucherDetail Or forceFetch Or _alwaysFetchAccountCollectionViaPaymentVoucherDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _accountCollectionViaPaymentVoucherDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_accountCollectionViaPaymentVoucherDetail)
				End If
				' Built on each call from the current StrPaymentVoucherId, so a key changed in
				' memory is used on the next fetch.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "PaymentVoucherEntity__" must match the alias given to the voucher
				' side of the join in
				' GetRelationsForField("AccountCollectionViaPaymentVoucherDetail"). Otherwise the
				' predicate names an alias the query does not define.
				filter.Add(New FieldCompareValuePredicate(PaymentVoucherFields.StrPaymentVoucherId, ComparisonOperator.Equal, Me.StrPaymentVoucherId, "PaymentVoucherEntity__"))
				_accountCollectionViaPaymentVoucherDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_accountCollectionViaPaymentVoucherDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Accounts are reached through the detail table: the voucher is joined to its
				' details, and the details to their accounts.
				_accountCollectionViaPaymentVoucherDetail.GetMulti(filter, GetRelationsForField("AccountCollectionViaPaymentVoucherDetail"))
				_accountCollectionViaPaymentVoucherDetail.SuppressClearInGetMulti = False
				_alreadyFetchedAccountCollectionViaPaymentVoucherDetail = True
			End If
			Return _accountCollectionViaPaymentVoucherDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaPaymentVoucherDetail'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaPaymentVoucherDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applied on the next fetch of the account collection; already loaded accounts are
			' left as they are.
			_accountCollectionViaPaymentVoucherDetail.SortClauses = sortClauses
			_accountCollectionViaPaymentVoucherDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount() As AccountEntity
			Return GetSingleAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			' Same gate as the detail collection: fetch when not yet fetched, when forced, or when
			' AlwaysFetch is set, but never during serialization, deserialization or design mode.
			' In those states the cached _account, which may be Nothing, is returned unchanged.
			If (Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As AccountEntity
				' When lazy loading is off for this relation no query is issued. fetchResult then
				' stays False, and the ReturnsNewIfNotFound rules below decide what is returned.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				newEntity = New AccountEntity()
				If MyBase.ParticipatesInTransaction Then
					' Enlisted before FetchUsingPK so the lookup runs on the same transaction as
					' this voucher.
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrAccountId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' With an active context, the instance the context already holds for this
						' key is used instead of the freshly fetched one. Within the context, one
						' in-memory object per account is shared.
						newEntity = DirectCast(MyBase.ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.Account = newEntity
				Else
					If _accountReturnsNewIfNotFound Then
						' When nothing was fetched and ReturnsNewIfNotFound is set, an empty new
						' entity replaces the reference only if lazy loading actually ran or no
						' account is held yet. If lazy loading is off and an account was assigned
						' in memory, that account is kept.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _account Is Nothing) Then
							Me.Account = newEntity
						End If
					Else
						Me.Account = Nothing
					End If
				End If
				' The flag follows the fetch result, not the branch taken. After a miss it stays
				' False even though a blank entity may have been assigned, so the next Account
				' read queries again.
				_alreadyFetchedAccount = fetchResult
				' The blank entity was enlisted before the fetch. When no row came back it is
				' taken out again, so the transaction does not carry an entity that was never
				' loaded.
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _account
		End Function

		''' <summary>Retrieves the related entity of type 'BankEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'BankEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBank() As BankEntity
			Return GetSingleBank(False)
		End Function

		''' <summary>Retrieves the related entity of type 'BankEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'BankEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBank(ByVal forceFetch As Boolean) As BankEntity
			' Same gate as GetSingleAccount: no query during serialization, deserialization or
			' design mode.
			If (Not _alreadyFetchedBank Or forceFetch Or _alwaysFetchBank) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As BankEntity
				' With lazy loading off, no query runs and the ReturnsNewIfNotFound rules below
				' apply.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.BankEntityUsingStrBankId)
				newEntity = New BankEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrBankId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' The context's instance for this key replaces the fetched one, so the
						' same bank object is shared within the context.
						newEntity = DirectCast(MyBase.ActiveContext.Get(newEntity), BankEntity)
					End If
					Me.Bank = newEntity
				Else
					If _bankReturnsNewIfNotFound Then
						' A blank bank replaces the reference only if lazy loading ran or no bank
						' is held yet. A bank assigned in memory survives when lazy loading is
						' off.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _bank Is Nothing) Then
							Me.Bank = newEntity
						End If
					Else
						Me.Bank = Nothing
					End If
				End If
				' Stays False after a miss, so the next Bank read queries again.
				_alreadyFetchedBank = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					' The blank entity enlisted before the fetch is removed from the transaction
					' when nothing was loaded.
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _bank
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' Same gate as GetSingleAccount: no query during serialization, deserialization or
			' design mode.
			If (Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As CurrencyEntity
				' With lazy loading off, no query runs and the ReturnsNewIfNotFound rules below
				' apply.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				newEntity = New CurrencyEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' The context's instance for this key replaces the fetched one, so the
						' same currency object is shared within the context.
						newEntity = DirectCast(MyBase.ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				Else
					If _currencyReturnsNewIfNotFound Then
						' A blank currency replaces the reference only if lazy loading ran or no
						' currency is held yet. A currency assigned in memory survives when lazy
						' loading is off.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _currency Is Nothing) Then
							Me.Currency = newEntity
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				' Stays False after a miss, so the next Currency read queries again.
				_alreadyFetchedCurrency = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					' The blank entity enlisted before the fetch is removed from the transaction
					' when nothing was loaded.
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Both collections are set unconditionally because InitClassMembers always creates
			' them. The single related entities may still be Nothing.
			_paymentVoucherDetail.ActiveContext = MyBase.ActiveContext
			_accountCollectionViaPaymentVoucherDetail.ActiveContext = MyBase.ActiveContext
			If Not _account Is Nothing Then
				_account.ActiveContext = MyBase.ActiveContext
			End If
			If Not _bank Is Nothing Then
				_bank.ActiveContext = MyBase.ActiveContext
			End If
			If Not _currency Is Nothing Then
				_currency.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As PaymentVoucherDAO = DirectCast(CreateDAOInstance(), PaymentVoucherDAO)
			' Runs on the entity's current transaction, if any.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As PaymentVoucherDAO = DirectCast(CreateDAOInstance(), PaymentVoucherDAO)
			' Runs on the entity's current transaction, if any.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As PaymentVoucherDAO = DirectCast(CreateDAOInstance(), PaymentVoucherDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			MyBase.Fields = CreateFields()
			' Marked new, so a later save inserts rather than updates.
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' Overridable so a derived entity can supply its own field set.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentVoucherEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Single related entities may be Nothing when not loaded. Both collections are present
			' once InitClassMembers has run.
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("Account", _account)
			toReturn.Add("Bank", _bank)
			toReturn.Add("Currency", _currency)
			toReturn.Add("PaymentVoucherDetail", _paymentVoucherDetail)
			toReturn.Add("AccountCollectionViaPaymentVoucherDetail", _accountCollectionViaPaymentVoucherDetail)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucher which data should be fetched into this PaymentVoucher object</param>
		''' <param name="validator">The validator object for this PaymentVoucherEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strPaymentVoucherId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			' Members are built before the fields here, the reverse of InitClassEmpty. Both must
			' be in place before Fetch, which may fill related members through a prefetch path.
			InitClassMembers()
			MyBase.Fields = CreateFields()
			' The fields must exist before Fetch writes the key into them. If no row matches, the
			' entity stays new and keeps the requested key.
			Dim wasSuccesful As Boolean = Fetch(strPaymentVoucherId, prefetchPathToUse, Nothing, Nothing)
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub
#End Region

#Region "Private Methods"
		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			_paymentVoucherDetail = New PaymentVoucherDetailCollection(New PaymentVoucherDetailEntityFactory())
			_paymentVoucherDetail.SetContainingEntityInfo(Me, "PaymentVoucher")
			_alwaysFetchPaymentVoucherDetail = False
			_alreadyFetchedPaymentVoucherDetail = False
			_accountCollectionViaPaymentVoucherDetail = New AccountCollection(New AccountEntityFactory())
			_alwaysFetchAccountCollectionViaPaymentVoucherDetail = False
			_alreadyFetchedAccountCollectionViaPaymentVoucherDetail = False
			_account = Nothing
			' Defaults to True, so a failed or skipped lazy fetch of Account yields an empty new
			' AccountEntity instead of Nothing.
			_accountReturnsNewIfNotFound = True
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False
			_bank = Nothing
			' Defaults to True, so Bank yields an empty new BankEntity when nothing is found.
			_bankReturnsNewIfNotFound = True
			_alwaysFetchBank = False
			_alreadyFetchedBank = False
			_currency = Nothing
			' Defaults to True, so Currency yields an empty new CurrencyEntity when nothing is
			' found.
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = False
			_alreadyFetchedCurrency = False


			' Runs after every member is set, so injected values are not overwritten by the
			' defaults above.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Method which initializes the hashtables for the FieldNames and ValueStrings and custom property hashtable.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			' Each field gets its own dictionary. Reusing one instance would make all fields share
			' one set of custom properties. The keys are the property names.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("StrPaymentVoucherId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("IntPaymentType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("StrChequeNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("DtmChequeDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("StrBankId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("StrManualVoucherNumber", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("IntMaxLineNoDetail", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("BlnReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("DecAmountReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()

			_fieldsCustomProperties.Add("StrVer", fieldHashtable)

		End Sub

#Region "Sync Account"
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The handler passed must match the one given at setup so it can be unhooked. The
			' index array names StrAccountId as the field to reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "PaymentVoucher", resetFKFields, New Integer() {CInt(PaymentVoucherFieldIndex.StrAccountId)})
			' Cleared only after the base call, which still needs the old reference to unhook it.
			_account = Nothing
		End Sub

		''' <summary>Sets the related entity property to the specified value. If the value is nothing, the field
		''' on this object which holds the relation is reset. If the value is different than the current value, the 'old' related entity is
		''' de-referenced, which makes it subject to garbage collection.</summary>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Reassigning the same instance is skipped, so its handlers and the FK field are not
			' torn down and rebuilt.
			If _account IsNot relatedEntity Then
				' The old link is detached with resetFKFields True, naming StrAccountId to be
				' reset. DesetupSyncAccount ends by setting _account to Nothing, so the new value
				' has to be stored after this call.
				DesetupSyncAccount(True, True)
				_account = DirectCast(relatedEntity, AccountEntity)
				' Receives _alreadyFetchedAccount, which SetRelatedEntityProperty sets to True
				' before assigning.
				PerformSetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender">The object which fired the event.</param>
		''' <param name="e">The actual event data. This object's PropertyName property is used
		''' to distinguisch which property of a related entity changed.</param>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName

				Case Else
					' no foreign key fields set, so nothing to set dirty.

			End Select
		End Sub
#End Region

#Region "Sync Bank"
		Private Sub DesetupSyncBank(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The index array names StrBankId as the field reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_bank, New PropertyChangedEventHandler(AddressOf OnBankPropertyChanged), "Bank", Relations.BankEntityUsingStrBankId, True, signalRelatedEntity, "PaymentVoucher", resetFKFields, New Integer() {CInt(PaymentVoucherFieldIndex.StrBankId)})
			_bank = Nothing
		End Sub

		''' <summary>Sets the related entity property to the specified value. If the value is nothing, the field
		''' on this object which holds the relation is reset. If the value is different than the current value, the 'old' related entity is
		''' de-referenced, which makes it subject to garbage collection.</summary>
		Private Sub SetupSyncBank(ByVal relatedEntity As IEntity)
			' Same instance is skipped, leaving handlers and StrBankId untouched.
			If _bank IsNot relatedEntity Then
				' DesetupSyncBank ends by setting _bank to Nothing, so the new value is stored
				' afterwards.
				DesetupSyncBank(True, True)
				_bank = DirectCast(relatedEntity, BankEntity)
				PerformSetupSyncRelatedEntity(_bank, New PropertyChangedEventHandler(AddressOf OnBankPropertyChanged), "Bank", Relations.BankEntityUsingStrBankId, True, _alreadyFetchedBank, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender">The object which fired the event.</param>
		''' <param name="e">The actual event data. This object's PropertyName property is used
		''' to distinguisch which property of a related entity changed.</param>
		Private Sub OnBankPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName

				Case Else
					' no foreign key fields set, so nothing to set dirty.

			End Select
		End Sub
#End Region

#Region "Sync Currency"
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The index array names StrCurrencyId as the field reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "PaymentVoucher", resetFKFields, New Integer() {CInt(PaymentVoucherFieldIndex.StrCurrencyId)})
			_currency = Nothing
		End Sub

		''' <summary>Sets the related entity property to the specified value. If the value is nothing, the field
		''' on this object which holds the relation is reset. If the value is different than the current value, the 'old' related entity is
		''' de-referenced, which makes it subject to garbage collection.</summary>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Same instance is skipped, leaving handlers and StrCurrencyId untouched.
			If _currency IsNot relatedEntity Then
				' DesetupSyncCurrency ends by setting _currency to Nothing, so the new value is
				' stored afterwards.
				DesetupSyncCurrency(True, True)
				_currency = DirectCast(relatedEntity, CurrencyEntity)
				PerformSetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender">The object which fired the event.</param>
		''' <param name="e">The actual event data. This object's PropertyName property is used
		''' to distinguisch which property of a related entity changed.</param>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName

				Case Else
					' no foreign key fields set, so nothing to set dirty.

			End Select
		End Sub
#End Region

#End Region

		''' <summary> Retrieves the entity object with the specified PK value from the persistent datasource. Doesn't return data if an Refresh is requested and the Entity is dirty.</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucher which data should be fetched into this PaymentVoucher object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to use for this entity Fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strPaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Try
				OnFetch()
				' __LLBLGENPRO_USER_CODE_REGION_START BeforeFetch
				' __LLBLGENPRO_USER_CODE_REGION_END
				Dim dao As IDao = CreateDAOInstance()
				' __LLBLGENPRO_USER_CODE_REGION_START AuthorizeFetch
				' __LLBLGENPRO_USER_CODE_REGION_END
				Me.Fields(PaymentVoucherFieldIndex.StrPaymentVoucherId).ForcedCurrentValueWrite(strPaymentVoucherId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' __LLBLGENPRO_USER_CODE_REGION_START AfterFetch
				' __LLBLGENPRO_USER_CODE_REGION_END
				toReturn = (Me.Fields.State = EntityState.Fetched)
			Finally
				' Runs even when the DAO throws. The exception still reaches the caller and no
				' value is returned.
				OnFetchComplete()
			End Try
			Return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtables
		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreatePaymentVoucherDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New PaymentVoucherEntityFactory()
		End Function

#Region "Field Information"
#End Region

#Region "Nested Types"
		''' <summary>Class which contains the names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings are the names matched in GetRelationsForField,
			''' SetRelatedEntityProperty, SetRelatedEntity and GetRelatedData. Renaming one side
			''' breaks the lookup.
			''' </summary>
			Public Shared ReadOnly Account As String = "Account"
			Public Shared ReadOnly Bank As String = "Bank"
			Public Shared ReadOnly Currency As String = "Currency"
			Public Shared ReadOnly PaymentVoucherDetail As String = "PaymentVoucherDetail"
			Public Shared ReadOnly AccountCollectionViaPaymentVoucherDetail As String = "AccountCollectionViaPaymentVoucherDetail"

			''' <summary>
			''' Private, so this holder of names is never instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region
	End Class
End Namespace
