Imports System
Imports System.Collections.Generic
Imports System.Collections
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	' __LLBLGENPRO_USER_CODE_REGION_START AdditionalNamespaces
	' __LLBLGENPRO_USER_CODE_REGION_END

	''' <summary>
	''' Base class for the EmployeePurposeEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class EmployeePurposeEntityBase
		Inherits CommonEntityBase
		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembers
		' __LLBLGENPRO_USER_CODE_REGION_END
		Private WithEvents _employeePaymentVoucher As EmployeePaymentVoucherCollection
		Private _alwaysFetchEmployeePaymentVoucher As Boolean
		Private _alreadyFetchedEmployeePaymentVoucher As Boolean
		Private WithEvents _employeeReceiptVoucher As EmployeeReceiptVoucherCollection
		Private _alwaysFetchEmployeeReceiptVoucher As Boolean
		Private _alreadyFetchedEmployeeReceiptVoucher As Boolean
		Private WithEvents _accountChequeCollectionViaEmployeePaymentVoucher As AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher As Boolean
		Private _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _bankCollectionViaEmployeeReceiptVoucher As BankCollection
		Private _alwaysFetchBankCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaEmployeeReceiptVoucher As BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _bankAccountCollectionViaEmployeePaymentVoucher As BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher As Boolean
		Private _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaEmployeeReceiptVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _cashAccountCollectionViaEmployeePaymentVoucher As CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher As Boolean
		Private _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _currencyCollectionViaEmployeePaymentVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher As Boolean
		Private _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _currencyCollectionViaEmployeeReceiptVoucher As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _employeeCollectionViaEmployeePaymentVoucher As EmployeeCollection
		Private _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher As Boolean
		Private _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _employeeCollectionViaEmployeeReceiptVoucher As EmployeeCollection
		Private _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaEmployeeReceiptVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher As Boolean
		Private _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher As Boolean
		Private WithEvents _paymentTypeCollectionViaEmployeePaymentVoucher As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher As Boolean
		Private _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher As Boolean
		Private WithEvents _account As AccountEntity
		Private _alwaysFetchAccount As Boolean
		Private _alreadyFetchedAccount As Boolean
		Private _accountReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Custom Property Hashtables Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Shared Sub New()
			' Runs once per type. The dictionaries it fills are shared by every instance.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Only the twelve field names added below get an entry, each starting with an empty
			' dictionary.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			' Reassigned for each field, so each name gets its own dictionary rather than a shared
			' one.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' CntId property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			' IntFiscalYear property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			' StrEmployeePurposeId property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeePurposeId", fieldHashtable)
			' StrPurposeFor property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPurposeFor", fieldHashtable)
			' StrDescriptionEn property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			' StrDescriptionAr property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			' StrAccountId property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
			' SintRecVer property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			' DtmDateEntered property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			' StrUserName property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			' StrTerminalName property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			' StrVer property
			fieldHashtable  = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub
#End Region

#Region "Class Constructors"
		''' <summary> Initializes a new instance of the <see cref="EmployeePurposeEntityBase"/> class using  
		''' an empty key (so a new entity!) </summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> Initializes a new instance of the <see cref="EmployeePurposeEntity"/> class using  
		''' a new Validator object. </summary>
		''' <param name="strEmployeePurposeId">PK value for EmployeePurpose which data should be fetched into this EmployeePurpose object</param>
		Public Sub New(ByVal strEmployeePurposeId As System.String) 
			Me.InitClassFetch(strEmployeePurposeId, Nothing, Nothing)
		End Sub

		''' <summary> Initializes a new instance of the <see cref="EmployeePurposeEntity"/> class using  
		''' a new Validator object. </summary>
		''' <param name="strEmployeePurposeId">PK value for EmployeePurpose which data should be fetched into this EmployeePurpose object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch</param>
		Public Sub New(ByVal strEmployeePurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath) 
			Me.InitClassFetch(strEmployeePurposeId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> Initializes a new instance of the <see cref="EmployeePurposeEntity"/> class using  
		''' the specified Validator object. </summary>
		''' <param name="strEmployeePurposeId">PK value for EmployeePurpose which data should be fetched into this EmployeePurpose object</param>
		''' <param name="validator">The custom validator object for this EmployeePurposeEntity</param>
		Public Sub New(ByVal strEmployeePurposeId As System.String, ByVal validator As IValidator) 
			Me.InitClassFetch(strEmployeePurposeId, validator, Nothing)
		End Sub
			
		''' <summary> Protected constructor, for (de)serialization. </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base state is restored first.
			MyBase.New(info, context)
			' Each name read here must have been added by GetObjectData; GetValue and GetBoolean
			' throw a SerializationException for a missing name. For an entity serialized while
			' marked for deletion, the collections come back as Nothing.
			Me._employeePaymentVoucher = CType(info.GetValue("_employeePaymentVoucher", GetType(EmployeePaymentVoucherCollection)), EmployeePaymentVoucherCollection)
			Me._alwaysFetchEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePaymentVoucher")
			Me._alreadyFetchedEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePaymentVoucher")

			Me._employeeReceiptVoucher = CType(info.GetValue("_employeeReceiptVoucher", GetType(EmployeeReceiptVoucherCollection)), EmployeeReceiptVoucherCollection)
			Me._alwaysFetchEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeReceiptVoucher")
			Me._alreadyFetchedEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeReceiptVoucher")
			Me._accountChequeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaEmployeePaymentVoucher", GetType(AccountChequeCollection)), AccountChequeCollection)
			Me._alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher")
			Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher")

			Me._bankCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_bankCollectionViaEmployeeReceiptVoucher", GetType(BankCollection)), BankCollection)
			Me._alwaysFetchBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher")
			Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher")
			Me._bankAccountCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaEmployeeReceiptVoucher", GetType(BankAccountCollection)), BankAccountCollection)
			Me._alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher")
			Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher")
			Me._bankAccountCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_bankAccountCollectionViaEmployeePaymentVoucher", GetType(BankAccountCollection)), BankAccountCollection)
			Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher")
			Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher")

			Me._cashAccountCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaEmployeeReceiptVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher")
			Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher")
			Me._cashAccountCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_cashAccountCollectionViaEmployeePaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher")
			Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher")

			Me._currencyCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_currencyCollectionViaEmployeePaymentVoucher", GetType(CurrencyCollection)), CurrencyCollection)
			Me._alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher")
			Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher")
			Me._currencyCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_currencyCollectionViaEmployeeReceiptVoucher", GetType(CurrencyCollection)), CurrencyCollection)
			Me._alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher")
			Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher")

			Me._employeeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_employeeCollectionViaEmployeePaymentVoucher", GetType(EmployeeCollection)), EmployeeCollection)
			Me._alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher")
			Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher")
			Me._employeeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_employeeCollectionViaEmployeeReceiptVoucher", GetType(EmployeeCollection)), EmployeeCollection)
			Me._alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher")
			Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher")

			Me._paymentTypeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher")
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher")
			Me._paymentTypeCollectionViaEmployeePaymentVoucher = CType(info.GetValue("_paymentTypeCollectionViaEmployeePaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher")
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher")
			Me._account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			' Event handlers are not serialized, so the AfterSave subscription on the account is
			' attached again here. Without it, OnEntityAfterSave would not run after that account
			' is saved.
			If (Not Me._account Is Nothing) Then
				AddHandler Me._account.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			Me._alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			Me._alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			' Runs after every member has been restored, so the fixup sees the complete state.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Performs the desync setup when a FK field has been changed. The entity field will be switched and the
		''' current related entity, if any, will be unset as related entity.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim typedFieldIndex As EmployeePurposeFieldIndex = CType(fieldIndex, EmployeePurposeFieldIndex)
			Select Case typedFieldIndex
				' Writing StrAccountId directly leaves the loaded Account pointing at the old key.
				Case EmployeePurposeFieldIndex.StrAccountId
					' The account is unlinked with its side signalled, but the FK is not reset,
					' because that would wipe the value just written.
					Me.DesetupSyncAccount(True, False)
					' Clearing the flag makes the next read of Account look up the account for the
					' new key rather than keep the old one.
					Me._alreadyFetchedAccount = False
				Case Else 
					' Other fields are not foreign keys of this entity and go to the base
					' handling.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

