Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity CustomerPaymentVoucher. 
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CustomerPaymentVoucherEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' Each related entity keeps three flags. alwaysFetch makes every read of the property
		''' query storage again. alreadyFetched stops lazy loading once a load succeeded or the
		''' entity was set by prefetch. ReturnsNewIfNotFound decides whether a failed lazy load
		''' gives an empty new entity or Nothing.
		''' </summary>
		Private WithEvents _accountCheque As AccountChequeEntity
		Private _alwaysFetchAccountCheque, _alreadyFetchedAccountCheque, _accountChequeReturnsNewIfNotFound As Boolean
		Private WithEvents _bankAccount As BankAccountEntity
		Private _alwaysFetchBankAccount, _alreadyFetchedBankAccount, _bankAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _cashAccount As CashAccountEntity
		Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _customer As CustomerEntity
		Private _alwaysFetchCustomer, _alreadyFetchedCustomer, _customerReturnsNewIfNotFound As Boolean
		Private WithEvents _paymentType As PaymentTypeEntity
		Private _alwaysFetchPaymentType, _alreadyFetchedPaymentType, _paymentTypeReturnsNewIfNotFound As Boolean

		''' <summary>
		''' These are shared by all instances and filled once by the static constructor, so every
		''' voucher returns the same dictionary objects. A change made through one instance is seen
		''' by all of them.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