#End Region

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary> Post read Xml fixups. Syncs up all FK field values with the related entities
		''' which are read directly from the Xml and NOT through a LLBLGen Pro format Xml element.
		''' Extend this method with your own fixups if needed.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' The fetched flags are inferred from content. A collection read from XML as empty
			' counts as not loaded, so its next read queries the database. These lines assume
			' every collection is non-Nothing.
			Me._alreadyFetchedEmployeePaymentVoucher = (Me._employeePaymentVoucher.Count > 0)
			Me._alreadyFetchedEmployeeReceiptVoucher = (Me._employeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = (Me._accountChequeCollectionViaEmployeePaymentVoucher.Count > 0)
			Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = (Me._bankCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = (Me._bankAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = (Me._bankAccountCollectionViaEmployeePaymentVoucher.Count > 0)
			Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = (Me._cashAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = (Me._cashAccountCollectionViaEmployeePaymentVoucher.Count > 0)
			Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = (Me._currencyCollectionViaEmployeePaymentVoucher.Count > 0)
			Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = (Me._currencyCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = (Me._employeeCollectionViaEmployeePaymentVoucher.Count > 0)
			Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = (Me._employeeCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = (Me._paymentTypeCollectionViaEmployeeReceiptVoucher.Count > 0)
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = (Me._paymentTypeCollectionViaEmployeePaymentVoucher.Count > 0)
			' Account likewise counts as loaded only when the XML supplied one.
			Me._alreadyFetchedAccount = (Not Me._account Is Nothing)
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
			' Unknown names fall through and return an empty collection. Code that indexes the
			' result with (0), as the prefetch properties do, then fails.
			Select Case fieldName
				' These case strings must stay equal to the property names and MemberNames.
				' SetRelatedEntityProperty, GetRelatedData and the prefetch properties rely on the
				' same strings.
				Case "Account"
					toReturn.Add(Relations.AccountEntityUsingStrAccountId)
				Case "EmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId)
				Case "EmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId)
				Case "AccountChequeCollectionViaEmployeePaymentVoucher"
					' Two-hop join. First, this entity under the alias "EmployeePurposeEntity__"
					' is joined to the payment voucher under "EmployeePaymentVoucher_". Then that
					' voucher alias is joined to the target with no alias, so the target stays the
					' unaliased main table of the query. The m:n filters depend on the first
					' alias.
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaEmployeeReceiptVoucher"
					' Receipt-voucher variants use the alias "EmployeeReceiptVoucher_". Each case
					' builds its own list, so payment and receipt joins never share one query.
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "EmployeeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
				Case "EmployeeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaEmployeePaymentVoucher"
					toReturn.Add(Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId, "EmployeePurposeEntity__", "EmployeePaymentVoucher_", JoinHint.None)
					toReturn.Add(EmployeePaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized. Serializes members of this entity class and uses the base class' implementation to serialize the rest.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim entityToSerialize As IEntity
			Dim collectionToSerialize As IEntityCollection = Nothing

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			entityToSerialize = Nothing
			collectionToSerialize = Nothing
			' An entity marked for deletion serializes Nothing for every related collection and
			' for Account. A copy deserialized from it gets these members as Nothing while its
			' flags keep their values.
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeePaymentVoucher
			End If
			' Each key must match the name read back in the deserializing constructor exactly.
			info.AddValue("_employeePaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeePaymentVoucher", Me._alwaysFetchEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedEmployeePaymentVoucher", Me._alreadyFetchedEmployeePaymentVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeReceiptVoucher
			End If
			info.AddValue("_employeeReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeReceiptVoucher", Me._alwaysFetchEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedEmployeeReceiptVoucher", Me._alreadyFetchedEmployeeReceiptVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._accountChequeCollectionViaEmployeePaymentVoucher
			End If
			info.AddValue("_accountChequeCollectionViaEmployeePaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._bankCollectionViaEmployeeReceiptVoucher
			End If
			info.AddValue("_bankCollectionViaEmployeeReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchBankCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._bankAccountCollectionViaEmployeeReceiptVoucher
			End If
			info.AddValue("_bankAccountCollectionViaEmployeeReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._bankAccountCollectionViaEmployeePaymentVoucher
			End If
			info.AddValue("_bankAccountCollectionViaEmployeePaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._cashAccountCollectionViaEmployeeReceiptVoucher
			End If
			info.AddValue("_cashAccountCollectionViaEmployeeReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._cashAccountCollectionViaEmployeePaymentVoucher
			End If
			info.AddValue("_cashAccountCollectionViaEmployeePaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._currencyCollectionViaEmployeePaymentVoucher
			End If
			info.AddValue("_currencyCollectionViaEmployeePaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._currencyCollectionViaEmployeeReceiptVoucher
			End If
			info.AddValue("_currencyCollectionViaEmployeeReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeCollectionViaEmployeePaymentVoucher
			End If
			info.AddValue("_employeeCollectionViaEmployeePaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeCollectionViaEmployeeReceiptVoucher
			End If
			info.AddValue("_employeeCollectionViaEmployeeReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._paymentTypeCollectionViaEmployeeReceiptVoucher
			End If
			info.AddValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._paymentTypeCollectionViaEmployeePaymentVoucher
			End If
			info.AddValue("_paymentTypeCollectionViaEmployeePaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher)

			entityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				entityToSerialize = Me._account
			End If
			' Written as Nothing when the entity is marked for deletion, like the collections
			' above.
			info.AddValue("_account", entityToSerialize)

			info.AddValue("_accountReturnsNewIfNotFound", Me._accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", Me._alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", Me._alreadyFetchedAccount)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo2
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Sets the related entity property to the entity specified. If the property name is "Account", then the entity is set to the Account property of this entity. If the relation is 1:1 the other side is set as well. If the related entity can't be set, that'll result in an Exception</summary>
		''' <param name="propertyName">Name of the property which its value to set to entity specified</param>
		''' <param name="entity">Entity to set to property specified by PropertyName as IEntity object</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Account"
					' Set before the assignment so a prefetched Account counts as loaded and is
					' not looked up again. This includes Nothing when the prefetch found no
					' account.
					Me._alreadyFetchedAccount = True
					Me.Account = CType(entity, AccountEntity)
					Exit Select
				Case "EmployeePaymentVoucher"
					' Set before the property is touched. The EmployeePaymentVoucher getter calls
					' GetMultiEmployeePaymentVoucher(False), which would query the database while
					' this flag is still False. A Nothing entity still marks the collection as
					' loaded, so an empty prefetch result is final.
					Me._alreadyFetchedEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeePaymentVoucher.Add(DirectCast(entity, EmployeePaymentVoucherEntity))
					End If
					Exit Select
				Case "EmployeeReceiptVoucher"
					Me._alreadyFetchedEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeeReceiptVoucher.Add(DirectCast(entity, EmployeeReceiptVoucherEntity))
					End If
					Exit Select
				Case "AccountChequeCollectionViaEmployeePaymentVoucher"
					' Same ordering as above: the flag is set before the property read so the m:n
					' getter does not run its own join query.
					Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, AccountChequeEntity))
					End If
					Exit Select
				Case "BankCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, BankEntity))
					End If
					Exit Select
				Case "BankAccountCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
					Exit Select
				Case "BankAccountCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
					Exit Select
				Case "CashAccountCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
					Exit Select
				Case "CashAccountCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
					Exit Select
				Case "CurrencyCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, CurrencyEntity))
					End If
					Exit Select
				Case "CurrencyCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, CurrencyEntity))
					End If
					Exit Select
				Case "EmployeeCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, EmployeeEntity))
					End If
					Exit Select
				Case "EmployeeCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, EmployeeEntity))
					End If
					Exit Select
				Case "PaymentTypeCollectionViaEmployeeReceiptVoucher"
					Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, PaymentTypeEntity))
					End If
					Exit Select
				Case "PaymentTypeCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, PaymentTypeEntity))
					End If
					Exit Select
				' Unknown property names are ignored without error.
				Case Else
					Exit Select
			End Select
		End Sub
	
		''' <summary>Sets the related entity property to the entity specified. If the property name is "Account", then the entity is set to the Account property of this entity. If the relation is 1:1 the other side is set as well. In collection situations, RelatedEntity will be added to the collection. If RelatedEntity is Nothing in a collection situation, it is ignored.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of field of referenced entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity , ByVal fieldName As String)
			Select Case fieldName
				Case "Account"
					' Routed through SetupSyncAccount, which does nothing when this account is
					' already linked.
					Me.SetupSyncAccount(relatedEntity)
				Case "EmployeePaymentVoucher"
					' Unlike SetRelatedEntityProperty, there is no Nothing check before Add here.
					Me._employeePaymentVoucher.Add(DirectCast(relatedEntity, EmployeePaymentVoucherEntity))
				Case "EmployeeReceiptVoucher"
					Me._employeeReceiptVoucher.Add(DirectCast(relatedEntity, EmployeeReceiptVoucherEntity))
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified. If the property name is "Account", then the entity is set to the Account property of this entity. If the relation is 1:1 the other side is set as well. In collection situations, RelatedEntity will be removed from the collection. If RelatedEntity is Nothing or relatedEntity is not in the collection specified by fieldName, this method will throw an ORMRelationUnsetException whose innerException is an ORMQueryExecutionException.</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity</param>
		''' <param name="fieldName">Name of field of referenced entity</param>
		''' <param name="signalRelatedEntityManyToOne">A flag which is necessary to indicate that a ManyToOne or 1:1 endpoint is calling this method.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
					' Signal is False because this call comes from the account's side; signalling
					' it again would start a recursive unset. StrAccountId is reset because the
					' link is gone.
					Me.DesetupSyncAccount(False, True)
				Case "EmployeePaymentVoucher"
					' Removal from the voucher collections is delegated, passing on the caller's
					' many-to-one flag.
					MyBase.PerformRelatedEntityRemoval(Me._employeePaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._employeeReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)
				' The m:n collections have no case here or in SetRelatedEntity, so unsetting or
				' setting one of them is ignored without error.
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary> Gets a list of all entities this entity depends on, including the entities needed for received FK values marked
		''' as PK fields for this entity. </summary>
		''' <returns> List with entities this entity depends on. </returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			' Always empty for this entity.
			Return toReturn
		End Function

		''' <summary> Gets a list of all entities which depend on this entity, excluding the ones referenced in fields defined as PK. </summary>
		''' <returns> List with entities which depend on this entity. </returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			' Only an account already held in memory is listed; no load is triggered.
			If Not Me._account Is Nothing Then
				toReturn.Add(Me._account)
			End If
			Return toReturn
		End Function

		''' <summary> Gets a list of all the member entity collections of this entity object. </summary>
		''' <returns> List with member entity collections</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			' Only the two voucher collections are reported; the m:n collections are left out.
			toReturn.Add(Me._employeePaymentVoucher)
			toReturn.Add(Me._employeeReceiptVoucher)
			Return toReturn
		End Function

		''' <summary> Fetches the contents of this instance from persistent storage, looked up through the primary key 
		''' fields of this instance.</summary>
		''' <param name="strEmployeePurposeId">PK value for EmployeePurpose which data should be fetched into this EmployeePurpose object</param>
		''' <returns>true if the fetch succeeded, false if not, in that case this object is reset.</returns>
		Public Function FetchUsingPK(ByVal strEmployeePurposeId As System.String) As Boolean			
			Return FetchUsingPK(strEmployeePurposeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this instance from persistent storage, looked up through the primary key 
		''' fields of this instance. It will use the specified prefetch path</summary>
		''' <param name="strEmployeePurposeId">PK value for EmployeePurpose which data should be fetched into this EmployeePurpose object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use when fetching the entity graph</param>
		''' <returns>true if the fetch succeeded, false if not, in that case this object is reset.</returns>
		Public Function FetchUsingPK(ByVal strEmployeePurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean			
			Return FetchUsingPK(strEmployeePurposeId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this instance from persistent storage, looked up through the primary key 
		''' fields of this instance. It will use the specified prefetch path</summary>
		''' <param name="strEmployeePurposeId">PK value for EmployeePurpose which data should be fetched into this EmployeePurpose object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use when fetching the entity graph</param>
		''' <param name="contextToUse">Context to use for fetching the entity graph</param>
		''' <returns>true if the fetch succeeded, false if not, in that case this object is reset.</returns>
		Public Function FetchUsingPK(ByVal strEmployeePurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean			
			' Prefetch path and context are passed through; no field restriction is applied by
			' this overload.
			Return Fetch(strEmployeePurposeId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this instance from persistent storage, looked up through the primary key 
		''' fields of this instance. It will use the specified prefetch path</summary>
		''' <param name="strEmployeePurposeId">PK value for EmployeePurpose which data should be fetched into this EmployeePurpose object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use when fetching the entity graph</param>
		''' <param name="contextToUse">Context to use for fetching the entity graph</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude from the fetch, or the list of fields to include in the fetch, depending on the setting of ExcludeIncludeFieldsList.GetExcludedFlag of excludedIncludedFields.</param>
		''' <returns>true if the fetch succeeded, false if not, in that case this object is reset.</returns>
		Public Function FetchUsingPK(ByVal strEmployeePurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean			
			Return Fetch(strEmployeePurposeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function
						
		''' <summary>Refetches this entity's contents from persistent storage, looked up through the primary key 
		''' fields of this instance.</summary>
		''' <returns>True if Refetch succeeded, false otherwise.</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the current in-memory StrEmployeePurposeId. If that was changed without saving,
			' the row for the new value is loaded. No prefetch path, context or field list is
			' applied.
			Return Fetch(Me.StrEmployeePurposeId, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Tests if the original value for the field denoted by the passed in fieldIndex is null</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's original value is null</param>
		''' <returns>True if the field's original value is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeePurposeFieldIndex) As Boolean
			' Reads the IsNull flag of the field object itself, while TestCurrentFieldValueForNull
			' goes through the base class check.
			Return (Me.Fields(CInt(fieldIndex)).IsNull)
		End Function
				
		''' <summary>Tests if the field denoted by the passed in fieldIndex is set to null</summary>
		''' <param name="fieldIndex">Index of the field to test if that field is set to null</param>
		''' <returns>True if the field contents are null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeePurposeFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
				
		''' <summary>Retrieves all relations of this entity</summary>
		''' <returns>List with IEntityRelation instances of this entity.</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			Return New EmployeePurposeRelations().GetAllRelations()
		End Function
		
		''' <summary>Retrieves the related entities of type 'EmployeePaymentVoucherEntity' using a relation of type '1:n'.</summary>
		''' <returns>Collection containing Entity objects of the type EmployeePaymentVoucherEntity.</returns>
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean) As EmployeePaymentVoucherCollection
			' Passes the collection's current factory, so the factory stays as it is. Only the
			' overloads taking a factory can replace it, and a replacement lasts for later fetches
			' too.
			Return Me.GetMultiEmployeePaymentVoucher(forceFetch, Me._employeePaymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeePaymentVoucherEntity' using a relation of type '1:n'.</summary>
		''' <param name="entityFactoryToUse">Factory to use for EmployeePaymentVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type EmployeePaymentVoucherEntity.</returns>
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeePaymentVoucherCollection
			Return Me.GetMultiEmployeePaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeePaymentVoucherEntity' using a relation of type '1:n'.</summary>
		''' <param name="filter">The additional filter to apply on it's associated entities.</param>
		''' <returns>Collection containing Entity objects of the type EmployeePaymentVoucherEntity.</returns>
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal filter As IPredicateExpression) As EmployeePaymentVoucherCollection
			' The collection's current factory is reused, so only the filter differs from the
			' plain overload.
			Return Me.GetMultiEmployeePaymentVoucher(forceFetch, Me._employeePaymentVoucher.EntityFactoryToUse, filter)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeePaymentVoucherEntity' using a relation of type '1:n'. If the
		''' EmployeePaymentVoucher collection was previously fetched for this instance, it will be re-used. Otherwise, an
		''' EmployeePaymentVoucher collection will be fetched from the persistent storage.</summary>
		''' <param name="forceFetch">When set to true, it will discard any previously loaded version of the collection and force a fetch of a fresh version</param>
		''' <param name="entityFactoryToUse">Factory to use for EmployeePaymentVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <param name="filter">The additional filter to apply on it's associated entities.</param>
		''' <returns>Collection containing Entity objects of the type EmployeePaymentVoucherEntity.</returns>
		Public Overridable Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As EmployeePaymentVoucherCollection
			' Loads when not yet loaded, when forced, or when AlwaysFetchEmployeePaymentVoucher is
			' set. With AlwaysFetch set, every read of the EmployeePaymentVoucher property queries
			' again. Nothing is queried while serializing, deserializing or in design mode, so
			' those paths see only what is already loaded.
			If ( (Not _alreadyFetchedEmployeePaymentVoucher) OrElse forceFetch OrElse _alwaysFetchEmployeePaymentVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._employeePaymentVoucher.ParticipatesInTransaction Then
					' The collection joins this entity's transaction before the query, so the read
					' runs inside that transaction. It is added once and is not removed here.
					Me.Transaction.Add(Me._employeePaymentVoucher)
				End If
				' Without forceFetch the existing items are not cleared and the results are merged
				' into them; forceFetch empties the collection first. A read caused by AlwaysFetch
				' comes through here with forceFetch False, so it does not clear either.
				Me._employeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					' A non-Nothing factory is stored on the collection and stays in effect for
					' later fetches. Nothing keeps the current one.
					Me._employeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' This entity is passed as one of the related-entity arguments, which restricts
				' the query to vouchers pointing at it. The filter, when given, narrows that
				' further.
				Me._employeePaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing, filter)
				' Restored so GetMulti calls made directly on the collection clear it as usual. If
				' the query throws, this line and the flag below are skipped, so the next read
				' retries.
				Me._employeePaymentVoucher.SuppressClearInGetMulti = False
				' Set even when no rows came back, so an empty result is not queried again on
				' every read.
				Me._alreadyFetchedEmployeePaymentVoucher = True
			End If
			Return Me._employeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeePaymentVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._employeePaymentVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._employeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'EmployeeReceiptVoucherEntity' using a relation of type '1:n'.</summary>
		''' <returns>Collection containing Entity objects of the type EmployeeReceiptVoucherEntity.</returns>
		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As EmployeeReceiptVoucherCollection
			Return Me.GetMultiEmployeeReceiptVoucher(forceFetch, Me._employeeReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeeReceiptVoucherEntity' using a relation of type '1:n'.</summary>
		''' <param name="entityFactoryToUse">Factory to use for EmployeeReceiptVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type EmployeeReceiptVoucherEntity.</returns>
		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeReceiptVoucherCollection
			Return Me.GetMultiEmployeeReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeeReceiptVoucherEntity' using a relation of type '1:n'.</summary>
		''' <param name="filter">The additional filter to apply on it's associated entities.</param>
		''' <returns>Collection containing Entity objects of the type EmployeeReceiptVoucherEntity.</returns>
		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal filter As IPredicateExpression) As EmployeeReceiptVoucherCollection
			Return Me.GetMultiEmployeeReceiptVoucher(forceFetch, Me._employeeReceiptVoucher.EntityFactoryToUse, filter)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeeReceiptVoucherEntity' using a relation of type '1:n'. If the
		''' EmployeeReceiptVoucher collection was previously fetched for this instance, it will be re-used. Otherwise, an
		''' EmployeeReceiptVoucher collection will be fetched from the persistent storage.</summary>
		''' <param name="forceFetch">When set to true, it will discard any previously loaded version of the collection and force a fetch of a fresh version</param>
		''' <param name="entityFactoryToUse">Factory to use for EmployeeReceiptVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <param name="filter">The additional filter to apply on it's associated entities.</param>
		''' <returns>Collection containing Entity objects of the type EmployeeReceiptVoucherEntity.</returns>
		Public Overridable Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As EmployeeReceiptVoucherCollection
			' Same load rules as GetMultiEmployeePaymentVoucher, applied to the receipt vouchers
			' and their own flags.
			If ( (Not _alreadyFetchedEmployeeReceiptVoucher) OrElse forceFetch OrElse _alwaysFetchEmployeeReceiptVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._employeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._employeeReceiptVoucher)
				End If
				' Cleared before the query only when forceFetch is True; otherwise results merge
				' into the current items.
				Me._employeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._employeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._employeeReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing, filter)
				Me._employeeReceiptVoucher.SuppressClearInGetMulti = False
				' Marked loaded even for zero receipts, so an empty result is final until forced
				' or reset.
				Me._alreadyFetchedEmployeeReceiptVoucher = True
			End If
			Return Me._employeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeReceiptVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._employeeReceiptVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._employeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'AccountChequeEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type AccountChequeEntity.</returns>
		Public Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As AccountChequeCollection
			' Reuses the collection's current factory; there is no filter overload for the m:n
			' collections.
			Return Me.GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(forceFetch, Me._accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'AccountChequeEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for AccountChequeCollectionViaEmployeePaymentVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type AccountChequeEntity.</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			' Same load rules as the voucher collections. This collection has no containing-entity
			' link (see InitClassMembers), and SetRelatedEntity and UnsetRelatedEntity do not
			' handle it.
			If ((Not _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher) OrElse forceFetch OrElse _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._accountChequeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._accountChequeCollectionViaEmployeePaymentVoucher)
				End If
				' The filter sits on this entity's key under the alias "EmployeePurposeEntity__".
				' GetRelationsForField gives this entity the same alias in the join, and with any
				' other alias the predicate would not refer to the joined table.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Uses the in-memory StrEmployeePurposeId. If it was changed without saving,
				' cheques are read for the new value.
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Two-hop join from GetRelationsForField: this purpose to its payment vouchers,
				' then each voucher's StrChequeId to the cheque. Unlike the 1:n collections there
				' is no caller filter; the key predicate is the only restriction.
				Me._accountChequeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"))
				Me._accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				' Set even when no cheque is reached, so an empty result is not re-queried on each
				' read.
				Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
			End If
			Return Me._accountChequeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountChequeCollectionViaEmployeePaymentVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._accountChequeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._accountChequeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'BankEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type BankEntity.</returns>
		Public Function GetMultiBankCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As BankCollection
			Return Me.GetMultiBankCollectionViaEmployeeReceiptVoucher(forceFetch, Me._bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'BankEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for BankCollectionViaEmployeeReceiptVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type BankEntity.</returns>
		Public Overridable Function GetMultiBankCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			' Same pattern as the cheque collection, joined through receipt vouchers and their
			' StrBankId.
			If ((Not _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher) OrElse forceFetch OrElse _alwaysFetchBankCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._bankCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Same alias rule: it must match the first hop built for
				' "BankCollectionViaEmployeeReceiptVoucher".
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._bankCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"))
				Me._bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
			End If
			Return Me._bankCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankCollectionViaEmployeeReceiptVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._bankCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._bankCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'BankAccountEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type BankAccountEntity.</returns>
		Public Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As BankAccountCollection
			Return Me.GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(forceFetch, Me._bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'BankAccountEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for BankAccountCollectionViaEmployeeReceiptVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type BankAccountEntity.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankAccountCollection
			' Joined through receipt vouchers and StrBankAccountId. It is kept apart from the
			' payment-voucher bank account collection, with its own flags, so loading one does not
			' load the other.
			If ((Not _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._bankAccountCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._bankAccountCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"))
				Me._bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
			End If
			Return Me._bankAccountCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeeReceiptVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._bankAccountCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._bankAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'BankAccountEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type BankAccountEntity.</returns>
		Public Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As BankAccountCollection
			Return Me.GetMultiBankAccountCollectionViaEmployeePaymentVoucher(forceFetch, Me._bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'BankAccountEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for BankAccountCollectionViaEmployeePaymentVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type BankAccountEntity.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankAccountCollection
			' Joined through payment vouchers and StrBankAccountId. It is a separate collection
			' from the receipt-voucher one even though both hold BankAccountEntity.
			If ((Not _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._bankAccountCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._bankAccountCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"))
				Me._bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
			End If
			Return Me._bankAccountCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeePaymentVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._bankAccountCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._bankAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'CashAccountEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type CashAccountEntity.</returns>
		Public Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
			Return Me.GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(forceFetch, Me._cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'CashAccountEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for CashAccountCollectionViaEmployeeReceiptVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type CashAccountEntity.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Joined through receipt vouchers and StrCashAccountId; independent of the
			' payment-voucher cash account collection.
			If ((Not _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher) OrElse forceFetch OrElse _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._cashAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._cashAccountCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._cashAccountCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"))
				Me._cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
			End If
			Return Me._cashAccountCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeeReceiptVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._cashAccountCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._cashAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'CashAccountEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type CashAccountEntity.</returns>
		Public Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
			Return Me.GetMultiCashAccountCollectionViaEmployeePaymentVoucher(forceFetch, Me._cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'CashAccountEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for CashAccountCollectionViaEmployeePaymentVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type CashAccountEntity.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Joined through payment vouchers and StrCashAccountId.
			If ((Not _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher) OrElse forceFetch OrElse _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._cashAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._cashAccountCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._cashAccountCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"))
				Me._cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
			End If
			Return Me._cashAccountCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeePaymentVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._cashAccountCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._cashAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'CurrencyEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type CurrencyEntity.</returns>
		Public Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As CurrencyCollection
			Return Me.GetMultiCurrencyCollectionViaEmployeePaymentVoucher(forceFetch, Me._currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'CurrencyEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for CurrencyCollectionViaEmployeePaymentVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type CurrencyEntity.</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' Joined through payment vouchers and StrCurrencyId.
			If ((Not _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher) OrElse forceFetch OrElse _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._currencyCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._currencyCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._currencyCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"))
				Me._currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
			End If
			Return Me._currencyCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeePaymentVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._currencyCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._currencyCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'CurrencyEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type CurrencyEntity.</returns>
		Public Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As CurrencyCollection
			Return Me.GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(forceFetch, Me._currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'CurrencyEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for CurrencyCollectionViaEmployeeReceiptVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type CurrencyEntity.</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			' Joined through receipt vouchers and StrCurrencyId; loading it leaves the
			' payment-voucher currency collection untouched.
			If ((Not _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher) OrElse forceFetch OrElse _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._currencyCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._currencyCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._currencyCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"))
				Me._currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
			End If
			Return Me._currencyCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeReceiptVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._currencyCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._currencyCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'EmployeeEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type EmployeeEntity.</returns>
		Public Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As EmployeeCollection
			Return Me.GetMultiEmployeeCollectionViaEmployeePaymentVoucher(forceFetch, Me._employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeeEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for EmployeeCollectionViaEmployeePaymentVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type EmployeeEntity.</returns>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' Joined through payment vouchers and StrEmployeeId.
			If ((Not _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher) OrElse forceFetch OrElse _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._employeeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._employeeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._employeeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"))
				Me._employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = True
			End If
			Return Me._employeeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeePaymentVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._employeeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._employeeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'EmployeeEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type EmployeeEntity.</returns>
		Public Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As EmployeeCollection
			Return Me.GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(forceFetch, Me._employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeeEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for EmployeeCollectionViaEmployeeReceiptVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type EmployeeEntity.</returns>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' Joined through receipt vouchers and StrEmployeeId.
			If ((Not _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher) OrElse forceFetch OrElse _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._employeeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._employeeCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._employeeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"))
				Me._employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = True
			End If
			Return Me._employeeCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeReceiptVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._employeeCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._employeeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'PaymentTypeEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type PaymentTypeEntity.</returns>
		Public Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As PaymentTypeCollection
			Return Me.GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(forceFetch, Me._paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'PaymentTypeEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for PaymentTypeCollectionViaEmployeeReceiptVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type PaymentTypeEntity.</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
			' Joined through receipt vouchers and IntPaymentTypeId, the one integer key among
			' these joins.
			If ((Not _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher) OrElse forceFetch OrElse _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"))
				Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
			End If
			Return Me._paymentTypeCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeeReceiptVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._paymentTypeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'PaymentTypeEntity' which are related to this entity via a relation of type 'm:n'.</summary>
		''' <returns>Collection containing Entity objects of the type PaymentTypeEntity.</returns>
		Public Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As PaymentTypeCollection
			Return Me.GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(forceFetch, Me._paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'PaymentTypeEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <param name="entityFactoryToUse">Factory to use for PaymentTypeCollectionViaEmployeePaymentVoucher instances if a fetch from persistent storage has to take place.</param>
		''' <returns>Collection containing Entity objects of the type PaymentTypeEntity.</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
			' Joined through payment vouchers and IntPaymentTypeId.
			If ((Not _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher) OrElse forceFetch OrElse _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeePurposeFields.StrEmployeePurposeId, ComparisonOperator.Equal, Me.StrEmployeePurposeId, "EmployeePurposeEntity__"))
				Me._paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"))
				Me._paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
			End If
			Return Me._paymentTypeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeePaymentVoucher'.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._paymentTypeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' set the max number of items to return
			Me._paymentTypeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount() As AccountEntity
			' Same as a non-forced read of Account.
			Return Me.GetSingleAccount(False)
		End Function
		
		''' <summary> Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch it from the persistence</param>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			' The account is loaded when it was never loaded, when the caller forces it, or when
			' AlwaysFetchAccount is set. While serializing, deserializing or in design mode
			' nothing is queried, and the current reference is returned as it is.
			If ( Not _alreadyFetchedAccount OrElse forceFetch OrElse _alwaysFetchAccount) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not Me.InDesignMode Then
				Dim alreadyFetched As Boolean
				Dim newEntity As AccountEntity
				' Decided before anything is fetched. When this is False no lookup runs at all,
				' and only the not-found branch below applies.
				Dim isLazyLoadingOfThisEntity As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				' A fresh instance is created even when the lookup will be skipped, because the
				' not-found branch may hand it out as the Account.
				newEntity = New AccountEntity()
				If Me.ParticipatesInTransaction Then
					' Enlisted before FetchUsingPK so the lookup runs on this entity's
					' transaction. It is removed again below when nothing was found.
					Me.Transaction.Add(newEntity)
				End If
				alreadyFetched = False
				If isLazyLoadingOfThisEntity Then
					' The lookup uses the current StrAccountId value. A changed but unsaved key
					' therefore already points the lookup at the new account.
					alreadyFetched = newEntity.FetchUsingPK(StrAccountId)
				End If
				If alreadyFetched Then
					If Not Me.ActiveContext Is Nothing Then
						' With an active context, the instance that context already tracks for
						' this key replaces the freshly fetched one. One account row then maps to
						' one object within that context.
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.Account = newEntity
				Else
					' AccountReturnsNewIfNotFound defaults to True. By default a missing account
					' yields an empty, new AccountEntity instead of Nothing, so callers that need
					' to detect a missing account must check IsNew, not Nothing.
					If Me._accountReturnsNewIfNotFound Then
						' After a lookup that missed, the blank entity always replaces the current
						' account. When no lookup was attempted, an account already set in memory
						' is kept, and a blank one is put in only when none is set.
						If isLazyLoadingOfThisEntity OrElse (Not isLazyLoadingOfThisEntity AndAlso Me._account Is Nothing) Then
							Me.Account = newEntity
						End If
					Else
						' With the flag off, a missed or skipped lookup clears the reference,
						' including an account that was set in memory.
						Me.Account = Nothing
					End If
				End If
				' A miss leaves this False, so every later read of Account tries the database
				' again. Only a successful lookup stops further lazy loading.
				Me._alreadyFetchedAccount = alreadyFetched
				If Me.ParticipatesInTransaction AndAlso Not alreadyFetched Then
					' Only the unfetched placeholder leaves the transaction. A fetched account
					' stays enlisted with this entity's transaction.
					Me.Transaction.Remove(newEntity)
				End If
			End If
			' Can be Nothing when AccountReturnsNewIfNotFound is False and no account was found.
			' It can also be Nothing when loading was skipped during serialization,
			' deserialization or design mode and nothing had been set.
			Return Me._account
		End Function

		''' <summary>Adds the internals under IEntity to context which are valid in the parent's context (so omits its own entity instances)</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The fields are used directly, so attaching the context never triggers lazy loading.
			Me._employeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._employeeReceiptVoucher.ActiveContext = Me.ActiveContext
			Me._accountChequeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._bankCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			Me._bankAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			Me._bankAccountCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			Me._employeeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._employeeCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			Me._paymentTypeCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			Me._paymentTypeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			' Account is checked for Nothing; the collections are assumed to exist.
			If Not Me._account Is Nothing Then
				Me._account.ActiveContext = Me.ActiveContext
			End If
		End Sub
		
		''' <summary>Will perform the insert of the entity in the persistent storage</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' A new DAO is created for every call. The insert runs on this entity's transaction
			' when there is one.
			Dim dao As EmployeePurposeDAO = DirectCast(Me.CreateDAOInstance(), EmployeePurposeDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function
		
		''' <summary>Will perform the update of the entity in the persistent storage</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As EmployeePurposeDAO = DirectCast(Me.CreateDAOInstance(), EmployeePurposeDAO)
			' Writes through the entity's transaction, when there is one, like InsertEntity.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function
		
		''' <summary>Will perform the update of the entity in the persistent storage, but will use the updateRestriction predicate
		''' passed to it for the concurrency check.</summary>
		''' <param name="updateRestriction">Predicate to pass to the dao so the actual update query is used when the predicate evaluates
		''' to true, otherwise no update takes place.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As EmployeePurposeDAO = DirectCast(Me.CreateDAOInstance(), EmployeePurposeDAO)
			' The update is issued only when updateRestriction holds; otherwise the DAO reports
			' False and nothing changes.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function
		
		''' <summary>Will initialize this entity as a new entity instance. It clears all fields and marks the entity object
		''' as New.</summary>
		''' <param name="validatorToUse">The validator to use for this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()
			' Fields are created before the members are set up.
			Me.Fields = Me.CreateFields()
			' IsNew True makes a later save insert rather than update.
			Me.IsNew = True

			Me.Validator = validatorToUse
			Me.InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.OnInitialized()
		End Sub
			
		''' <summary>Creates entity fields object for this entity. Useful in instance mocking for testing.</summary>
		''' <returns>Newly created EntityFields object with fields of this entity.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			' Overridable so tests can supply other fields; both init paths call it.
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeePurposeEntity)
		End Function
		
		''' <summary> Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>A new transaction object.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' The isolation level and name are passed through unchanged.
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates a new type default value provider.</summary>
		''' <returns>A new TypeDefaultValue instance.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
	
		''' <summary> Gets the data of this instance as a dictionary with per entry the name of the member and the related entity/entities.</summary>
		''' <returns>A dictionary with name -> entity values for this instance</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
			' Account can be Nothing here. The fields are read directly rather than through the
			' properties, so no lazy load runs.
			toReturn.Add("Account", Me._account)
			toReturn.Add("EmployeePaymentVoucher", Me._employeePaymentVoucher)
			toReturn.Add("EmployeeReceiptVoucher", Me._employeeReceiptVoucher)
			toReturn.Add("AccountChequeCollectionViaEmployeePaymentVoucher", Me._accountChequeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("BankCollectionViaEmployeeReceiptVoucher", Me._bankCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("BankAccountCollectionViaEmployeeReceiptVoucher", Me._bankAccountCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("BankAccountCollectionViaEmployeePaymentVoucher", Me._bankAccountCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CashAccountCollectionViaEmployeeReceiptVoucher", Me._cashAccountCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("CashAccountCollectionViaEmployeePaymentVoucher", Me._cashAccountCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CurrencyCollectionViaEmployeePaymentVoucher", Me._currencyCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CurrencyCollectionViaEmployeeReceiptVoucher", Me._currencyCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("EmployeeCollectionViaEmployeePaymentVoucher", Me._employeeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("EmployeeCollectionViaEmployeeReceiptVoucher", Me._employeeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("PaymentTypeCollectionViaEmployeeReceiptVoucher", Me._paymentTypeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("PaymentTypeCollectionViaEmployeePaymentVoucher", Me._paymentTypeCollectionViaEmployeePaymentVoucher)
			Return toReturn
		End Function
				
		''' <summary> Initializes this instance</summary>
		''' <remarks>Should only be called from within constructors in this class.</remarks>
		''' <param name="strEmployeePurposeId">PK value for EmployeePurpose which data should be fetched into this EmployeePurpose object</param>
		''' <param name="validator">The validator object for this EmployeePurposeEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strEmployeePurposeId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath )
			Me.OnInitializing()

			' The validator and member collections are in place before the fetch. A prefetch path
			' fills related members through SetRelatedEntityProperty, which needs those
			' collections to exist.
			Me.Validator = validator
			Me.InitClassMembers()
			' Fields are created after the members here, the reverse of InitClassEmpty; Fetch
			' writes the key into them, so they must exist before it runs.
			Me.Fields = Me.CreateFields()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim successful As Boolean = Fetch(strEmployeePurposeId, prefetchPathToUse, Nothing, Nothing)
			' A key that matches no row leaves IsNew True, so the instance behaves as a new entity
			' and a later save inserts it.
			Me.IsNew = Not successful

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetchEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the member collections and related entity holders of this entity. Internal method, though also may be used to reset members to their default value</summary>
		Private Sub InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._employeePaymentVoucher = New EmployeePaymentVoucherCollection(New EmployeePaymentVoucherEntityFactory())
			' Only the voucher collections are linked to this entity, under the name
			' "EmployeePurpose"; the m:n collections are not.
			Me._employeePaymentVoucher.SetContainingEntityInfo(Me, "EmployeePurpose")
			Me._alwaysFetchEmployeePaymentVoucher = False
			Me._alreadyFetchedEmployeePaymentVoucher = False
			Me._employeeReceiptVoucher = New EmployeeReceiptVoucherCollection(New EmployeeReceiptVoucherEntityFactory())
			Me._employeeReceiptVoucher.SetContainingEntityInfo(Me, "EmployeePurpose")
			Me._alwaysFetchEmployeeReceiptVoucher = False
			Me._alreadyFetchedEmployeeReceiptVoucher = False
			Me._accountChequeCollectionViaEmployeePaymentVoucher = New AccountChequeCollection(New AccountChequeEntityFactory())
			Me._alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = False
			Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = False
			Me._bankCollectionViaEmployeeReceiptVoucher = New BankCollection(New BankEntityFactory())
			Me._alwaysFetchBankCollectionViaEmployeeReceiptVoucher = False
			Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = False
			Me._bankAccountCollectionViaEmployeeReceiptVoucher = New BankAccountCollection(New BankAccountEntityFactory())
			Me._alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = False
			Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = False
			Me._bankAccountCollectionViaEmployeePaymentVoucher = New BankAccountCollection(New BankAccountEntityFactory())
			Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = False
			Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = False
			Me._cashAccountCollectionViaEmployeeReceiptVoucher = New CashAccountCollection(New CashAccountEntityFactory())
			Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = False
			Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = False
			Me._cashAccountCollectionViaEmployeePaymentVoucher = New CashAccountCollection(New CashAccountEntityFactory())
			Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = False
			Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = False
			Me._currencyCollectionViaEmployeePaymentVoucher = New CurrencyCollection(New CurrencyEntityFactory())
			Me._alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = False
			Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = False
			Me._currencyCollectionViaEmployeeReceiptVoucher = New CurrencyCollection(New CurrencyEntityFactory())
			Me._alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = False
			Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = False
			Me._employeeCollectionViaEmployeePaymentVoucher = New EmployeeCollection(New EmployeeEntityFactory())
			Me._alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = False
			Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = False
			Me._employeeCollectionViaEmployeeReceiptVoucher = New EmployeeCollection(New EmployeeEntityFactory())
			Me._alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = False
			Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = False
			Me._paymentTypeCollectionViaEmployeeReceiptVoucher = New PaymentTypeCollection(New PaymentTypeEntityFactory())
			Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = False
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = False
			Me._paymentTypeCollectionViaEmployeePaymentVoucher = New PaymentTypeCollection(New PaymentTypeEntityFactory())
			Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = False
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = False
			' Account starts as Nothing and unloaded, so the first read of Account looks it up.
			Me._account = Nothing
			' Default True: a missing account comes back as an empty new AccountEntity rather than
			' Nothing.
			Me._accountReturnsNewIfNotFound = True
			Me._alwaysFetchAccount = False
			Me._alreadyFetchedAccount = False

			' Runs after every default is assigned, so injected values are not overwritten by
			' them.
			Me.PerformDependencyInjection()
			' Last step, once every member holds its starting value.
			Me.OnInitClassMembersComplete()
		End Sub
	
		''' <summary>Removes the sync logic for member _account</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call UnsetRelatedEntity on the property "Account" causing a recursive unset call.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The base call needs the old _account reference, so _account is cleared only
			' afterwards. StrAccountId is the only FK field involved, and it is reset only when
			' resetFKFields is True.
			MyBase.PerformDesetupSyncRelatedEntity( _account, AddressOf OnAccountPropertyChanged, "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "EmployeePurpose", resetFKFields, New Integer() { CInt(EmployeePurposeFieldIndex.StrAccountId) } )
			Me._account = Nothing
		End Sub	
			
		''' <summary>Sets up the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Reference-equality guard. Passing the instance already held returns without touching
			' handlers or the FK field, which also stops a link from looping back into itself.
			If Not _account Is relatedEntity Then
				' The old account is unlinked first, with its side signalled and StrAccountId
				' reset, and only then is the new one stored. DesetupSyncAccount works on
				' _account, so swapping these two steps would unhook the new account instead of
				' the old one.
				DesetupSyncAccount(True, True)
				Me._account = DirectCast(relatedEntity, AccountEntity)
				' OnAccountPropertyChanged is passed for the new account. _alreadyFetchedAccount
				' is handed over as it stands; this method never sets it.
				MyBase.PerformSetupSyncRelatedEntity( _account, AddressOf OnAccountPropertyChanged, "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() { } )
			End If
		End Sub
				
		''' <summary>Handles property change notifications which are forwarded to this entity from related entities, so entities coupled to this entity can react to property changes
		''' of entities coupled to it.</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">PropertyChangedEventArgs instance containing the properties of the event.</param>
		Private Sub OnAccountPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
			' No property of the account is followed. This handler is only passed to the sync
			' calls in SetupSyncAccount and DesetupSyncAccount.
			Select Case e.PropertyName
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START AccountPropertyChanged
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
		End Sub

		''' <summary>Fetches the contents of this instance from persistent storage, looked up through the primary key 
		''' fields of this instance. It will use the specified prefetch path and will use the specified context for the fetch.</summary>
		''' <param name="strEmployeePurposeId">PK value for EmployeePurpose which data should be fetched into this EmployeePurpose object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use when fetching the entity graph</param>
		''' <param name="contextToUse">Context to use for fetching the entity graph</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude from the fetch, or the list of fields to include in the fetch.</param>
		''' <returns>true if the fetch succeeded, false if not, in that case this object is reset.</returns>
		Private Overloads Function Fetch( strEmployeePurposeId As System.String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim successful As Boolean = False
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The lookup key is written into field index 2 of this entity's own fields before
				' the DAO call. FetchExisting receives the entity itself and takes the key from
				' its fields, so the key has to be in place first. The index is positional: if the
				' entity's fields were reordered, the key would land in a different column.
				DirectCast(Me.Fields(2), IEntityFieldCore).ForcedCurrentValueWrite(strEmployeePurposeId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is read from the field state after the call, not from a return value. A
				' key that matches no row gives False here instead of an exception.
				successful = (Me.Fields.State = EntityState.Fetched)
			Finally
				' Runs even when FetchExisting throws. The exception still reaches the caller, and
				' no result is returned in that case.
				OnFetchComplete()
			End Try
			Return successful
		End Function
		
		''' <summary>Creates a new DAO instance so code which is in this base class doesn't have to know the actual
		''' type of the DAO to instantiate. </summary>
		''' <returns>Fully initialized DAO of type EmployeePurposeDAO</returns>		
		Protected Overrides Function CreateDAOInstance() As IDao
			' A new DAO on every call; insert, update and fetch each create their own.
			Return DAOFactory.CreateEmployeePurposeDAO()
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New EmployeePurposeEntityFactory()
		End Function


#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes. </summary>
		Public Shared ReadOnly Property Relations() As EmployeePurposeRelations
			Get
				' Each access builds a new EmployeePurposeRelations object.
				Return New EmployeePurposeRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, so a change made through it is seen by
				' every instance.
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the EmployeePaymentVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' Index 0 is the only relation returned for "EmployeePaymentVoucher"; a misspelled
				' name would leave nothing at that index.
				Return New PrefetchPathElement(New EmployeePaymentVoucherCollection(), CType(GetRelationsForField("EmployeePaymentVoucher")(0), IEntityRelation), CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.EmployeePaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "EmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the EmployeeReceiptVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				' Index 0 is the single relation returned for "EmployeeReceiptVoucher".
				Return New PrefetchPathElement(New EmployeeReceiptVoucherCollection(), CType(GetRelationsForField("EmployeeReceiptVoucher")(0), IEntityRelation), CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.EmployeeReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "EmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the AccountChequeCollectionViaEmployeePaymentVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' Aliases are set on the relation object obtained here: no alias on this entity's
				' side, and "EmployeePaymentVoucher_" on the voucher side. That is the voucher
				' alias used by the second hop in GetRelationsForField.
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				' The full two-hop relation list is passed along, so the prefetch reaches cheques
				' through the payment vouchers.
				Return New PrefetchPathElement(New AccountChequeCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"), "AccountChequeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the BankCollectionViaEmployeeReceiptVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				' The receipt-voucher side is aliased "EmployeeReceiptVoucher_" to line up with
				' the second hop of the join list passed below.
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New BankCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"), "BankCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the BankAccountCollectionViaEmployeeReceiptVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New BankAccountCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"), "BankAccountCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the BankAccountCollectionViaEmployeePaymentVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New BankAccountCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"), "BankAccountCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the CashAccountCollectionViaEmployeeReceiptVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New CashAccountCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"), "CashAccountCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the CashAccountCollectionViaEmployeePaymentVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' Same alias rule on the payment-voucher side as for the cheque prefetch.
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New CashAccountCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"), "CashAccountCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the CurrencyCollectionViaEmployeePaymentVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New CurrencyCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"), "CurrencyCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the CurrencyCollectionViaEmployeeReceiptVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New CurrencyCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"), "CurrencyCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the EmployeeCollectionViaEmployeePaymentVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New EmployeeCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"), "EmployeeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the EmployeeCollectionViaEmployeeReceiptVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New EmployeeCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"), "EmployeeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the PaymentTypeCollectionViaEmployeeReceiptVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"), "PaymentTypeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the PaymentTypeCollectionViaEmployeePaymentVoucher property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relation, CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"), "PaymentTypeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information of the object referenced by the Account property of the Entity EmployeePurposeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' Many-to-one element; the account is matched through StrAccountId.
				Return New PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.EmployeePurposeEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
#End Region

		''' <summary>The name of this entity type.</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property LLBLGenProEntityName As String 
			Get
				' A fixed string; renaming the class does not change it.
				Return "EmployeePurposeEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String) 
			Get
				' Same shared dictionary as CustomProperties.
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Dictionary contains per fieldname a hashtable of name-value pairs. Don't use this dictionary directly but use the FieldInfo() method.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get 
				' The shared per-field dictionary is returned as is; changes affect all instances.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity (instance). The returned Dictionary contains per fieldname a hashtable of name-value pairs. Don't use this dictionary directly but use the FieldInfo() method.</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String)) 
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END

#Region "Entity fields"
		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . CntId</remarks>
		Public Overridable ReadOnly Property CntId As Integer
			Get
				' CntId has no setter on this entity.
				Return CInt(Me.GetValue(CInt(EmployeePurposeFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . IntFiscalYear</remarks>
		Public Overridable Property IntFiscalYear As Integer
			Get
				' If GetValue returns Nothing, CInt yields 0, the same as a stored 0;
				' TestCurrentFieldValueForNull tells the two apart.
				Return CInt(Me.GetValue(CInt(EmployeePurposeFieldIndex.IntFiscalYear), True))
			End Get
			Set(value As Integer)
				Me.SetValue(CInt(EmployeePurposeFieldIndex.IntFiscalYear), value, True)
			End Set
		End Property

		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . StrEmployeePurposeId</remarks>
		Public Overridable Property StrEmployeePurposeId As String
			Get
				Return CStr(Me.GetValue(CInt(EmployeePurposeFieldIndex.StrEmployeePurposeId), True))
			End Get
			Set(value As String)
				' This is the primary key. Changing it in memory changes which row Refetch loads
				' and which key the m:n filters use.
				Me.SetValue(CInt(EmployeePurposeFieldIndex.StrEmployeePurposeId), value, True)
			End Set
		End Property

		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . StrPurposeFor</remarks>
		Public Overridable Property StrPurposeFor As String
			Get
				Return CStr(Me.GetValue(CInt(EmployeePurposeFieldIndex.StrPurposeFor), True))
			End Get
			Set(value As String)
				Me.SetValue(CInt(EmployeePurposeFieldIndex.StrPurposeFor), value, True)
			End Set
		End Property

		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . StrDescriptionEn</remarks>
		Public Overridable Property StrDescriptionEn As String
			Get
				Return CStr(Me.GetValue(CInt(EmployeePurposeFieldIndex.StrDescriptionEn), True))
			End Get
			Set(value As String)
				Me.SetValue(CInt(EmployeePurposeFieldIndex.StrDescriptionEn), value, True)
			End Set
		End Property

		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . StrDescriptionAr</remarks>
		Public Overridable Property StrDescriptionAr As String
			Get
				Return CStr(Me.GetValue(CInt(EmployeePurposeFieldIndex.StrDescriptionAr), True))
			End Get
			Set(value As String)
				Me.SetValue(CInt(EmployeePurposeFieldIndex.StrDescriptionAr), value, True)
			End Set
		End Property

		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . StrAccountId</remarks>
		Public Overridable Property StrAccountId As String
			Get
				Return CStr(Me.GetValue(CInt(EmployeePurposeFieldIndex.StrAccountId), True))
			End Get
			Set(value As String)
				' The loaded Account is not rechecked here; PerformDesyncSetupFKFieldChange holds
				' the handling for a changed StrAccountId.
				Me.SetValue(CInt(EmployeePurposeFieldIndex.StrAccountId), value, True)
			End Set
		End Property

		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . SintRecVer</remarks>
		Public Overridable Property SintRecVer As Short
			Get
				' CShort of Nothing is 0, indistinguishable from a stored 0.
				Return CShort(Me.GetValue(CInt(EmployeePurposeFieldIndex.SintRecVer), True))
			End Get
			Set(value As Short)
				Me.SetValue(CInt(EmployeePurposeFieldIndex.SintRecVer), value, True)
			End Set
		End Property

		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . DtmDateEntered</remarks>
		Public Overridable Property DtmDateEntered As DateTime
			Get
				' CDate of Nothing gives DateTime.MinValue rather than an error.
				Return CDate(Me.GetValue(CInt(EmployeePurposeFieldIndex.DtmDateEntered), True))
			End Get
			Set(value As DateTime)
				Me.SetValue(CInt(EmployeePurposeFieldIndex.DtmDateEntered), value, True)
			End Set
		End Property

		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . StrUserName</remarks>
		Public Overridable Property StrUserName As String
			Get
				Return CStr(Me.GetValue(CInt(EmployeePurposeFieldIndex.StrUserName), True))
			End Get
			Set(value As String)
				Me.SetValue(CInt(EmployeePurposeFieldIndex.StrUserName), value, True)
			End Set
		End Property

		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . StrTerminalName</remarks>
		Public Overridable Property StrTerminalName As String
			Get
				Return CStr(Me.GetValue(CInt(EmployeePurposeFieldIndex.StrTerminalName), True))
			End Get
			Set(value As String)
				Me.SetValue(CInt(EmployeePurposeFieldIndex.StrTerminalName), value, True)
			End Set
		End Property

		''' <summary>Represents the field </summary> <remarks>Mapped on the table field: EmployeePurpose . StrVer</remarks>
		Public Overridable Property StrVer As String
			Get
				Return CStr(Me.GetValue(CInt(EmployeePurposeFieldIndex.StrVer), True))
			End Get
			Set(value As String)
				Me.SetValue(CInt(EmployeePurposeFieldIndex.StrVer), value, True)
			End Set
		End Property

#End Region


#Region "Related entity properties"

		''' <summary>Gets the related entities of type 'EmployeePaymentVoucherEntity' using a relation of type '1:n'.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.
		''' If you want to refetch the related entities and supply filters or prefetches, use GetMultiEmployeePaymentVoucher(true, ...)</remarks>
		Public Overridable ReadOnly Property EmployeePaymentVoucher() As EmployeePaymentVoucherCollection
			Get
				' Reading this property can hit the database; see GetMultiEmployeePaymentVoucher
				' for when.
				Return GetMultiEmployeePaymentVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchEmployeePaymentVoucher property to tell the framework to always fetch the related entities in EmployeePaymentVoucher
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				' Takes effect on every later read of EmployeePaymentVoucher, not only when this
				' entity itself is fetched: each read queries again.
				_alwaysFetchEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		''' <remarks>If false, EmployeePaymentVoucher will touch the database to fetch the collection.</remarks>
		<Browsable(False)>
		Public Property AlreadyFetchedEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				' Switching from True to False empties the collection, so the next read reloads
				' from scratch. Setting True loads nothing; it only stops lazy loading, and reads
				' then return whatever the collection holds.
				If _alreadyFetchedEmployeePaymentVoucher AndAlso Not value AndAlso Not Me._employeePaymentVoucher Is Nothing Then
					Me._employeePaymentVoucher.Clear()
				End If
				_alreadyFetchedEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'EmployeeReceiptVoucherEntity' using a relation of type '1:n'.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.
		''' If you want to refetch the related entities and supply filters or prefetches, use GetMultiEmployeeReceiptVoucher(true, ...)</remarks>
		Public Overridable ReadOnly Property EmployeeReceiptVoucher() As EmployeeReceiptVoucherCollection
			Get
				Return GetMultiEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchEmployeeReceiptVoucher property to tell the framework to always fetch the related entities in EmployeeReceiptVoucher
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		''' <remarks>If false, EmployeeReceiptVoucher will touch the database to fetch the collection.</remarks>
		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				' Same rule for receipt vouchers.
				If _alreadyFetchedEmployeeReceiptVoucher AndAlso Not value AndAlso Not Me._employeeReceiptVoucher Is Nothing Then
					Me._employeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'AccountChequeEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property AccountChequeCollectionViaEmployeePaymentVoucher() As AccountChequeCollection
			Get
				' Lazy-loads through the two-hop join on first read.
				Return GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				' Same clear-on-reset rule for this m:n collection.
				If _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso Not Me._accountChequeCollectionViaEmployeePaymentVoucher Is Nothing Then
					Me._accountChequeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'BankEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property BankCollectionViaEmployeeReceiptVoucher() As BankCollection
			Get
				Return GetMultiBankCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchBankCollectionViaEmployeeReceiptVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchBankCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedBankCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso Not Me._bankCollectionViaEmployeeReceiptVoucher Is Nothing Then
					Me._bankCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'BankAccountEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeeReceiptVoucher() As BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso Not Me._bankAccountCollectionViaEmployeeReceiptVoucher Is Nothing Then
					Me._bankAccountCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'BankAccountEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeePaymentVoucher() As BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchBankAccountCollectionViaEmployeePaymentVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchBankAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso Not Me._bankAccountCollectionViaEmployeePaymentVoucher Is Nothing Then
					Me._bankAccountCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'CashAccountEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeReceiptVoucher() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso Not Me._cashAccountCollectionViaEmployeeReceiptVoucher Is Nothing Then
					Me._cashAccountCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'CashAccountEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeePaymentVoucher() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchCashAccountCollectionViaEmployeePaymentVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso Not Me._cashAccountCollectionViaEmployeePaymentVoucher Is Nothing Then
					Me._cashAccountCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'CurrencyEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeePaymentVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchCurrencyCollectionViaEmployeePaymentVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso Not Me._currencyCollectionViaEmployeePaymentVoucher Is Nothing Then
					Me._currencyCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'CurrencyEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeReceiptVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso Not Me._currencyCollectionViaEmployeeReceiptVoucher Is Nothing Then
					Me._currencyCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'EmployeeEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeePaymentVoucher() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchEmployeeCollectionViaEmployeePaymentVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso Not Me._employeeCollectionViaEmployeePaymentVoucher Is Nothing Then
					Me._employeeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'EmployeeEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeReceiptVoucher() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso Not Me._employeeCollectionViaEmployeeReceiptVoucher Is Nothing Then
					Me._employeeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'PaymentTypeEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeReceiptVoucher() As PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso Not Me._paymentTypeCollectionViaEmployeeReceiptVoucher Is Nothing Then
					Me._paymentTypeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entities of type 'PaymentTypeEntity' which are related to this entity via a relation of type 'm:n', using a multi-step relation.</summary>
		''' <remarks>Only use this collection to inspect the current contents of the collection. Don't use this collection to add or remove entities.</remarks>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeePaymentVoucher() As PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		''' <summary> Sets the AlwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher property to tell the framework to always fetch the related entities
		''' whenever the parent entity is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets true if the collection has been fetched from the database</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso Not Me._paymentTypeCollectionViaEmployeePaymentVoucher Is Nothing Then
					Me._paymentTypeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets the related entity of type 'AccountEntity' using a relation of type 'n:1'</summary>
		<Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				' A non-forced read; it can query the database, see GetSingleAccount.
				Return GetSingleAccount(False)
			End Get
			Set(value As AccountEntity)
				' While deserializing, the reference is linked directly, because the other side of
				' the relation is still being rebuilt.
				If IsDeserializing Then
					SetupSyncAccount(value)
				Else
					' Outside deserialization this setter does not assign _account itself. It
					' calls UnsetRelatedEntity or SetRelatedEntity on the account with the name
					' "EmployeePurpose". Assigning Nothing when no account is held makes no call
					' at all.
					If value Is Nothing Then
						If Not Me._account Is Nothing Then
							' Unlinking goes through the account currently held, so its side of
							' the relation is told as well.
							Me._account.UnsetRelatedEntity(Me, "EmployeePurpose")
						End If
					ElseIf Not Me._account Is value Then
						value.SetRelatedEntity(Me, "EmployeePurpose")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether the related entity property Account is always (re)fetched on GetSingleAccount</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return _alwaysFetchAccount
			End Get
			Set(value As Boolean)
				' With this set, every read of Account performs a lookup. A miss can then replace
				' an account set in memory, following the AccountReturnsNewIfNotFound rules in
				' GetSingleAccount.
				_alwaysFetchAccount = value
			End Set
		End Property

		''' <summary>Gets a value indicating whether entity property Account is already fetched or not</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return _alreadyFetchedAccount
			End Get
			Set(value As Boolean)
				' Switching to False drops the reference directly, without DesetupSyncAccount.
				' StrAccountId keeps its value, and the next read of Account loads by it.
				If _alreadyFetchedAccount AndAlso Not value Then
					Me._account = Nothing
				End If
				_alreadyFetchedAccount = value
			End Set
		End Property

		''' <summary>Gets or sets the flag to enable retrieve the new Account object when the related object was not found in the database for m:1 or 1:1 relations.</summary> 
		<Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return _accountReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				' Read each time Account is loaded; changing it does not touch an account already
				' held.
				_accountReturnsNewIfNotFound = value
			End Set
		End Property

#End Region

		''' <summary>Gets the type of the hierarchy this entity is in. </summary>
		<XmlIgnore(), Browsable(False)>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets a value indicating if this entity is a subtype of another entity.</summary>
		<Browsable(False), XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Gets the EntityType enum value of the corresponding entity type in code.</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Taken from the EntityType enum, the same value CreateFields passes to
				' EntityFieldsFactory.
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.EmployeePurposeEntity)
			End Get
		End Property

		''' <summary>Member names class. To be used when using the FieldInfo class</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Account</summary>
			Public Shared ReadOnly [Account] As String = "Account"
			''' <summary>Member name EmployeePaymentVoucher</summary>
			Public Shared ReadOnly [EmployeePaymentVoucher] As String = "EmployeePaymentVoucher"
			''' <summary>Member name EmployeeReceiptVoucher</summary>
			Public Shared ReadOnly [EmployeeReceiptVoucher] As String = "EmployeeReceiptVoucher"
			''' <summary>Member name AccountChequeCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly [AccountChequeCollectionViaEmployeePaymentVoucher] As String = "AccountChequeCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name BankCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly [BankCollectionViaEmployeeReceiptVoucher] As String = "BankCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name BankAccountCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly [BankAccountCollectionViaEmployeeReceiptVoucher] As String = "BankAccountCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name BankAccountCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly [BankAccountCollectionViaEmployeePaymentVoucher] As String = "BankAccountCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name CashAccountCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly [CashAccountCollectionViaEmployeeReceiptVoucher] As String = "CashAccountCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name CashAccountCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly [CashAccountCollectionViaEmployeePaymentVoucher] As String = "CashAccountCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name CurrencyCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly [CurrencyCollectionViaEmployeePaymentVoucher] As String = "CurrencyCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name CurrencyCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly [CurrencyCollectionViaEmployeeReceiptVoucher] As String = "CurrencyCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name EmployeeCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly [EmployeeCollectionViaEmployeePaymentVoucher] As String = "EmployeeCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name EmployeeCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly [EmployeeCollectionViaEmployeeReceiptVoucher] As String = "EmployeeCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name PaymentTypeCollectionViaEmployeeReceiptVoucher</summary>
			Public Shared ReadOnly [PaymentTypeCollectionViaEmployeeReceiptVoucher] As String = "PaymentTypeCollectionViaEmployeeReceiptVoucher"
			''' <summary>Member name PaymentTypeCollectionViaEmployeePaymentVoucher</summary>
			Public Shared ReadOnly [PaymentTypeCollectionViaEmployeePaymentVoucher] As String = "PaymentTypeCollectionViaEmployeePaymentVoucher"

			''' <summary>
			''' Private constructor: the class only holds shared names and cannot be instantiated
			''' from outside.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