#Region "Class Constants"
		''' <summary><see cref="MemberNames" /> of properties of the entity
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name AccountCheque. </summary>
			Public Shared ReadOnly AccountCheque As String = "AccountCheque"
			''' <summary>Member name BankAccount. </summary>
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			''' <summary>Member name CashAccount. </summary>
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			''' <summary>Member name Currency. </summary>
			Public Shared ReadOnly Currency As String = "Currency"
			''' <summary>Member name Customer. </summary>
			Public Shared ReadOnly Customer As String = "Customer"
			''' <summary>Member name PaymentType. </summary>
			Public Shared ReadOnly PaymentType As String = "PaymentType"
			''' <summary>
			''' The private constructor stops this holder class from being instantiated; it only
			''' exposes the names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region

#Region "Class Constructors"

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' This runs once, before the first instance or shared member is used, so both custom
			' property dictionaries are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>Default constructor.</summary>
		Public Sub New()
			MyBase.New()
			' Empty initialization with no validator. It touches no storage, and the instance
			' starts with IsNew True.
			InitClassEmpty(Nothing)
		End Sub


		''' <summary>Initializes a new instance of the <see cref="CustomerPaymentVoucherEntity"/> class.</summary>
		''' <param name="strCustomerPaymentVoucherId">PK value for CustomerPaymentVoucher which data should be fetched into this CustomerPaymentVoucher object</param>
		Public Sub New(ByVal strCustomerPaymentVoucherId As String)
			MyBase.New()
			' The fetch happens inside the constructor. If no row has this key, construction still
			' completes, but the instance is left with IsNew True (see InitClassFetch). Callers
			' must check IsNew rather than expect a failure.
			InitClassFetch(strCustomerPaymentVoucherId, Nothing, Nothing)
		End Sub


		''' <summary>Initializes a new instance of the <see cref="CustomerPaymentVoucherEntity"/> class.</summary>
		''' <param name="strCustomerPaymentVoucherId">PK value for CustomerPaymentVoucher which data should be fetched into this CustomerPaymentVoucher object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, already typed into a IPrefetchPath instance.</param>
		Public Sub New(ByVal strCustomerPaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			' Same as the single-key constructor, but the prefetch path loads the listed related
			' entities in the same fetch.
			InitClassFetch(strCustomerPaymentVoucherId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strCustomerPaymentVoucherId">PK value for CustomerPaymentVoucher which data should be fetched into this CustomerPaymentVoucher object</param>
		''' <param name="validator">The custom validator object for this CustomerPaymentVoucherEntity</param>
		Public Sub New(ByVal strCustomerPaymentVoucherId As String, ByVal validator As IValidator)
			MyBase.New()
			' The validator is set before the fetch runs (see InitClassFetch), so it is in place
			' for the fetched data.
			InitClassFetch(strCustomerPaymentVoucherId, validator, Nothing)
		End Sub

		''' <summary>Private CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Each related entity is read back under the same key that GetObjectData wrote. The
			' AfterSave handler is attached again only when a value came back; a voucher that was
			' serialized while marked for deletion returns Nothing here and gets no handler.
			_accountCheque = CType(info.GetValue("_accountCheque", GetType(AccountChequeEntity)), AccountChequeEntity)
			If _accountCheque IsNot Nothing Then
				AddHandler _accountCheque.AfterSave, AddressOf OnEntityAfterSave
			End If
			' SerializationInfo.GetBoolean throws SerializationException when a key is missing.
			' Every key read here must therefore match, letter for letter, a key written in
			' GetObjectData.
			_accountChequeReturnsNewIfNotFound = info.GetBoolean("_accountChequeReturnsNewIfNotFound")
			_alwaysFetchAccountCheque = info.GetBoolean("_alwaysFetchAccountCheque")
			_alreadyFetchedAccountCheque = info.GetBoolean("_alreadyFetchedAccountCheque")

			_bankAccount = CType(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
			If _bankAccount IsNot Nothing Then
				AddHandler _bankAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			_bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			_alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			_alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")

			_cashAccount = CType(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			If _cashAccount IsNot Nothing Then
				AddHandler _cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			_cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			_alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			_alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")

			_currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If _currency IsNot Nothing Then
				AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			_customer = CType(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
			If _customer IsNot Nothing Then
				AddHandler _customer.AfterSave, AddressOf OnEntityAfterSave
			End If
			_customerReturnsNewIfNotFound = info.GetBoolean("_customerReturnsNewIfNotFound")
			_alwaysFetchCustomer = info.GetBoolean("_alwaysFetchCustomer")
			_alreadyFetchedCustomer = info.GetBoolean("_alreadyFetchedCustomer")

			_paymentType = CType(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity)
			If _paymentType IsNot Nothing Then
				AddHandler _paymentType.AfterSave, AddressOf OnEntityAfterSave
			End If
			_paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
			_alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
			_alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")

			' This runs last, after all related members and flags are restored. It passes the
			' shared field-info and persistence-info providers to the base for the deserialized
			' fields.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

#End Region


#Region "Custom Methods"

		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Changing an FK field breaks the link to the cached related object. The cached
			' reference is dropped, and the related entity is signalled, but the FK is not reset
			' because it has just been set. alreadyFetched is then cleared, so the next property
			' read lazy-loads the entity for the new key. For example, changing StrCustomerId
			' makes the next Customer read fetch the customer with the new id.
			Select Case CType(fieldIndex, CustomerPaymentVoucherFieldIndex)
				Case CustomerPaymentVoucherFieldIndex.IntPaymentTypeId
					DesetupSyncPaymentType(True, False)
					_alreadyFetchedPaymentType = False
				Case CustomerPaymentVoucherFieldIndex.StrCustomerId
					DesetupSyncCustomer(True, False)
					_alreadyFetchedCustomer = False
				Case CustomerPaymentVoucherFieldIndex.StrCurrencyId
					DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False
				Case CustomerPaymentVoucherFieldIndex.StrChequeId
					DesetupSyncAccountCheque(True, False)
					_alreadyFetchedAccountCheque = False
				Case CustomerPaymentVoucherFieldIndex.StrBankAccountId
					DesetupSyncBankAccount(True, False)
					_alreadyFetchedBankAccount = False
				Case CustomerPaymentVoucherFieldIndex.StrCashAccountId
					DesetupSyncCashAccount(True, False)
					_alreadyFetchedCashAccount = False
				' Field indexes that are not one of the six FKs go to the base handling unchanged.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		''' <returns>ready to use inheritance info provider instance.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, a related entity counts as fetched exactly when the XML supplied
			' one. A relation that was absent is lazy-loaded on the first property read.
			_alreadyFetchedAccountCheque = Not (_accountCheque Is Nothing)
			_alreadyFetchedBankAccount = Not (_bankAccount Is Nothing)
			_alreadyFetchedCashAccount = Not (_cashAccount Is Nothing)
			_alreadyFetchedCurrency = Not (_currency Is Nothing)
			_alreadyFetchedCustomer = Not (_customer Is Nothing)
			_alreadyFetchedPaymentType = Not (_paymentType Is Nothing)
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
			' An unknown name returns an empty collection rather than throwing. Callers that index
			' the result with (0), as the PrefetchPath properties do, must pass one of the six
			' names handled here.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "AccountCheque"
					toReturn.Add(Relations.AccountChequeEntityUsingStrChequeId)
				Case "BankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrBankAccountId)
				Case "CashAccount"
					toReturn.Add(Relations.CashAccountEntityUsingStrCashAccountId)
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Customer"
					toReturn.Add(Relations.CustomerEntityUsingStrCustomerId)
				Case "PaymentType"
					toReturn.Add(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' A voucher marked for deletion writes Nothing for each related entity, so no related
			' graph travels with it. The flags are still written. An alreadyFetched value of True
			' can therefore arrive together with a Nothing reference, and the property then
			' returns Nothing without fetching unless alwaysFetch is set.
			Dim toAdd As IEntity = Nothing
			toAdd = Nothing
			If Not MarkedForDeletion Then
				toAdd = _accountCheque
			End If
			' The key names written here are the contract with the deserialization constructor;
			' renaming one on either side alone breaks reading.
			info.AddValue("_accountCheque", toAdd)
			info.AddValue("_accountChequeReturnsNewIfNotFound", _accountChequeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccountCheque", _alwaysFetchAccountCheque)
			info.AddValue("_alreadyFetchedAccountCheque", _alreadyFetchedAccountCheque)
			toAdd = Nothing
			If Not MarkedForDeletion Then
				toAdd = _bankAccount
			End If
			info.AddValue("_bankAccount", toAdd)
			info.AddValue("_bankAccountReturnsNewIfNotFound", _bankAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBankAccount", _alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", _alreadyFetchedBankAccount)
			toAdd = Nothing
			If Not MarkedForDeletion Then
				toAdd = _cashAccount
			End If
			info.AddValue("_cashAccount", toAdd)
			info.AddValue("_cashAccountReturnsNewIfNotFound", _cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", _alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", _alreadyFetchedCashAccount)
			toAdd = Nothing
			If Not MarkedForDeletion Then
				toAdd = _currency
			End If
			info.AddValue("_currency", toAdd)
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)
			toAdd = Nothing
			If Not MarkedForDeletion Then
				toAdd = _customer
			End If
			info.AddValue("_customer", toAdd)
			info.AddValue("_customerReturnsNewIfNotFound", _customerReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomer", _alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", _alreadyFetchedCustomer)
			toAdd = Nothing
			If Not MarkedForDeletion Then
				toAdd = _paymentType
			End If
			info.AddValue("_paymentType", toAdd)
			info.AddValue("_paymentTypeReturnsNewIfNotFound", _paymentTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPaymentType", _alwaysFetchPaymentType)
			info.AddValue("_alreadyFetchedPaymentType", _alreadyFetchedPaymentType)

			' The base data is added after this entity's members; the deserialization constructor
			' relies on MyBase.New reading its own keys.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified, mapped onto the field specified through the relation specified</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' alreadyFetched is set before the assignment. Later reads then return the cached
			' member without a database round trip, unless alwaysFetch is set, and this holds even
			' when the entity passed in is Nothing.
			Select Case propertyName
				Case "AccountCheque"
					_alreadyFetchedAccountCheque = True
					Me.AccountCheque = CType(entity, AccountChequeEntity)
				Case "BankAccount"
					_alreadyFetchedBankAccount = True
					Me.BankAccount = CType(entity, BankAccountEntity)
				Case "CashAccount"
					_alreadyFetchedCashAccount = True
					Me.CashAccount = CType(entity, CashAccountEntity)
				Case "Currency"
					_alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Customer"
					_alreadyFetchedCustomer = True
					Me.Customer = CType(entity, CustomerEntity)
				Case "PaymentType"
					_alreadyFetchedPaymentType = True
					Me.PaymentType = CType(entity, PaymentTypeEntity)
			End Select
		End Sub


		''' <summary>Sets the the fieldname specified to the entity specified. It wil search for the relation object which is mapped onto the field specified in code.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' The related side calls this to attach itself. SetupSync ignores the call when the
			' same instance is already held, and an unknown field name is ignored without error.
			Select Case fieldName
				Case "AccountCheque"
					SetupSyncAccountCheque(relatedEntity)
				Case "BankAccount"
					SetupSyncBankAccount(relatedEntity)
				Case "CashAccount"
					SetupSyncCashAccount(relatedEntity)
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "Customer"
					SetupSyncCustomer(relatedEntity)
				Case "PaymentType"
					SetupSyncPaymentType(relatedEntity)
			End Select
		End Sub

		''' <summary>Unsets a related entity object as set with SetRelatedEntity. Used in the Add methods and Remove methods of a collection as well as the transactional Refetch action.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' The related entity started this removal, so it is not signalled back (False). The
			' call still asks the base to reset the FK field on this voucher (True).
			Select Case fieldName
				Case "AccountCheque"
					DesetupSyncAccountCheque(False, True)
				Case "BankAccount"
					DesetupSyncBankAccount(False, True)
				Case "CashAccount"
					DesetupSyncCashAccount(False, True)
				Case "Currency"
					DesetupSyncCurrency(False, True)
				Case "Customer"
					DesetupSyncCustomer(False, True)
				Case "PaymentType"
					DesetupSyncPaymentType(False, True)
			End Select
		End Sub


		''' <summary>Function which gets the related entities (entities depending on this entity (this.[related] = VALUE)) as a list of IEntity implementing Objects in the passed List</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' The prefetch paths show all six relations as many-to-one from this voucher, so no
			' related entity depends on it and the list is always empty.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Function which gets the related entities (entities on which this entity depends on (V = this.[related])) as a list of IEntity implementing Objects in the passed List</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Only related entities already held in memory are listed. The members are read
			' directly rather than through the properties, so this never triggers a lazy load.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			If _accountCheque IsNot Nothing Then
				toReturn.Add(_accountCheque)
			End If
			If _bankAccount IsNot Nothing Then
				toReturn.Add(_bankAccount)
			End If
			If _cashAccount IsNot Nothing Then
				toReturn.Add(_cashAccount)
			End If
			If _currency IsNot Nothing Then
				toReturn.Add(_currency)
			End If
			If _customer IsNot Nothing Then
				toReturn.Add(_customer)
			End If
			If _paymentType IsNot Nothing Then
				toReturn.Add(_paymentType)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity (both EntityCollections and ObjectCollections)</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity holds no related collections, so the list is always empty.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerPaymentVoucherId">PK value for CustomerPaymentVoucher which data should be fetched into this CustomerPaymentVoucher object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerPaymentVoucherId As String) As Boolean
			' All FetchUsingPK overloads end in Fetch. They return False when no row has the key,
			' and the fields are then not in the Fetched state.
			Return FetchUsingPK(strCustomerPaymentVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerPaymentVoucherId">PK value for CustomerPaymentVoucher which data should be fetched into this CustomerPaymentVoucher object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerPaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCustomerPaymentVoucherId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerPaymentVoucherId">PK value for CustomerPaymentVoucher which data should be fetched into this CustomerPaymentVoucher object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful, and before the prefetch path is fetched.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerPaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' When the fetch succeeds, the context receives the entity before the prefetch path is
			' loaded.
			Return Fetch(strCustomerPaymentVoucherId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerPaymentVoucherId">PK value for CustomerPaymentVoucher which data should be fetched into this CustomerPaymentVoucher object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful, and before the prefetch path is fetched.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerPaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCustomerPaymentVoucherId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch loads by the current in-memory value of StrCustomerPaymentVoucherId, with no
			' prefetch path or context. If that key was changed since the last load, this reads
			' the other row.
			Return Fetch(Me.StrCustomerPaymentVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerPaymentVoucherFieldIndex) As Boolean
			' This reports whether the field was NULL as read from storage, regardless of any
			' value set in memory since. TestCurrentFieldValueForNull answers for the current
			' value.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerPaymentVoucherFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on every call.
			Return New CustomerPaymentVoucherRelations().GetAllRelations()
		End Function

		''' <summary>Desetups the current object i.e. undo what was done in SetupSyncAccountCheque. It will reset the member variable refering to the related entity and will desetup the synchronisation with this current object from the related object. It will reset the related field(s) if requested</summary>
		Private Sub DesetupSyncAccountCheque(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The last argument lists the FK field index to reset. Counting the fields from 0 in
			' the order registered in SetupCustomPropertyHashtables gives StrChequeId the index 9
			' (CntId 0, StrCustomerPaymentVoucherId 1, … StrChequeId 9), so this number must
			' follow any change to that order. "CustomerPaymentVoucher" is the name the property
			' setters also pass to the related entity.
			MyBase.PerformDesetupSyncRelatedEntity(_accountCheque, AddressOf OnAccountChequePropertyChanged, "AccountCheque", Relations.AccountChequeEntityUsingStrChequeId, True, signalRelatedEntity, "CustomerPaymentVoucher", resetFKFields, New Integer(0) {9})
			' The member is cleared in every case, so after this call no cheque is cached,
			' whatever the flags say.
			_accountCheque = Nothing
		End Sub

		''' <summary>Sets the current object as being synchronized by the action on the StrChequeId field. It will setup an one-way relation in memory between the object referenced by the field and this current object, using the create function supplied.</summary>
		Private Sub SetupSyncAccountCheque(ByVal relatedEntity As IEntity)
			' The comparison is by reference, so assigning the instance already held does nothing
			' and does not reset the FK. A different instance first detaches the old one,
			' signalling it and resetting the FK, and then attaches the new one.
			If _accountCheque IsNot relatedEntity Then
				DesetupSyncAccountCheque(True, True)
				_accountCheque = CType(relatedEntity, AccountChequeEntity)
				' The current alreadyFetched value is passed on. Prefetch and
				' SetRelatedEntityProperty set it to True before the assignment reaches here.
				MyBase.PerformSetupSyncRelatedEntity(_accountCheque, AddressOf OnAccountChequePropertyChanged, "AccountCheque", Relations.AccountChequeEntityUsingStrChequeId, True, _alreadyFetchedAccountCheque, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnAccountChequePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No case is handled, so a change to a property of the related cheque has no effect on
			' this voucher.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Desetups the current object i.e. undo what was done in SetupSyncBankAccount. It will reset the member variable refering to the related entity and will desetup the synchronisation with this current object from the related object. It will reset the related field(s) if requested</summary>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The index 12 is StrBankAccountId in the same 0-based count of fields used for the
			' cheque above.
			MyBase.PerformDesetupSyncRelatedEntity(_bankAccount, AddressOf OnBankAccountPropertyChanged, "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "CustomerPaymentVoucher", resetFKFields, New Integer(0) {12})
			_bankAccount = Nothing
		End Sub

		''' <summary>Sets the current object as being synchronized by the action on the StrBankAccountId field. It will setup an one-way relation in memory between the object referenced by the field and this current object, using the create function supplied.</summary>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
			' Same rules as SetupSyncAccountCheque: the same instance is a no-op, and a different
			' one detaches the old instance first.
			If _bankAccount IsNot relatedEntity Then
				DesetupSyncBankAccount(True, True)
				_bankAccount = CType(relatedEntity, BankAccountEntity)
				MyBase.PerformSetupSyncRelatedEntity(_bankAccount, AddressOf OnBankAccountPropertyChanged, "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, _alreadyFetchedBankAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnBankAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Desetups the current object i.e. undo what was done in SetupSyncCashAccount. It will reset the member variable refering to the related entity and will desetup the synchronisation with this current object from the related object. It will reset the related field(s) if requested</summary>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The index 13 is StrCashAccountId in the same 0-based count of fields.
			MyBase.PerformDesetupSyncRelatedEntity(_cashAccount, AddressOf OnCashAccountPropertyChanged, "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "CustomerPaymentVoucher", resetFKFields, New Integer(0) {13})
			_cashAccount = Nothing
		End Sub

		''' <summary>Sets the current object as being synchronized by the action on the StrCashAccountId field. It will setup an one-way relation in memory between the object referenced by the field and this current object, using the create function supplied.</summary>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			' Same rules as SetupSyncAccountCheque: the same instance is a no-op, and a different
			' one detaches the old instance first.
			If _cashAccount IsNot relatedEntity Then
				DesetupSyncCashAccount(True, True)
				_cashAccount = CType(relatedEntity, CashAccountEntity)
				MyBase.PerformSetupSyncRelatedEntity(_cashAccount, AddressOf OnCashAccountPropertyChanged, "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, _alreadyFetchedCashAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnCashAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Desetups the current object i.e. undo what was done in SetupSyncCurrency. It will reset the member variable refering to the related entity and will desetup the synchronisation with this current object from the related object. It will reset the related field(s) if requested</summary>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The index 5 is StrCurrencyId in the same 0-based count of fields.
			MyBase.PerformDesetupSyncRelatedEntity(_currency, AddressOf OnCurrencyPropertyChanged, "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "CustomerPaymentVoucher", resetFKFields, New Integer(0) {5})
			_currency = Nothing
		End Sub

		''' <summary>Sets the current object as being synchronized by the action on the StrCurrencyId field. It will setup an one-way relation in memory between the object referenced by the field and this current object, using the create function supplied.</summary>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Same rules as SetupSyncAccountCheque: the same instance is a no-op, and a different
			' one detaches the old instance first.
			If _currency IsNot relatedEntity Then
				DesetupSyncCurrency(True, True)
				_currency = CType(relatedEntity, CurrencyEntity)
				MyBase.PerformSetupSyncRelatedEntity(_currency, AddressOf OnCurrencyPropertyChanged, "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Desetups the current object i.e. undo what was done in SetupSyncCustomer. It will reset the member variable refering to the related entity and will desetup the synchronisation with this current object from the related object. It will reset the related field(s) if requested</summary>
		Private Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The index 4 is StrCustomerId in the same 0-based count of fields.
			MyBase.PerformDesetupSyncRelatedEntity(_customer, AddressOf OnCustomerPropertyChanged, "Customer", Relations.CustomerEntityUsingStrCustomerId, True, signalRelatedEntity, "CustomerPaymentVoucher", resetFKFields, New Integer(0) {4})
			_customer = Nothing
		End Sub

		''' <summary>Sets the current object as being synchronized by the action on the StrCustomerId field. It will setup an one-way relation in memory between the object referenced by the field and this current object, using the create function supplied.</summary>
		Private Sub SetupSyncCustomer(ByVal relatedEntity As IEntity)
			' Same rules as SetupSyncAccountCheque: the same instance is a no-op, and a different
			' one detaches the old instance first.
			If _customer IsNot relatedEntity Then
				DesetupSyncCustomer(True, True)
				_customer = CType(relatedEntity, CustomerEntity)
				MyBase.PerformSetupSyncRelatedEntity(_customer, AddressOf OnCustomerPropertyChanged, "Customer", Relations.CustomerEntityUsingStrCustomerId, True, _alreadyFetchedCustomer, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnCustomerPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Desetups the current object i.e. undo what was done in SetupSyncPaymentType. It will reset the member variable refering to the related entity and will desetup the synchronisation with this current object from the related object. It will reset the related field(s) if requested</summary>
		Private Sub DesetupSyncPaymentType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The index 2 is IntPaymentTypeId in the same 0-based count of fields.
			MyBase.PerformDesetupSyncRelatedEntity(_paymentType, AddressOf OnPaymentTypePropertyChanged, "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, signalRelatedEntity, "CustomerPaymentVoucher", resetFKFields, New Integer(0) {2})
			_paymentType = Nothing
		End Sub

		''' <summary>Sets the current object as being synchronized by the action on the IntPaymentTypeId field. It will setup an one-way relation in memory between the object referenced by the field and this current object, using the create function supplied.</summary>
		Private Sub SetupSyncPaymentType(ByVal relatedEntity As IEntity)
			' Same rules as SetupSyncAccountCheque: the same instance is a no-op, and a different
			' one detaches the old instance first.
			If _paymentType IsNot relatedEntity Then
				DesetupSyncPaymentType(True, True)
				_paymentType = CType(relatedEntity, PaymentTypeEntity)
				MyBase.PerformSetupSyncRelatedEntity(_paymentType, AddressOf OnPaymentTypePropertyChanged, "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, _alreadyFetchedPaymentType, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnPaymentTypePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub


		''' <summary>Fetches the entity from the persistent storage. Fetch simply reads the entity into an EntityFields object.</summary>
		Private Function Fetch(ByVal strCustomerPaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' OnFetch and OnFetchComplete bracket every fetch. Finally makes OnFetchComplete run
			' even when the DAO throws, and the exception still reaches the caller.
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The key goes into field 1, which is StrCustomerPaymentVoucherId in the field
				' order. It is written with ForcedCurrentValueWrite rather than through the
				' property setter, and the DAO reads the key from this field.
				Fields(1).ForcedCurrentValueWrite(strCustomerPaymentVoucherId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged by the field state after the call. A key with no matching row
				' leaves the state other than Fetched, and the method returns False.
				Return (Fields.State = EntityState.Fetched)

			Finally
				OnFetchComplete()
			End Try
		End Function


		''' <summary>Retrieves the related entity of type 'AccountChequeEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'AccountChequeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccountCheque() As AccountChequeEntity
			Return GetSingleAccountCheque(False)
		End Function

		''' <summary>Retrieves the related entity of type 'AccountChequeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'AccountChequeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccountCheque(ByVal forceFetch As Boolean) As AccountChequeEntity
			' A lazy load runs when the entity is not yet fetched, when forceFetch is passed, or
			' when alwaysFetch is set. It never runs while serializing, deserializing or in design
			' mode; those phases get the cached member as it is. For example, with alreadyFetched
			' True and both other flags False, the cached member is returned, even if it is
			' Nothing.
			If ((Not _alreadyFetchedAccountCheque) Or forceFetch Or _alwaysFetchAccountCheque) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then
				' When this is False, no query runs, but the branches below still decide what the
				' property ends up holding.
				Dim shouldProcessFurther As Boolean = CheckIfLazyLoadingShouldOccur(Relations.AccountChequeEntityUsingStrChequeId)
				' The entity is created before the fetch so it can join the transaction. It
				' doubles as the empty result when ReturnsNewIfNotFound is set.
				Dim newEntity As AccountChequeEntity = New AccountChequeEntity()

				' The new entity joins the voucher's transaction so its fetch reads inside it. It
				' is removed again below if nothing was found.
				If ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If

				Dim fetchSuccessful As Boolean = False
				If shouldProcessFurther Then
					fetchSuccessful = newEntity.FetchUsingPK(Me.StrChequeId)
				End If

				If fetchSuccessful Then
					If Not ActiveContext Is Nothing Then
						' With an active context, the context's instance for this row replaces the
						' freshly fetched one, so a row maps to one object within that context.
						newEntity = CType(ActiveContext.Get(newEntity), AccountChequeEntity)
					End If
					Me.AccountCheque = newEntity
				ElseIf _accountChequeReturnsNewIfNotFound Then
					If shouldProcessFurther OrElse (Not shouldProcessFurther AndAlso (_accountCheque Is Nothing)) Then
						Me.AccountCheque = newEntity
					End If
				Else
					' Nothing was found and ReturnsNewIfNotFound is off, so the relation is
					' cleared and the property returns Nothing.
					Me.AccountCheque = Nothing
				End If
				' The flag is True only after a successful fetch, so a failed lookup is retried on
				' every later read. With ReturnsNewIfNotFound set, each retry assigns another
				' empty entity.
				_alreadyFetchedAccountCheque = fetchSuccessful

				' An entity that was not found is taken out of the transaction so the transaction
				' does not keep it.
				If ParticipatesInTransaction AndAlso Not fetchSuccessful Then
					Transaction.Remove(newEntity)
				End If
			End If

			Return _accountCheque
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBankAccount() As BankAccountEntity
			Return GetSingleBankAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBankAccount(ByVal forceFetch As Boolean) As BankAccountEntity
			' Same rules as GetSingleAccountCheque, keyed by StrBankAccountId.
			If ((Not _alreadyFetchedBankAccount) Or forceFetch Or _alwaysFetchBankAccount) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcessFurther As Boolean = CheckIfLazyLoadingShouldOccur(Relations.BankAccountEntityUsingStrBankAccountId)
				Dim newEntity As BankAccountEntity = New BankAccountEntity()

				If ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If

				Dim fetchSuccessful As Boolean = False
				If shouldProcessFurther Then
					fetchSuccessful = newEntity.FetchUsingPK(Me.StrBankAccountId)
				End If

				If fetchSuccessful Then
					If Not ActiveContext Is Nothing Then
						newEntity = CType(ActiveContext.Get(newEntity), BankAccountEntity)
					End If
					Me.BankAccount = newEntity
				ElseIf _bankAccountReturnsNewIfNotFound Then
					If shouldProcessFurther OrElse (Not shouldProcessFurther AndAlso (_bankAccount Is Nothing)) Then
						Me.BankAccount = newEntity
					End If
				Else
					Me.BankAccount = Nothing
				End If
				_alreadyFetchedBankAccount = fetchSuccessful

				If ParticipatesInTransaction AndAlso Not fetchSuccessful Then
					Transaction.Remove(newEntity)
				End If
			End If

			Return _bankAccount
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			' Same rules as GetSingleAccountCheque, keyed by StrCashAccountId.
			If ((Not _alreadyFetchedCashAccount) Or forceFetch Or _alwaysFetchCashAccount) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcessFurther As Boolean = CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				Dim newEntity As CashAccountEntity = New CashAccountEntity()

				If ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If

				Dim fetchSuccessful As Boolean = False
				If shouldProcessFurther Then
					fetchSuccessful = newEntity.FetchUsingPK(Me.StrCashAccountId)
				End If

				If fetchSuccessful Then
					If Not ActiveContext Is Nothing Then
						newEntity = CType(ActiveContext.Get(newEntity), CashAccountEntity)
					End If
					Me.CashAccount = newEntity
				ElseIf _cashAccountReturnsNewIfNotFound Then
					If shouldProcessFurther OrElse (Not shouldProcessFurther AndAlso (_cashAccount Is Nothing)) Then
						Me.CashAccount = newEntity
					End If
				Else
					Me.CashAccount = Nothing
				End If
				_alreadyFetchedCashAccount = fetchSuccessful

				If ParticipatesInTransaction AndAlso Not fetchSuccessful Then
					Transaction.Remove(newEntity)
				End If
			End If

			Return _cashAccount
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
			' Same rules as GetSingleAccountCheque, keyed by StrCurrencyId.
			If ((Not _alreadyFetchedCurrency) Or forceFetch Or _alwaysFetchCurrency) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcessFurther As Boolean = CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim newEntity As CurrencyEntity = New CurrencyEntity()

				If ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If

				Dim fetchSuccessful As Boolean = False
				If shouldProcessFurther Then
					fetchSuccessful = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If

				If fetchSuccessful Then
					If Not ActiveContext Is Nothing Then
						newEntity = CType(ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				ElseIf _currencyReturnsNewIfNotFound Then
					If shouldProcessFurther OrElse (Not shouldProcessFurther AndAlso (_currency Is Nothing)) Then
						Me.Currency = newEntity
					End If
				Else
					Me.Currency = Nothing
				End If
				_alreadyFetchedCurrency = fetchSuccessful

				If ParticipatesInTransaction AndAlso Not fetchSuccessful Then
					Transaction.Remove(newEntity)
				End If
			End If

			Return _currency
		End Function

		''' <summary>Retrieves the related entity of type 'CustomerEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CustomerEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomer() As CustomerEntity
			Return GetSingleCustomer(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CustomerEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CustomerEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomer(ByVal forceFetch As Boolean) As CustomerEntity
			' Same rules as GetSingleAccountCheque, keyed by StrCustomerId.
			If ((Not _alreadyFetchedCustomer) Or forceFetch Or _alwaysFetchCustomer) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcessFurther As Boolean = CheckIfLazyLoadingShouldOccur(Relations.CustomerEntityUsingStrCustomerId)
				Dim newEntity As CustomerEntity = New CustomerEntity()

				If ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If

				Dim fetchSuccessful As Boolean = False
				If shouldProcessFurther Then
					fetchSuccessful = newEntity.FetchUsingPK(Me.StrCustomerId)
				End If

				If fetchSuccessful Then
					If Not ActiveContext Is Nothing Then
						newEntity = CType(ActiveContext.Get(newEntity), CustomerEntity)
					End If
					Me.Customer = newEntity
				ElseIf _customerReturnsNewIfNotFound Then
					If shouldProcessFurther OrElse (Not shouldProcessFurther AndAlso (_customer Is Nothing)) Then
						Me.Customer = newEntity
					End If
				Else
					Me.Customer = Nothing
				End If
				_alreadyFetchedCustomer = fetchSuccessful

				If ParticipatesInTransaction AndAlso Not fetchSuccessful Then
					Transaction.Remove(newEntity)
				End If
			End If

			Return _customer
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'PaymentTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePaymentType() As PaymentTypeEntity
			Return GetSinglePaymentType(False)
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'PaymentTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePaymentType(ByVal forceFetch As Boolean) As PaymentTypeEntity
			' Same rules as GetSingleAccountCheque, keyed by the Integer field IntPaymentTypeId.
			If ((Not _alreadyFetchedPaymentType) Or forceFetch Or _alwaysFetchPaymentType) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcessFurther As Boolean = CheckIfLazyLoadingShouldOccur(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Dim newEntity As PaymentTypeEntity = New PaymentTypeEntity()

				If ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If

				Dim fetchSuccessful As Boolean = False
				If shouldProcessFurther Then
					fetchSuccessful = newEntity.FetchUsingPK(Me.IntPaymentTypeId)
				End If

				If fetchSuccessful Then
					If Not ActiveContext Is Nothing Then
						newEntity = CType(ActiveContext.Get(newEntity), PaymentTypeEntity)
					End If
					Me.PaymentType = newEntity
				ElseIf _paymentTypeReturnsNewIfNotFound Then
					If shouldProcessFurther OrElse (Not shouldProcessFurther AndAlso (_paymentType Is Nothing)) Then
						Me.PaymentType = newEntity
					End If
				Else
					Me.PaymentType = Nothing
				End If
				_alreadyFetchedPaymentType = fetchSuccessful

				If ParticipatesInTransaction AndAlso Not fetchSuccessful Then
					Transaction.Remove(newEntity)
				End If
			End If

			Return _paymentType
		End Function

		''' <summary>Sets the ActiveContext of the related entity objects held by this entity.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The voucher's context is passed on to related entities already held. Related
			' entities that are not yet loaded are not fetched here.
			If Not _accountCheque Is Nothing Then
				_accountCheque.ActiveContext = ActiveContext
			End If
			If Not _bankAccount Is Nothing Then
				_bankAccount.ActiveContext = ActiveContext
			End If
			If Not _cashAccount Is Nothing Then
				_cashAccount.ActiveContext = ActiveContext
			End If
			If Not _currency Is Nothing Then
				_currency.ActiveContext = ActiveContext
			End If
			If Not _customer Is Nothing Then
				_customer.ActiveContext = ActiveContext
			End If
			If Not _paymentType Is Nothing Then
				_paymentType.ActiveContext = ActiveContext
			End If
		End Sub


#End Region


#Region "Custom Methods for DAO calls"

		''' <summary>Saves the current entity into persistent storage</summary>
		''' <returns>true if Save succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The row is inserted inside the voucher's transaction when one is set.
			Dim dao As CustomerPaymentVoucherDAO = CType(CreateDAOInstance(), CustomerPaymentVoucherDAO)
			Return dao.AddNew(Fields, Transaction)
		End Function

		''' <summary>Updates the current entity into persistent storage</summary>
		''' <returns>true if save succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CustomerPaymentVoucherDAO = CType(CreateDAOInstance(), CustomerPaymentVoucherDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>Updates the current, modified, entity into persistent storage using a different Update predicate than the PK.</summary>
		''' <returns>true if the update succeeded.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CustomerPaymentVoucherDAO = CType(CreateDAOInstance(), CustomerPaymentVoucherDAO)
			' The update uses updateRestriction as its predicate in place of the primary key
			' alone.
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

#End Region


#Region "Custom Entity Initializer Sub"

		''' <summary>Initializes this Entity instance with the Empty strategy</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()

			' The fields are created before InitClassMembers runs. IsNew True means the first save
			' inserts a row.
			Fields = CreateFields()
			IsNew = True
			Validator = validatorToUse

			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Initializes the fields collection.</summary>
		''' <returns>The IEntityFields instance to store the fields of this entity.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CustomerPaymentVoucherEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide type default values.</summary>
		''' <returns>The ITypeDefaultValue implementation to use by this entity</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets the hashtable which contains any related data during a prefetch path fetch.</summary>
		''' <returns>hashtable which contains the related entity or collection referred to by the collection value (which is the key) of the hashtable. The related entity or collection may be empty.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("AccountCheque", _accountCheque)
			toReturn.Add("BankAccount", _bankAccount)
			toReturn.Add("CashAccount", _cashAccount)
			toReturn.Add("Currency", _currency)
			toReturn.Add("Customer", _customer)
			toReturn.Add("PaymentType", _paymentType)
			Return toReturn
		End Function

		''' <summary>Initializes the current instance with fetch logic, based on the primary key(s) passed and the validator, and optionally a prefetch path.</summary>
		''' <param name="strCustomerPaymentVoucherId">PK value for CustomerPaymentVoucher which data should be fetched into this CustomerPaymentVoucher object</param>
		''' <param name="validator">The custom validator object for this CustomerPaymentVoucherEntity</param>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerPaymentVoucherId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			' The validator is assigned before the fetch, so it is already in place when the
			' fetched values arrive.
			MyBase.Validator = validator
			InitClassMembers()
			' The fields must exist before Fetch, because Fetch writes the key into Fields(1).
			Fields = CreateFields()

			Dim wasSuccesfullyRead As Boolean = Fetch(strCustomerPaymentVoucherId, prefetchPathToUse, Nothing, Nothing)

			' IsNew follows the fetch result. A key with no row gives a new entity that a save
			' will insert rather than update.
			IsNew = (wasSuccesfullyRead = False)

			OnInitialized()
		End Sub

		''' <summary>Initializes the members, after a clone or in general after an init, to their defaults.</summary>
		Private Sub InitClassMembers()
			' The defaults are: nothing cached, nothing fetched, alwaysFetch off, and a failed
			' lazy load gives a new empty entity rather than Nothing.
			_accountCheque = Nothing
			_accountChequeReturnsNewIfNotFound = True
			_alwaysFetchAccountCheque = False
			_alreadyFetchedAccountCheque = False
			_bankAccount = Nothing
			_bankAccountReturnsNewIfNotFound = True
			_alwaysFetchBankAccount = False
			_alreadyFetchedBankAccount = False
			_cashAccount = Nothing
			_cashAccountReturnsNewIfNotFound = True
			_alwaysFetchCashAccount = False
			_alreadyFetchedCashAccount = False
			_currency = Nothing
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = False
			_alreadyFetchedCurrency = False
			_customer = Nothing
			_customerReturnsNewIfNotFound = True
			_alwaysFetchCustomer = False
			_alreadyFetchedCustomer = False
			_paymentType = Nothing
			_paymentTypeReturnsNewIfNotFound = True
			_alwaysFetchPaymentType = False
			_alreadyFetchedPaymentType = False

			' Dependency injection runs after the defaults, so anything it sets on these members
			' is not reset by the lines above.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

#End Region


#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes all hashtables for the entity type</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' The registration order below, counted from 0, gives the indexes used elsewhere in
			' this class: StrCustomerPaymentVoucherId is 1 in Fetch, and IntPaymentTypeId 2,
			' StrCustomerId 4, StrCurrencyId 5, StrChequeId 9, StrBankAccountId 12 and
			' StrCashAccountId 13 are used in the DesetupSync calls.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			' A new dictionary is created before each Add, so every field owns its own dictionary;
			' reusing one would make all fields share entries.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Dictionary.Add throws ArgumentException on a duplicate key, so each field name may
			' be registered only once.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerPaymentVoucherId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrChequeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrChequeNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmChequeDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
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
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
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
#End Region


#Region "Custom Entity DAO Factory method"
		''' <summary>Creates a new instance of the DAO object which is related to this entity, for custom DAO use</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerPaymentVoucherDAO()
		End Function

		''' <summary>Creates a new instance of the Entityfactory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerPaymentVoucherEntityFactory()
		End Function
#End Region


#Region "Class Property Declarations"
		''' <summary>Gets the relations of this entity type.</summary>
		Public Shared ReadOnly Property Relations() As CustomerPaymentVoucherRelations
			Get
				' A new relations object is returned on every access.
				Return New CustomerPaymentVoucherRelations()
			End Get
		End Property

		''' <summary>Gets the CustomProperty type value for this entity.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets a PrefetchPathElement instance on which the property path is set up which will prefetch related entities or collections</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCheque() As IPrefetchPathElement
			Get
				' (0) takes the single relation GetRelationsForField returns for "AccountCheque".
				' A name it does not handle would leave the collection empty and make this index
				' fail.
				Return New PrefetchPathElement(New AccountChequeCollection(), CType(GetRelationsForField("AccountCheque")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerPaymentVoucherEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountChequeEntity), 0, Nothing, Nothing, Nothing, "AccountCheque", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets a PrefetchPathElement instance on which the property path is set up which will prefetch related entities or collections</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
			Get
				' The relation comes from GetRelationsForField("BankAccount")(0), as for
				' AccountCheque.
				Return New PrefetchPathElement(New BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerPaymentVoucherEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets a PrefetchPathElement instance on which the property path is set up which will prefetch related entities or collections</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				' The relation comes from GetRelationsForField("CashAccount")(0), as for
				' AccountCheque.
				Return New PrefetchPathElement(New CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerPaymentVoucherEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets a PrefetchPathElement instance on which the property path is set up which will prefetch related entities or collections</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				' The relation comes from GetRelationsForField("Currency")(0), as for
				' AccountCheque.
				Return New PrefetchPathElement(New CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerPaymentVoucherEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets a PrefetchPathElement instance on which the property path is set up which will prefetch related entities or collections</summary>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
			Get
				' The relation comes from GetRelationsForField("Customer")(0), as for
				' AccountCheque.
				Return New PrefetchPathElement(New CustomerCollection(), CType(GetRelationsForField("Customer")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerPaymentVoucherEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), 0, Nothing, Nothing, Nothing, "Customer", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets a PrefetchPathElement instance on which the property path is set up which will prefetch related entities or collections</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentType() As IPrefetchPathElement
			Get
				' The relation comes from GetRelationsForField("PaymentType")(0), as for
				' AccountCheque.
				Return New PrefetchPathElement(New PaymentTypeCollection(), CType(GetRelationsForField("PaymentType")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerPaymentVoucherEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", RelationType.ManyToOne)
			End Get
		End Property


		''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CustomerPaymentVoucherEntity"
			End Get
		End Property

		''' <summary>Gets the custom properties for this entity type.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the CustomProperty type value for all field objects of this entity.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties for all the fields of this entity type.</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' CntId has no setter here, so it cannot be assigned through this property.
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary>The StrCustomerPaymentVoucherId property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property StrCustomerPaymentVoucherId() As String
			Get
				' This property is the primary key that Fetch and Refetch use. Changing it in
				' memory changes which row Refetch loads.
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrCustomerPaymentVoucherId, True), String)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.StrCustomerPaymentVoucherId, value, True)
			End Set
		End Property

		''' <summary>The IntPaymentTypeId property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property IntPaymentTypeId() As Integer
			Get
				' This is an FK field. Setting it through SetValue reaches
				' PerformDesyncSetupFKFieldChange, which drops the cached PaymentType.
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.IntPaymentTypeId, True), Integer)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.IntPaymentTypeId, value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property DtmDate() As Date
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.DtmDate, True), Date)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.DtmDate, value, True)
			End Set
		End Property

		''' <summary>The StrCustomerId property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property StrCustomerId() As String
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrCustomerId, True), String)
			End Get
			Set
				' Setting this FK drops the cached Customer, so the next Customer read lazy-loads
				' the new customer.
				SetValue(CustomerPaymentVoucherFieldIndex.StrCustomerId, value, True)
			End Set
		End Property

		''' <summary>The StrCurrencyId property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property StrCurrencyId() As String
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrCurrencyId, True), String)
			End Get
			Set
				' Setting this FK drops the cached Currency, so the next Currency read lazy-loads
				' the new one.
				SetValue(CustomerPaymentVoucherFieldIndex.StrCurrencyId, value, True)
			End Set
		End Property

		''' <summary>The DecExchangeRate property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property DecExchangeRate() As Double
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.DecExchangeRate, True), Double)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.DecExchangeRate, value, True)
			End Set
		End Property

		''' <summary>The DecAmountRate property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property DecAmountRate() As Double
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.DecAmountRate, True), Double)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.DecAmountRate, value, True)
			End Set
		End Property

		''' <summary>The DecAmount property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property DecAmount() As Double
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.DecAmount, True), Double)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.DecAmount, value, True)
			End Set
		End Property

		''' <summary>The StrChequeId property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property StrChequeId() As String
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrChequeId, True), String)
			End Get
			Set
				' Setting this FK drops the cached AccountCheque.
				SetValue(CustomerPaymentVoucherFieldIndex.StrChequeId, value, True)
			End Set
		End Property

		''' <summary>The StrChequeNo property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property StrChequeNo() As String
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrChequeNo, True), String)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.StrChequeNo, value, True)
			End Set
		End Property

		''' <summary>The DtmChequeDate property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		Public Overridable Property DtmChequeDate() As Nullable(Of Date)
			Get
				' Unlike most getters here, this one passes False to GetValue and returns
				' Nullable(Of Date), so a missing cheque date reads as Nothing.
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.DtmChequeDate, False), Nullable(Of Date))
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.DtmChequeDate, value, True)
			End Set
		End Property

		''' <summary>The StrBankAccountId property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property StrBankAccountId() As String
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrBankAccountId, True), String)
			End Get
			Set
				' Setting this FK drops the cached BankAccount.
				SetValue(CustomerPaymentVoucherFieldIndex.StrBankAccountId, value, True)
			End Set
		End Property

		''' <summary>The StrCashAccountId property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property StrCashAccountId() As String
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrCashAccountId, True), String)
			End Get
			Set
				' Setting this FK drops the cached CashAccount.
				SetValue(CustomerPaymentVoucherFieldIndex.StrCashAccountId, value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrRemarks, True), String)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.StrRemarks, value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.BlnPosted, True), Boolean)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		Public Overridable Property DtmPostedDate() As Nullable(Of Date)
			Get
				' This getter also passes False and returns Nullable(Of Date), so a voucher with
				' no posting date reads Nothing here.
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.DtmPostedDate, False), Nullable(Of Date))
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrGeneralLedgerId, True), String)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property

		''' <summary>The BlnReconciled property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property BlnReconciled() As Boolean
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.BlnReconciled, True), Boolean)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.BlnReconciled, value, True)
			End Set
		End Property

		''' <summary>The DecAmountReconciled property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property DecAmountReconciled() As Double
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.DecAmountReconciled, True), Double)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.DecAmountReconciled, value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.BlnAllocated, True), Boolean)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.BlnAllocated, value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.DecAmountAllocated, True), Double)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.DecAmountAllocated, value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.BlnVoid, True), Boolean)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.SintRecVer, True), Short)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property DtmDateEntered() As Date
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.DtmDateEntered, True), Date)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrUserName, True), String)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrTerminalName, True), String)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity CustomerPaymentVoucher<br/><br/></summary>
		''' <remarks>Mandatory field.</remarks>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(CustomerPaymentVoucherFieldIndex.StrVer, True), String)
			End Get
			Set
				SetValue(CustomerPaymentVoucherFieldIndex.StrVer, value, True)
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'AccountChequeEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property AccountCheque() As AccountChequeEntity
			Get
				Return GetSingleAccountCheque(False)
			End Get
			Set
				' While deserializing, the setter attaches the value directly with SetupSync,
				' because the graph is still being rebuilt. Otherwise, Nothing asks the currently
				' held cheque to unset this voucher, and a different instance asks the new cheque
				' to set it. The setter never changes _accountCheque itself; that happens only
				' through SetRelatedEntity or UnsetRelatedEntity on this voucher.
				If IsDeserializing Then
					SetupSyncAccountCheque(value)
				ElseIf value Is Nothing Then
					' Assigning Nothing when no cheque is held does nothing.
					If Not _accountCheque Is Nothing Then
						_accountCheque.UnsetRelatedEntity(Me, "CustomerPaymentVoucher")
					End If
				ElseIf _accountCheque IsNot value Then
					CType(value, IEntity).SetRelatedEntity(Me, "CustomerPaymentVoucher")
				End If
			End Set
		End Property

		''' <summary>Gets or sets the alwaysFetch flag for the related entity of type 'AccountCheque'.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCheque() As Boolean
			Get
				Return _alwaysFetchAccountCheque
			End Get
			Set
				_alwaysFetchAccountCheque = value
			End Set
		End Property

		''' <summary>Gets or sets the already fetched flag for the related entity of type 'AccountCheque'.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCheque() As Boolean
			Get
				Return _alreadyFetchedAccountCheque
			End Get
			Set
				' Turning the flag from True to False drops the cached entity, so the next read
				' lazy-loads it. Setting it to True keeps whatever is cached, including Nothing,
				' and blocks lazy loading.
				If _alreadyFetchedAccountCheque AndAlso Not value Then
					_accountCheque = Nothing
				End If
				_alreadyFetchedAccountCheque = value
			End Set
		End Property

		''' <summary>Gets / sets a value which is forwarded to the fetch method when the related entity is lazy loaded. When set to true, a new instance of the related entity is returned if the fetch yielded no entity.</summary>
		<Browsable(False)> _
		Public Property AccountChequeReturnsNewIfNotFound() As Boolean
			Get
				Return _accountChequeReturnsNewIfNotFound
			End Get
			Set
				_accountChequeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'BankAccountEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property BankAccount() As BankAccountEntity
			Get
				Return GetSingleBankAccount(False)
			End Get
			Set
				' Same rules as the AccountCheque setter: SetupSync directly while deserializing,
				' and otherwise the change goes through the related bank account.
				If IsDeserializing Then
					SetupSyncBankAccount(value)
				ElseIf value Is Nothing Then
					If Not _bankAccount Is Nothing Then
						_bankAccount.UnsetRelatedEntity(Me, "CustomerPaymentVoucher")
					End If
				ElseIf _bankAccount IsNot value Then
					CType(value, IEntity).SetRelatedEntity(Me, "CustomerPaymentVoucher")
				End If
			End Set
		End Property

		''' <summary>Gets or sets the alwaysFetch flag for the related entity of type 'BankAccount'.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccount() As Boolean
			Get
				Return _alwaysFetchBankAccount
			End Get
			Set
				_alwaysFetchBankAccount = value
			End Set
		End Property

		''' <summary>Gets or sets the already fetched flag for the related entity of type 'BankAccount'.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set
				' Turning the flag from True to False drops the cached bank account, so the next
				' read lazy-loads it.
				If _alreadyFetchedBankAccount AndAlso Not value Then
					_bankAccount = Nothing
				End If
				_alreadyFetchedBankAccount = value
			End Set
		End Property

		''' <summary>Gets / sets a value which is forwarded to the fetch method when the related entity is lazy loaded. When set to true, a new instance of the related entity is returned if the fetch yielded no entity.</summary>
		<Browsable(False)> _
		Public Property BankAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _bankAccountReturnsNewIfNotFound
			End Get
			Set
				_bankAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CashAccountEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return GetSingleCashAccount(False)
			End Get
			Set
				' Same rules as the AccountCheque setter: SetupSync directly while deserializing,
				' and otherwise the change goes through the related cash account.
				If IsDeserializing Then
					SetupSyncCashAccount(value)
				ElseIf value Is Nothing Then
					If Not _cashAccount Is Nothing Then
						_cashAccount.UnsetRelatedEntity(Me, "CustomerPaymentVoucher")
					End If
				ElseIf _cashAccount IsNot value Then
					CType(value, IEntity).SetRelatedEntity(Me, "CustomerPaymentVoucher")
				End If
			End Set
		End Property

		''' <summary>Gets or sets the alwaysFetch flag for the related entity of type 'CashAccount'.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccount() As Boolean
			Get
				Return _alwaysFetchCashAccount
			End Get
			Set
				_alwaysFetchCashAccount = value
			End Set
		End Property

		''' <summary>Gets or sets the already fetched flag for the related entity of type 'CashAccount'.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return _alreadyFetchedCashAccount
			End Get
			Set
				' Turning the flag from True to False drops the cached cash account, so the next
				' read lazy-loads it.
				If _alreadyFetchedCashAccount AndAlso Not value Then
					_cashAccount = Nothing
				End If
				_alreadyFetchedCashAccount = value
			End Set
		End Property

		''' <summary>Gets / sets a value which is forwarded to the fetch method when the related entity is lazy loaded. When set to true, a new instance of the related entity is returned if the fetch yielded no entity.</summary>
		<Browsable(False)> _
		Public Property CashAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _cashAccountReturnsNewIfNotFound
			End Get
			Set
				_cashAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CurrencyEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(False)
			End Get
			Set
				' Same rules as the AccountCheque setter: SetupSync directly while deserializing,
				' and otherwise the change goes through the related currency.
				If IsDeserializing Then
					SetupSyncCurrency(value)
				ElseIf value Is Nothing Then
					If Not _currency Is Nothing Then
						_currency.UnsetRelatedEntity(Me, "CustomerPaymentVoucher")
					End If
				ElseIf _currency IsNot value Then
					CType(value, IEntity).SetRelatedEntity(Me, "CustomerPaymentVoucher")
				End If
			End Set
		End Property

		''' <summary>Gets or sets the alwaysFetch flag for the related entity of type 'Currency'.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set
				_alwaysFetchCurrency = value
			End Set
		End Property

		''' <summary>Gets or sets the already fetched flag for the related entity of type 'Currency'.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set
				' Turning the flag from True to False drops the cached currency, so the next read
				' lazy-loads it.
				If _alreadyFetchedCurrency AndAlso Not value Then
					_currency = Nothing
				End If
				_alreadyFetchedCurrency = value
			End Set
		End Property

		''' <summary>Gets / sets a value which is forwarded to the fetch method when the related entity is lazy loaded. When set to true, a new instance of the related entity is returned if the fetch yielded no entity.</summary>
		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set
				_currencyReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CustomerEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				Return GetSingleCustomer(False)
			End Get
			Set
				' Same rules as the AccountCheque setter: SetupSync directly while deserializing,
				' and otherwise the change goes through the related customer.
				If IsDeserializing Then
					SetupSyncCustomer(value)
				ElseIf value Is Nothing Then
					If Not _customer Is Nothing Then
						_customer.UnsetRelatedEntity(Me, "CustomerPaymentVoucher")
					End If
				ElseIf _customer IsNot value Then
					CType(value, IEntity).SetRelatedEntity(Me, "CustomerPaymentVoucher")
				End If
			End Set
		End Property

		''' <summary>Gets or sets the alwaysFetch flag for the related entity of type 'Customer'.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				Return _alwaysFetchCustomer
			End Get
			Set
				_alwaysFetchCustomer = value
			End Set
		End Property

		''' <summary>Gets or sets the already fetched flag for the related entity of type 'Customer'.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				Return _alreadyFetchedCustomer
			End Get
			Set
				' Turning the flag from True to False drops the cached customer, so the next read
				' lazy-loads it.
				If _alreadyFetchedCustomer AndAlso Not value Then
					_customer = Nothing
				End If
				_alreadyFetchedCustomer = value
			End Set
		End Property

		''' <summary>Gets / sets a value which is forwarded to the fetch method when the related entity is lazy loaded. When set to true, a new instance of the related entity is returned if the fetch yielded no entity.</summary>
		<Browsable(False)> _
		Public Property CustomerReturnsNewIfNotFound() As Boolean
			Get
				Return _customerReturnsNewIfNotFound
			End Get
			Set
				_customerReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property PaymentType() As PaymentTypeEntity
			Get
				Return GetSinglePaymentType(False)
			End Get
			Set
				' Same rules as the AccountCheque setter: SetupSync directly while deserializing,
				' and otherwise the change goes through the related payment type.
				If IsDeserializing Then
					SetupSyncPaymentType(value)
				ElseIf value Is Nothing Then
					If Not _paymentType Is Nothing Then
						_paymentType.UnsetRelatedEntity(Me, "CustomerPaymentVoucher")
					End If
				ElseIf _paymentType IsNot value Then
					CType(value, IEntity).SetRelatedEntity(Me, "CustomerPaymentVoucher")
				End If
			End Set
		End Property

		''' <summary>Gets or sets the alwaysFetch flag for the related entity of type 'PaymentType'.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentType() As Boolean
			Get
				Return _alwaysFetchPaymentType
			End Get
			Set
				_alwaysFetchPaymentType = value
			End Set
		End Property

		''' <summary>Gets or sets the already fetched flag for the related entity of type 'PaymentType'.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentType() As Boolean
			Get
				Return _alreadyFetchedPaymentType
			End Get
			Set
				' Turning the flag from True to False drops the cached payment type, so the next
				' read lazy-loads it.
				If _alreadyFetchedPaymentType AndAlso Not value Then
					_paymentType = Nothing
				End If
				_alreadyFetchedPaymentType = value
			End Set
		End Property

		''' <summary>Gets / sets a value which is forwarded to the fetch method when the related entity is lazy loaded. When set to true, a new instance of the related entity is returned if the fetch yielded no entity.</summary>
		<Browsable(False)> _
		Public Property PaymentTypeReturnsNewIfNotFound() As Boolean
			Get
				Return _paymentTypeReturnsNewIfNotFound
			End Get
			Set
				_paymentTypeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This entity is in no inheritance hierarchy, and LLBLGenProIsSubType is always
				' False to match.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerPaymentVoucherEntity)
			End Get
		End Property

#End Region

	End Class
End Namespace
