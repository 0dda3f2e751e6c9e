Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the MiscellaneousPaymentEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class MiscellaneousPaymentEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _miscellaneousPaymentDetail As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentDetailCollection
		Private _alwaysFetchMiscellaneousPaymentDetail, _alreadyFetchedMiscellaneousPaymentDetail As Boolean
		Private WithEvents _miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection
		Private _alwaysFetchMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail, _alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail As Boolean
		Private WithEvents _accountCheque As AccountChequeEntity
		Private _alwaysFetchAccountCheque, _alreadyFetchedAccountCheque, _accountChequeReturnsNewIfNotFound As Boolean
		Private WithEvents _bankAccount As BankAccountEntity
		Private _alwaysFetchBankAccount, _alreadyFetchedBankAccount, _bankAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _cashAccount As CashAccountEntity
		Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _payee As PayeeEntity
		Private _alwaysFetchPayee, _alreadyFetchedPayee, _payeeReturnsNewIfNotFound As Boolean
		Private WithEvents _paymentType As PaymentTypeEntity
		Private _alwaysFetchPaymentType, _alreadyFetchedPaymentType, _paymentTypeReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. 
		''' </summary>
		Shared Sub New()
			' Runs once per type, before the first instance of this or a derived class. The
			' dictionaries are shared by all instances.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strMiscellaneousPaymentId">PK value for MiscellaneousPayment which data should be fetched into this MiscellaneousPayment object</param>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String)
			InitClassFetch(strMiscellaneousPaymentId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strMiscellaneousPaymentId">PK value for MiscellaneousPayment which data should be fetched into this MiscellaneousPayment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strMiscellaneousPaymentId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strMiscellaneousPaymentId">PK value for MiscellaneousPayment which data should be fetched into this MiscellaneousPayment object</param>
		''' <param name="validator">Validator object to use for this entity</param>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String, ByVal validator As IValidator)
			InitClassFetch(strMiscellaneousPaymentId, validator, Nothing)
		End Sub


		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Every key read here must equal a key written in GetObjectData, or GetValue and
			' GetBoolean throw. When the stream came from an entity marked for deletion, the
			' collections and references come back as Nothing. InitClassMembers is not called on
			' this path.
			_miscellaneousPaymentDetail = DirectCast(info.GetValue("_miscellaneousPaymentDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentDetailCollection)
			_alwaysFetchMiscellaneousPaymentDetail = info.GetBoolean("_alwaysFetchMiscellaneousPaymentDetail")
			_alreadyFetchedMiscellaneousPaymentDetail = info.GetBoolean("_alreadyFetchedMiscellaneousPaymentDetail")
			_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail = DirectCast(info.GetValue("_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection)
			_alwaysFetchMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail = info.GetBoolean("_alwaysFetchMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail")
			_alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail = info.GetBoolean("_alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail")
			_accountCheque = DirectCast(info.GetValue("_accountCheque", GetType(AccountChequeEntity)), AccountChequeEntity)
			' Event handlers are not serialized, so the AfterSave handler is attached again here,
			' and only to references that survived serialization.
			If (Not _accountCheque Is Nothing) Then
				AddHandler _accountCheque.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountChequeReturnsNewIfNotFound = info.GetBoolean("_accountChequeReturnsNewIfNotFound")
			_alwaysFetchAccountCheque = info.GetBoolean("_alwaysFetchAccountCheque")
			_alreadyFetchedAccountCheque = info.GetBoolean("_alreadyFetchedAccountCheque")

			_bankAccount = DirectCast(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
			If (Not _bankAccount Is Nothing) Then
				AddHandler _bankAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			_bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			_alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			_alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")

			_cashAccount = DirectCast(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			If (Not _cashAccount Is Nothing) Then
				AddHandler _cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			_cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			_alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			_alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")

			_currency = DirectCast(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If (Not _currency Is Nothing) Then
				AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			_payee = DirectCast(info.GetValue("_payee", GetType(PayeeEntity)), PayeeEntity)
			If (Not _payee Is Nothing) Then
				AddHandler _payee.AfterSave, AddressOf OnEntityAfterSave
			End If
			_payeeReturnsNewIfNotFound = info.GetBoolean("_payeeReturnsNewIfNotFound")
			_alwaysFetchPayee = info.GetBoolean("_alwaysFetchPayee")
			_alreadyFetchedPayee = info.GetBoolean("_alreadyFetchedPayee")

			_paymentType = DirectCast(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity)
			If (Not _paymentType Is Nothing) Then
				AddHandler _paymentType.AfterSave, AddressOf OnEntityAfterSave
			End If
			_paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
			_alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
			_alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")

			' This runs only after every member above has been restored, so the fixup sees the
			' complete object.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case fieldIndex
				Case CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.IntPaymentTypeId)
					' A changed FK no longer matches the cached PaymentType. The cached entity is
					' told to drop this payment, which is what signalRelatedEntity True does.
					' resetFKFields is False, so the FK value just written stays in place.
					' Clearing the fetched flag makes the next read load the entity for the new
					' key.
					DesetupSyncPaymentType(True, False)
					_alreadyFetchedPaymentType = False
				Case CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.StrCurrencyId)
					' As for PaymentType, the cached Currency is told to drop this payment, the
					' new StrCurrencyId is kept, and the next read loads the matching currency.
					DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False
				Case CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.StrPayeeId)
					DesetupSyncPayee(True, False)
					_alreadyFetchedPayee = False
				Case CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.StrChequeId)
					DesetupSyncAccountCheque(True, False)
					_alreadyFetchedAccountCheque = False
				Case CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.StrBankAccountId)
					DesetupSyncBankAccount(True, False)
					_alreadyFetchedBankAccount = False
				Case CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.StrCashAccountId)
					DesetupSyncCashAccount(True, False)
					_alreadyFetchedCashAccount = False
				Case Else
					' Fields that are not FKs to a single related entity fall through to the base
					' handling.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary> 
		''' Gets the inheritance info provider instance of the project this entity instance is located in. 
		''' </summary>
		''' <returns> inheritance info provider instance.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' State read from XML decides the flags. An empty collection counts as not fetched, so
			' its next read queries the database. A non-null single reference counts as fetched.
			' Both collections are assumed non-null here.
			_alreadyFetchedMiscellaneousPaymentDetail = (_miscellaneousPaymentDetail.Count > 0)
			_alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail = (_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.Count > 0)
			_alreadyFetchedAccountCheque = (Not _accountCheque Is Nothing)
			_alreadyFetchedBankAccount = (Not _bankAccount Is Nothing)
			_alreadyFetchedCashAccount = (Not _cashAccount Is Nothing)
			_alreadyFetchedCurrency = (Not _currency Is Nothing)
			_alreadyFetchedPayee = (Not _payee Is Nothing)
			_alreadyFetchedPaymentType = (Not _paymentType Is Nothing)
		End Sub


		''' <summary>Gets the relations for the field with the fieldname specified</summary>
		''' <param name="fieldName">Name of the field to get the relations for</param>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As Global.SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relations for the field with the fieldname specified</summary>
		''' <param name="fieldName">Name of the field to get the relations for</param>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As Global.SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' A name with no case returns an empty RelationCollection, not Nothing. The case
			' strings must equal the values in MemberNames.
			Select Case fieldName
				Case "AccountCheque"
					toReturn.Add(Relations.AccountChequeEntityUsingStrChequeId)
				Case "BankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrBankAccountId)
				Case "CashAccount"
					toReturn.Add(Relations.CashAccountEntityUsingStrCashAccountId)
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Payee"
					toReturn.Add(Relations.PayeeEntityUsingStrPayeeId)
				Case "PaymentType"
					toReturn.Add(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Case "MiscellaneousPaymentDetail"
					toReturn.Add(Relations.MiscellaneousPaymentDetailEntityUsingStrMiscellaneousPaymentId)
				Case "MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail"
					' The two relations form one aliased chain: the payment is
					' "MiscellaneousPaymentEntity__", the detail is "MiscellaneousPaymentDetail_",
					' and the expense has no alias. The filter in
					' GetMultiMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail and the
					' m:n prefetch path both depend on these exact strings, so rename them
					' together or not at all.
					toReturn.Add(Relations.MiscellaneousPaymentDetailEntityUsingStrMiscellaneousPaymentId, "MiscellaneousPaymentEntity__", "MiscellaneousPaymentDetail_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentDetailEntityBase.Relations.MiscellaneousExpenseEntityUsingStrMiscellaneousExpenseId, "MiscellaneousPaymentDetail_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The info.</param>
		''' <param name="context">The context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toAdd As IEntity = Nothing
			Dim collectionToAdd As IEntityCollection = Nothing
			' An entity marked for deletion is written without its related entities and
			' collections; each is stored as Nothing. The flags are written either way, so a
			' deserialized copy can report a relation as fetched while holding Nothing.
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _miscellaneousPaymentDetail
			End If
			info.AddValue("_miscellaneousPaymentDetail", collectionToAdd)
			info.AddValue("_alwaysFetchMiscellaneousPaymentDetail", _alwaysFetchMiscellaneousPaymentDetail)
			info.AddValue("_alreadyFetchedMiscellaneousPaymentDetail", _alreadyFetchedMiscellaneousPaymentDetail)
			' The holder is cleared before each key. A value is written only when the
			' MarkedForDeletion check for that key passes.
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail
			End If
			info.AddValue("_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail", collectionToAdd)
			info.AddValue("_alwaysFetchMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail", _alwaysFetchMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail)
			info.AddValue("_alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail", _alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _accountCheque
			End If
			info.AddValue("_accountCheque", toAdd)
			info.AddValue("_accountChequeReturnsNewIfNotFound", _accountChequeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccountCheque", _alwaysFetchAccountCheque)
			info.AddValue("_alreadyFetchedAccountCheque", _alreadyFetchedAccountCheque)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _bankAccount
			End If
			info.AddValue("_bankAccount", toAdd)
			info.AddValue("_bankAccountReturnsNewIfNotFound", _bankAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBankAccount", _alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", _alreadyFetchedBankAccount)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _cashAccount
			End If
			info.AddValue("_cashAccount", toAdd)
			info.AddValue("_cashAccountReturnsNewIfNotFound", _cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", _alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", _alreadyFetchedCashAccount)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _currency
			End If
			info.AddValue("_currency", toAdd)
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _payee
			End If
			info.AddValue("_payee", toAdd)
			info.AddValue("_payeeReturnsNewIfNotFound", _payeeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPayee", _alwaysFetchPayee)
			info.AddValue("_alreadyFetchedPayee", _alreadyFetchedPayee)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _paymentType
			End If
			info.AddValue("_paymentType", toAdd)
			info.AddValue("_paymentTypeReturnsNewIfNotFound", _paymentTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPaymentType", _alwaysFetchPaymentType)
			info.AddValue("_alreadyFetchedPaymentType", _alreadyFetchedPaymentType)
			' The base data is written last. SerializationInfo looks values up by name, so only
			' the key strings must match the deserialization constructor, not the order.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "AccountCheque"
					' The flag is set before the assignment because SetupSyncAccountCheque passes
					' _alreadyFetchedAccountCheque on when the link is made.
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
				Case "Payee"
					_alreadyFetchedPayee = True
					Me.Payee = CType(entity, PayeeEntity)
				Case "PaymentType"
					_alreadyFetchedPaymentType = True
					Me.PaymentType = CType(entity, PaymentTypeEntity)
				Case "MiscellaneousPaymentDetail"
					' The flag is set before the collection getter is used below. The getter then
					' finds it True and runs no lazy query, unless
					' AlwaysFetchMiscellaneousPaymentDetail is set. A Nothing entity still marks
					' the collection as fetched, so an empty prefetch result is not followed by a
					' lazy load.
					_alreadyFetchedMiscellaneousPaymentDetail = True
					If Not entity Is Nothing Then
						Me.MiscellaneousPaymentDetail.Add(CType(entity, MiscellaneousPaymentDetailEntity))
					End If
				Case "MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail"
					' As with the detail collection, setting the flag first keeps the getter from
					' querying, and a Nothing entity still marks the collection as fetched.
					_alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail = True
					If Not entity Is Nothing Then
						Me.MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.Add(CType(entity, MiscellaneousExpenseEntity))
					End If
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "AccountCheque"
					SetupSyncAccountCheque(relatedEntity)
				Case "BankAccount"
					SetupSyncBankAccount(relatedEntity)
				Case "CashAccount"
					SetupSyncCashAccount(relatedEntity)
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "Payee"
					SetupSyncPayee(relatedEntity)
				Case "PaymentType"
					SetupSyncPaymentType(relatedEntity)
				Case "MiscellaneousPaymentDetail"
					' The item is added to the field directly, bypassing the lazy-loading getter,
					' so no query is triggered.
					' "MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail" has no case
					' here, and names not listed are ignored.
					_miscellaneousPaymentDetail.Add(CType(relatedEntity, MiscellaneousPaymentDetailEntity))
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "AccountCheque"
					' The call comes from the related entity itself. signalRelatedEntity is
					' therefore False, because calling back into its UnsetRelatedEntity would
					' start the exchange again. resetFKFields is True, so StrChequeId is cleared
					' along with the reference.
					DesetupSyncAccountCheque(False, True)
				Case "BankAccount"
					DesetupSyncBankAccount(False, True)
				Case "CashAccount"
					DesetupSyncCashAccount(False, True)
				Case "Currency"
					DesetupSyncCurrency(False, True)
				Case "Payee"
					DesetupSyncPayee(False, True)
				Case "PaymentType"
					DesetupSyncPaymentType(False, True)
				Case "MiscellaneousPaymentDetail"
					' signalRelatedEntityManyToOne is passed through unchanged. The caller decides
					' whether the detail's side of the link is notified.
					MyBase.PerformRelatedEntityRemoval(_miscellaneousPaymentDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This always returns an empty list.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Only references already held are listed, in a fixed order, and no fetch is made.
			Dim toReturn As New List(Of IEntity)()
			If Not _accountCheque Is Nothing Then
				toReturn.Add(_accountCheque)
			End If
			If Not _bankAccount Is Nothing Then
				toReturn.Add(_bankAccount)
			End If
			If Not _cashAccount Is Nothing Then
				toReturn.Add(_cashAccount)
			End If
			If Not _currency Is Nothing Then
				toReturn.Add(_currency)
			End If
			If Not _payee Is Nothing Then
				toReturn.Add(_payee)
			End If
			If Not _paymentType Is Nothing Then
				toReturn.Add(_paymentType)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the detail collection is listed. The m:n expense collection is not.
			toReturn.Add(_miscellaneousPaymentDetail)
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strMiscellaneousPaymentId">PK value for MiscellaneousPayment which data should be fetched into this MiscellaneousPayment object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousPaymentId As System.String) As Boolean
			Return FetchUsingPK(strMiscellaneousPaymentId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strMiscellaneousPaymentId">PK value for MiscellaneousPayment which data should be fetched into this MiscellaneousPayment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousPaymentId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strMiscellaneousPaymentId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strMiscellaneousPaymentId">PK value for MiscellaneousPayment which data should be fetched into this MiscellaneousPayment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to add elements to during the Fetch. If Nothing, no elements are added to a context.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousPaymentId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strMiscellaneousPaymentId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strMiscellaneousPaymentId">PK value for MiscellaneousPayment which data should be fetched into this MiscellaneousPayment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to add elements to during the Fetch. If Nothing, no elements are added to a context.</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude from (or include in, depending on the first element) the fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousPaymentId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strMiscellaneousPaymentId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage, using the current primary key value.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' The key is read from the current field value. If the key was changed in memory,
			' Refetch loads that other row.
			Return Fetch(StrMiscellaneousPaymentId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field indicated through the fieldIndex is Null.</summary>
		''' <param name="fieldIndex">Index of the field to test if is Null</param>
		''' <returns>true if field is Null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As MiscellaneousPaymentFieldIndex) As Boolean
			' This reads the IsNull flag of the field object itself.
			Return CType(Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Returns true if the current value for the field indicated through the fieldIndex is Null.</summary>
		''' <param name="fieldIndex">Index of the field to test if is Null</param>
		''' <returns>true if field is Null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As MiscellaneousPaymentFieldIndex) As Boolean
			' This checks the current value, which may differ from the original after a SetValue.
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>A list of all relations of this entity</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New MiscellaneousPaymentRelations().GetAllRelations()
		End Function

#Region "Collection getters/setter related code"

		''' <summary>Retrieves all related entities of type 'MiscellaneousPaymentDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always re-fetch instances from the database.</param>
		''' <returns>Filled collection with all related entities of type 'MiscellaneousPaymentDetailEntity'</returns>
		Public Overloads Function GetMultiMiscellaneousPaymentDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentDetailCollection
			' Passing the collection's own factory leaves the factory unchanged.
			Return GetMultiMiscellaneousPaymentDetail(forceFetch, _miscellaneousPaymentDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'MiscellaneousPaymentDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always re-fetch instances from the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <returns>Filled collection with all related entities of type 'MiscellaneousPaymentDetailEntity'</returns>
		Public Overloads Function GetMultiMiscellaneousPaymentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentDetailCollection
			Return GetMultiMiscellaneousPaymentDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'MiscellaneousPaymentDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always re-fetch instances from the database.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of type 'MiscellaneousPaymentDetailEntity'</returns>
		Public Overloads Function GetMultiMiscellaneousPaymentDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentDetailCollection
			Return GetMultiMiscellaneousPaymentDetail(forceFetch, _miscellaneousPaymentDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'MiscellaneousPaymentDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always re-fetch instances from the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of type 'MiscellaneousPaymentDetailEntity'</returns>
		Public Overridable Overloads Function GetMultiMiscellaneousPaymentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentDetailCollection
			If ((Not _alreadyFetchedMiscellaneousPaymentDetail) Or forceFetch Or _alwaysFetchMiscellaneousPaymentDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' The collection joins this entity's transaction once, so the query runs inside
				' it. The ParticipatesInTransaction check on the collection prevents adding it
				' twice.
				If ParticipatesInTransaction AndAlso Not _miscellaneousPaymentDetail.ParticipatesInTransaction Then
					Transaction.Add(_miscellaneousPaymentDetail)
				End If
				' When not forced, existing items are kept and the query results are merged into
				' them. A forced fetch lets GetMulti clear the collection first.
				_miscellaneousPaymentDetail.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps the collection's current factory. A given factory replaces it for
				' this and all later fetches.
				If (Not entityFactoryToUse Is Nothing) Then
					_miscellaneousPaymentDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_miscellaneousPaymentDetail.GetMultiManyToOne(Nothing, Me, Filter)
				' This is reset straight after the query. Later direct GetMulti calls on the
				' collection then clear it as usual instead of inheriting this call's setting.
				_miscellaneousPaymentDetail.SuppressClearInGetMulti = False
				' The flag is set even when no rows came back. An empty result is cached and not
				' queried again unless forced or AlwaysFetch is set.
				_alreadyFetchedMiscellaneousPaymentDetail = True
			End If
			Return _miscellaneousPaymentDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'MiscellaneousPaymentDetail'. These settings will be taken into account when the property MiscellaneousPaymentDetail is requested or GetMultiMiscellaneousPaymentDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this collection property request</param>
		''' <param name="sortClauses">The order by specifics for the requested sorted order. </param>
		Public Overridable Sub SetCollectionParametersMiscellaneousPaymentDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' The settings stay on the collection and apply to every later fetch, including lazy
			' reads through the property.
			_miscellaneousPaymentDetail.SortClauses = sortClauses
			_miscellaneousPaymentDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'MiscellaneousExpenseEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always re-fetch instances from the database.</param>
		''' <returns>Filled collection with all related entities of type 'MiscellaneousExpenseEntity'</returns>
		Public Overloads Function GetMultiMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection
			Return GetMultiMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(forceFetch, _miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'MiscellaneousExpenseEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always re-fetch instances from the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		''' <returns>Filled collection with all related entities of type 'MiscellaneousExpenseEntity'</returns>
		Public Overridable Overloads Function GetMultiMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection
			If ((Not _alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail) Or forceFetch Or _alwaysFetchMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' The collection joins this entity's transaction only once, as for the detail
				' collection.
				If ParticipatesInTransaction AndAlso Not _miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.ParticipatesInTransaction Then
					Transaction.Add(_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "MiscellaneousPaymentEntity__" must equal the start alias that
				' GetRelationsForField gives this payment for
				' "MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail". If it differs,
				' the filter names a table that is not in the join. The key is read at call time,
				' so an unsaved payment filters on whatever StrMiscellaneousPaymentId holds at
				' that moment.
				filter.Add(New FieldCompareValuePredicate(MiscellaneousPaymentFields.StrMiscellaneousPaymentId, ComparisonOperator.Equal, StrMiscellaneousPaymentId, "MiscellaneousPaymentEntity__"))
				' This suppress and reset pair works the same way as in
				' GetMultiMiscellaneousPaymentDetail. Unforced reads merge into the collection,
				' and forced reads clear it first.
				_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation set is rebuilt on every call by GetRelationsForField. Its aliases
				' must stay in step with the filter built above.
				_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.GetMulti(filter, GetRelationsForField("MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail"))
				_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.SuppressClearInGetMulti = False
				' An empty result also counts as fetched, so repeated reads do not query again.
				_alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail = True
			End If
			Return _miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail'. These settings will be taken into account when the property MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail is requested or GetMultiMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this collection property request</param>
		''' <param name="sortClauses">The order by specifics for the requested sorted order. </param>
		Public Overridable Sub SetCollectionParametersMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' The settings stay on the m:n collection and apply to every later fetch of it.
			_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.SortClauses = sortClauses
			_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves the related entity of type 'AccountChequeEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'AccountChequeEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleAccountCheque() As AccountChequeEntity
			Return GetSingleAccountCheque(False)
		End Function

		''' <summary>Retrieves the related entity of type 'AccountChequeEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always fetch the entity from the database</param>
		''' <returns>A fetched entity of type 'AccountChequeEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleAccountCheque(ByVal forceFetch As Boolean) As AccountChequeEntity
			' Or is used on plain Boolean flags, so every flag is evaluated, but none of them has
			' side effects. No database access happens while serializing, while deserializing or
			' in design mode; in those states the held value, possibly Nothing, is returned.
			If ((Not _alreadyFetchedAccountCheque) Or forceFetch Or _alwaysFetchAccountCheque) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				' doesntExist holds the result of CheckIfLazyLoadingShouldOccur. A lookup by
				' StrChequeId is made only when it is True.
				Dim doesntExist As Boolean = CheckIfLazyLoadingShouldOccur(Relations.AccountChequeEntityUsingStrChequeId)
				' The new instance is created and enlisted before it is known whether a lookup
				' happens. It can then serve as the empty entity that is handed back when the
				' fetch fails.
				Dim newEntity As AccountChequeEntity = New AccountChequeEntity()
				If Me.ParticipatesInTransaction Then
					' Enlisting before FetchUsingPK lets the fetch run inside this entity's
					' transaction.
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If doesntExist Then
					fetchResult = newEntity.FetchUsingPK(StrChequeId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						' Inside a context, the instance already registered for the same entity
						' replaces the one just fetched. This keeps one object per entity in that
						' context.
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), AccountChequeEntity)
					End If
					Me.AccountCheque = newEntity
				Else
					' With the flag True (the default set in InitClassMembers), a miss yields an
					' empty new AccountChequeEntity rather than Nothing.
					If _accountChequeReturnsNewIfNotFound Then
						' The empty entity replaces the held reference when a lookup was tried, or
						' when nothing is held yet. If no lookup was tried and a reference is
						' held, that reference is kept.
						If (doesntExist OrElse Not doesntExist AndAlso _accountCheque Is Nothing) Then
							Me.AccountCheque = newEntity
						End If
					Else
						' With the flag False, any miss clears the reference and the getter
						' returns Nothing.
						Me.AccountCheque = Nothing
					End If
				End If
				' A miss leaves the fetched flag False, so the next read tries the database again
				' rather than caching the empty result.
				_alreadyFetchedAccountCheque = fetchResult
				' A placeholder that was never fetched is taken out of the transaction again, so
				' only a fetched instance stays enlisted.
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _accountCheque
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleBankAccount() As BankAccountEntity
			Return GetSingleBankAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always fetch the entity from the database</param>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleBankAccount(ByVal forceFetch As Boolean) As BankAccountEntity
			' This follows the same flow as GetSingleAccountCheque, keyed by StrBankAccountId. A
			' miss leaves _alreadyFetchedBankAccount False, and with
			' BankAccountReturnsNewIfNotFound True an empty BankAccountEntity comes back.
			If ((Not _alreadyFetchedBankAccount) Or forceFetch Or _alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				Dim doesntExist As Boolean = CheckIfLazyLoadingShouldOccur(Relations.BankAccountEntityUsingStrBankAccountId)
				Dim newEntity As BankAccountEntity = New BankAccountEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If doesntExist Then
					fetchResult = newEntity.FetchUsingPK(StrBankAccountId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), BankAccountEntity)
					End If
					Me.BankAccount = newEntity
				Else
					If _bankAccountReturnsNewIfNotFound Then
						If (doesntExist OrElse Not doesntExist AndAlso _bankAccount Is Nothing) Then
							Me.BankAccount = newEntity
						End If
					Else
						Me.BankAccount = Nothing
					End If
				End If
				_alreadyFetchedBankAccount = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _bankAccount
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always fetch the entity from the database</param>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			' This follows the same flow as GetSingleAccountCheque, keyed by StrCashAccountId. A
			' miss leaves _alreadyFetchedCashAccount False so the next read retries.
			If ((Not _alreadyFetchedCashAccount) Or forceFetch Or _alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				Dim doesntExist As Boolean = CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				Dim newEntity As CashAccountEntity = New CashAccountEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If doesntExist Then
					fetchResult = newEntity.FetchUsingPK(StrCashAccountId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), CashAccountEntity)
					End If
					Me.CashAccount = newEntity
				Else
					If _cashAccountReturnsNewIfNotFound Then
						If (doesntExist OrElse Not doesntExist AndAlso _cashAccount Is Nothing) Then
							Me.CashAccount = newEntity
						End If
					Else
						Me.CashAccount = Nothing
					End If
				End If
				_alreadyFetchedCashAccount = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _cashAccount
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always fetch the entity from the database</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' This follows the same flow as GetSingleAccountCheque, keyed by StrCurrencyId. A miss
			' leaves _alreadyFetchedCurrency False so the next read retries.
			If ((Not _alreadyFetchedCurrency) Or forceFetch Or _alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				Dim doesntExist As Boolean = CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim newEntity As CurrencyEntity = New CurrencyEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If doesntExist Then
					fetchResult = newEntity.FetchUsingPK(StrCurrencyId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				Else
					If _currencyReturnsNewIfNotFound Then
						If (doesntExist OrElse Not doesntExist AndAlso _currency Is Nothing) Then
							Me.Currency = newEntity
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				_alreadyFetchedCurrency = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function

		''' <summary>Retrieves the related entity of type 'PayeeEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'PayeeEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSinglePayee() As PayeeEntity
			Return GetSinglePayee(False)
		End Function

		''' <summary>Retrieves the related entity of type 'PayeeEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always fetch the entity from the database</param>
		''' <returns>A fetched entity of type 'PayeeEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSinglePayee(ByVal forceFetch As Boolean) As PayeeEntity
			' This follows the same flow as GetSingleAccountCheque, keyed by StrPayeeId. A miss
			' leaves _alreadyFetchedPayee False so the next read retries.
			If ((Not _alreadyFetchedPayee) Or forceFetch Or _alwaysFetchPayee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				Dim doesntExist As Boolean = CheckIfLazyLoadingShouldOccur(Relations.PayeeEntityUsingStrPayeeId)
				Dim newEntity As PayeeEntity = New PayeeEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If doesntExist Then
					fetchResult = newEntity.FetchUsingPK(StrPayeeId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), PayeeEntity)
					End If
					Me.Payee = newEntity
				Else
					If _payeeReturnsNewIfNotFound Then
						If (doesntExist OrElse Not doesntExist AndAlso _payee Is Nothing) Then
							Me.Payee = newEntity
						End If
					Else
						Me.Payee = Nothing
					End If
				End If
				_alreadyFetchedPayee = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _payee
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'PaymentTypeEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSinglePaymentType() As PaymentTypeEntity
			Return GetSinglePaymentType(False)
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any previously loaded instances and will always fetch the entity from the database</param>
		''' <returns>A fetched entity of type 'PaymentTypeEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSinglePaymentType(ByVal forceFetch As Boolean) As PaymentTypeEntity
			' This follows the same flow as GetSingleAccountCheque, keyed by the Int32
			' IntPaymentTypeId rather than a string key. A miss leaves _alreadyFetchedPaymentType
			' False so the next read retries.
			If ((Not _alreadyFetchedPaymentType) Or forceFetch Or _alwaysFetchPaymentType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				Dim doesntExist As Boolean = CheckIfLazyLoadingShouldOccur(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Dim newEntity As PaymentTypeEntity = New PaymentTypeEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If doesntExist Then
					fetchResult = newEntity.FetchUsingPK(IntPaymentTypeId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), PaymentTypeEntity)
					End If
					Me.PaymentType = newEntity
				Else
					If _paymentTypeReturnsNewIfNotFound Then
						If (doesntExist OrElse Not doesntExist AndAlso _paymentType Is Nothing) Then
							Me.PaymentType = newEntity
						End If
					Else
						Me.PaymentType = Nothing
					End If
				End If
				_alreadyFetchedPaymentType = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _paymentType
		End Function

#End Region

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Both collections always receive the context. A single reference receives it only if
			' one is held.
			_miscellaneousPaymentDetail.ActiveContext = Me.ActiveContext
			_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.ActiveContext = Me.ActiveContext
			If (Not _accountCheque Is Nothing) Then
				_accountCheque.ActiveContext = Me.ActiveContext
			End If
			If (Not _bankAccount Is Nothing) Then
				_bankAccount.ActiveContext = Me.ActiveContext
			End If
			If (Not _cashAccount Is Nothing) Then
				_cashAccount.ActiveContext = Me.ActiveContext
			End If
			If (Not _currency Is Nothing) Then
				_currency.ActiveContext = Me.ActiveContext
			End If
			If (Not _payee Is Nothing) Then
				_payee.ActiveContext = Me.ActiveContext
			End If
			If (Not _paymentType Is Nothing) Then
				_paymentType.ActiveContext = Me.ActiveContext
			End If
		End Sub


		''' <summary>Performs the insert action of a new Entity to the persistent storage, which is the Database</summary>
		''' <returns>true if Insert succeeded, false otherwise</returns>
		''' <remarks>Used by Save() and by the Transaction logic to save this entity to the persistent storage.</remarks>
		Protected Overrides Function InsertEntity() As Boolean
			' A new DAO is created per call. Passing Transaction makes the insert join this
			' entity's transaction when it takes part in one.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousPaymentDAO = CType(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousPaymentDAO)
			Return dao.AddNew(Fields, Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage, which is the Database</summary>
		''' <returns>true if Update succeeded, false otherwise</returns>
		''' <remarks>Used by Save() and by the Transaction logic to save this entity to the persistent storage.</remarks>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousPaymentDAO = CType(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousPaymentDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage, which is the Database</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if Update succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousPaymentDAO = CType(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.MiscellaneousPaymentDAO)
			' updateRestriction goes to the DAO together with the fields, and the DAO's result is
			' returned as is.
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class members</summary>
		''' <remarks>Called from the constructor.</remarks>
		''' <param name="validatorToUse">Validator object to use for this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse
			' InitClassMembers creates both collections. The collection getters,
			' AddInternalsToContext and PostReadXmlFixups depend on them being non-null.
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates the Fields object this Entity uses.</summary>
		''' <remarks>If the class which is called is part of inheritance hierarchy then this method will be overriden in that class</remarks>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousPaymentEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates the type default value provider object</summary>
		''' <returns>a type default value provider object</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>
		''' Gets all related data objects that have been previously loaded with the current entity
		''' </summary>
		''' <returns>
		''' A dictionary with all the previously set related data objects 
		''' </returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Fields are read directly, so nothing is lazily loaded. A reference not yet loaded
			' appears as Nothing, and both collections are always present.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("AccountCheque", _accountCheque)
			toReturn.Add("BankAccount", _bankAccount)
			toReturn.Add("CashAccount", _cashAccount)
			toReturn.Add("Currency", _currency)
			toReturn.Add("Payee", _payee)
			toReturn.Add("PaymentType", _paymentType)
			toReturn.Add("MiscellaneousPaymentDetail", _miscellaneousPaymentDetail)
			toReturn.Add("MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail", _miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail)
			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in search specification fetching the requested data.</summary>
		''' <param name="strMiscellaneousPaymentId">PK value for MiscellaneousPayment which data should be fetched into this MiscellaneousPayment object</param>
		''' <param name="validator">The validator object for this MiscellaneousPaymentEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <remarks>Called from the constructors</remarks>
		Protected Overridable Sub InitClassFetch(ByVal strMiscellaneousPaymentId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			InitClassMembers()
			' Fields must exist before Fetch, which writes the key into them. Here
			' InitClassMembers runs before Fields are created, which is the reverse of
			' InitClassEmpty. InitClassMembers does not touch the fields, so both orders work.
			Me.Fields = CreateFields()
			Dim fetchSucceeded As Boolean = Fetch(strMiscellaneousPaymentId, prefetchPathToUse, Nothing, Nothing)
			' A key with no row leaves the entity marked new, so a later Save takes the insert
			' path.
			Me.IsNew = Not fetchSucceeded
			OnInitialized()
		End Sub

		''' <summary>Initializes the members, after a clone or fetch</summary>
		Private Sub InitClassMembers()
			' The detail collection is tied to this payment under "MiscellaneousPayment", so items
			' added to it are linked back to this entity.
			_miscellaneousPaymentDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousPaymentDetailEntityFactory())
			_miscellaneousPaymentDetail.SetContainingEntityInfo(Me, "MiscellaneousPayment")

			_alwaysFetchMiscellaneousPaymentDetail = False
			_alreadyFetchedMiscellaneousPaymentDetail = False

			' The m:n expense collection gets no SetContainingEntityInfo call. It is only ever
			' filled by the query in
			' GetMultiMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.
			_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousExpenseEntityFactory())

			_alwaysFetchMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail = False
			_alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail = False
			_accountCheque = Nothing
			' The default is True, so a missing related row yields an empty new entity rather than
			' Nothing.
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

			_payee = Nothing
			_payeeReturnsNewIfNotFound = True
			_alwaysFetchPayee = False
			_alreadyFetchedPayee = False

			_paymentType = Nothing
			_paymentTypeReturnsNewIfNotFound = True
			_alwaysFetchPaymentType = False
			_alreadyFetchedPaymentType = False

			' This runs after every member has its default, so anything it injects is not
			' overwritten by the assignments above.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary> Sets up the custom property hashtables. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' CustomProperties stays empty.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each field name gets its own empty dictionary. Dictionary.Add throws on a duplicate
			' key, so each name may appear only once, and the names should match the property
			' names below.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMiscellaneousPaymentId", fieldHashtable)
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
			_fieldsCustomProperties.Add("StrPayeeId", fieldHashtable)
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

		''' <summary> Removes the sync logic for member _accountCheque</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccountCheque(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The field index array names StrChequeId, the FK that resetFKFields clears. The local
			' reference is always cleared afterwards.
			Me.PerformDesetupSyncRelatedEntity(_accountCheque, New PropertyChangedEventHandler(AddressOf OnAccountChequePropertyChanged), "AccountCheque", Relations.AccountChequeEntityUsingStrChequeId, True, signalRelatedEntity, "MiscellaneousPayment", resetFKFields, New Integer() {CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.StrChequeId)})
			_accountCheque = Nothing
		End Sub

		''' <summary>setups the sync logic for member _accountCheque</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccountCheque(ByVal relatedEntity As IEntity)
			If Not _accountCheque Is relatedEntity Then
				' Before taking the new entity, the old one is detached, told to forget this
				' payment, and its FK field is reset. The identity check above makes re-assigning
				' the same instance a no-op.
				DesetupSyncAccountCheque(True, True)
				_accountCheque = CType(relatedEntity, AccountChequeEntity)
				' _alreadyFetchedAccountCheque is handed over as it stands at this moment.
				' SetRelatedEntityProperty therefore sets that flag before it assigns the entity.
				Me.PerformSetupSyncRelatedEntity(_accountCheque, New PropertyChangedEventHandler(AddressOf OnAccountChequePropertyChanged), "AccountCheque", Relations.AccountChequeEntityUsingStrChequeId, True, _alreadyFetchedAccountCheque, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by _accountCheque</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnAccountChequePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property name is handled. Every notification from _accountCheque falls through to
			' Exit Select and changes nothing here.
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _bankAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "MiscellaneousPayment", resetFKFields, New Integer() {CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.StrBankAccountId)})
			_bankAccount = Nothing
		End Sub

		''' <summary>setups the sync logic for member _bankAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
			If Not _bankAccount Is relatedEntity Then
				' The old BankAccount is detached and its StrBankAccountId reset before the new
				' one is taken. The same instance is skipped.
				DesetupSyncBankAccount(True, True)
				_bankAccount = CType(relatedEntity, BankAccountEntity)
				Me.PerformSetupSyncRelatedEntity(_bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, _alreadyFetchedBankAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by _bankAccount</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnBankAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _cashAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "MiscellaneousPayment", resetFKFields, New Integer() {CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.StrCashAccountId)})
			_cashAccount = Nothing
		End Sub

		''' <summary>setups the sync logic for member _cashAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			If Not _cashAccount Is relatedEntity Then
				' The old CashAccount is detached and its StrCashAccountId reset before the new
				' one is taken. The same instance is skipped.
				DesetupSyncCashAccount(True, True)
				_cashAccount = CType(relatedEntity, CashAccountEntity)
				Me.PerformSetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, _alreadyFetchedCashAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by _cashAccount</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnCashAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "MiscellaneousPayment", resetFKFields, New Integer() {CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.StrCurrencyId)})
			_currency = Nothing
		End Sub

		''' <summary>setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			If Not _currency Is relatedEntity Then
				' The old Currency is detached and its StrCurrencyId reset before the new one is
				' taken. The same instance is skipped.
				DesetupSyncCurrency(True, True)
				_currency = CType(relatedEntity, CurrencyEntity)
				Me.PerformSetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by _currency</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _payee</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPayee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_payee, New PropertyChangedEventHandler(AddressOf OnPayeePropertyChanged), "Payee", Relations.PayeeEntityUsingStrPayeeId, True, signalRelatedEntity, "MiscellaneousPayment", resetFKFields, New Integer() {CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.StrPayeeId)})
			_payee = Nothing
		End Sub

		''' <summary>setups the sync logic for member _payee</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPayee(ByVal relatedEntity As IEntity)
			If Not _payee Is relatedEntity Then
				' The old Payee is detached and its StrPayeeId reset before the new one is taken.
				' The same instance is skipped.
				DesetupSyncPayee(True, True)
				_payee = CType(relatedEntity, PayeeEntity)
				Me.PerformSetupSyncRelatedEntity(_payee, New PropertyChangedEventHandler(AddressOf OnPayeePropertyChanged), "Payee", Relations.PayeeEntityUsingStrPayeeId, True, _alreadyFetchedPayee, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by _payee</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnPayeePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _paymentType</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPaymentType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, signalRelatedEntity, "MiscellaneousPayment", resetFKFields, New Integer() {CInt(LORLETO.MelvoLor.DAL.MiscellaneousPaymentFieldIndex.IntPaymentTypeId)})
			_paymentType = Nothing
		End Sub

		''' <summary>setups the sync logic for member _paymentType</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPaymentType(ByVal relatedEntity As IEntity)
			If Not _paymentType Is relatedEntity Then
				' The old PaymentType is detached and its IntPaymentTypeId reset before the new
				' one is taken. The same instance is skipped.
				DesetupSyncPaymentType(True, True)
				_paymentType = CType(relatedEntity, PaymentTypeEntity)
				Me.PerformSetupSyncRelatedEntity(_paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, _alreadyFetchedPaymentType, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by _paymentType</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnPaymentTypePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary>Fetches the entity from the persistent storage using the primary key value passed in.</summary>
		''' <param name="strMiscellaneousPaymentId">Primary key of the entity to fetch from the DB</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to add elements to during the Fetch. If Nothing, no elements are added to a context.</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude from (or include in, depending on the first element) the fetch</param>
		''' <returns>true if Fetch succeeded, false otherwise</returns>
		Private Overloads Function Fetch(ByVal strMiscellaneousPaymentId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The key is written straight into the field, without SetValue, before
				' FetchExisting reads it to locate the row.
				CType(Fields(CInt(MiscellaneousPaymentFieldIndex.StrMiscellaneousPaymentId)), IEntityFieldCore).ForcedCurrentValueWrite(strMiscellaneousPaymentId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields reached the Fetched state. A key with no matching row
				' gives False, not an exception.
				Dim fetchResult As Boolean = (Me.Fields.State = EntityState.Fetched)
				Return fetchResult
			Finally
				' Finally makes OnFetchComplete run even when the DAO throws. The exception itself
				' still propagates, because there is no Catch.
				OnFetchComplete()
			End Try
		End Function


		''' <summary>Creates a new instance of the DAO class for this entity</summary>
		''' <returns>The (concrete) DAO instance for this entity</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateMiscellaneousPaymentDAO()
		End Function

		''' <summary>Creates a new instance of the EntityFactory related to this entity</summary>
		''' <returns>EntityFactory for this entity</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New MiscellaneousPaymentEntityFactory()
		End Function


#Region "Class Property Declarations"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As MiscellaneousPaymentRelations
			Get
				' A new relations object is built on every access, so nothing is cached between
				' calls.
				Return New MiscellaneousPaymentRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'MiscellaneousPaymentDetail' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousPaymentDetail() As IPrefetchPathElement
			Get
				' Each read builds a new element. The first entity type is the one that
				' LLBLGenProEntityTypeValue returns. Index (0) takes the single relation that
				' GetRelationsForField adds for this name.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentDetailCollection(), CType(GetRelationsForField("MiscellaneousPaymentDetail")(0), IEntityRelation), CInt(EntityType.MiscellaneousPaymentEntity), CInt(EntityType.MiscellaneousPaymentDetailEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousPaymentDetail", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'MiscellaneousExpense' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.MiscellaneousPaymentDetailEntityUsingStrMiscellaneousPaymentId
				' "MiscellaneousPaymentDetail_" must match the detail alias used in
				' GetRelationsForField. The prefetch joins this intermediate relation to that
				' relation set. Relations builds a new MiscellaneousPaymentRelations object on
				' every access, so the relation comes from a fresh holder each time.
				intermediateRelation.SetAliases(String.Empty, "MiscellaneousPaymentDetail_")
				' Unlike the 1:n and m:1 paths, this one passes both the aliased intermediate
				' relation and the full two-step relation set.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection(), intermediateRelation, CInt(EntityType.MiscellaneousPaymentEntity), CInt(EntityType.MiscellaneousExpenseEntity), 0, Nothing, Nothing, GetRelationsForField("MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail"), "MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCheque() As IPrefetchPathElement
			Get
				' As with the detail path, the element is new on each read and uses the single
				' relation registered for "AccountCheque".
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(), CType(GetRelationsForField("AccountCheque")(0), IEntityRelation), CInt(EntityType.MiscellaneousPaymentEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, Nothing, "AccountCheque", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BankAccount' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), IEntityRelation), CInt(EntityType.MiscellaneousPaymentEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CashAccount' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), IEntityRelation), CInt(EntityType.MiscellaneousPaymentEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Currency' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.MiscellaneousPaymentEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Payee' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPayee() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection(), CType(GetRelationsForField("Payee")(0), IEntityRelation), CInt(EntityType.MiscellaneousPaymentEntity), CInt(EntityType.PayeeEntity), 0, Nothing, Nothing, Nothing, "Payee", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentType() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), CType(GetRelationsForField("PaymentType")(0), IEntityRelation), CInt(EntityType.MiscellaneousPaymentEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "MiscellaneousPaymentEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' The shared dictionary itself is returned. A change made through any instance is
				' seen by every instance.
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This also returns the shared dictionary, so the same rule applies.
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity MiscellaneousPayment</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' This class offers no setter for CntId, so the value normally comes from a fetch.
				Return CInt(GetValue(CInt(MiscellaneousPaymentFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>The StrMiscellaneousPaymentId property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrMiscellaneousPaymentId() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrMiscellaneousPaymentId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrMiscellaneousPaymentId), value, True)
			End Set
		End Property

		''' <summary>The IntPaymentTypeId property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property IntPaymentTypeId() As System.Int32
			Get
				Return CInt(GetValue(CInt(MiscellaneousPaymentFieldIndex.IntPaymentTypeId), True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.IntPaymentTypeId), value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CDate(GetValue(CInt(MiscellaneousPaymentFieldIndex.DtmDate), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.DtmDate), value, True)
			End Set
		End Property

		''' <summary>The StrCurrencyId property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrCurrencyId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrCurrencyId), value, True)
			End Set
		End Property

		''' <summary>The DecExchangeRate property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				Return CDbl(GetValue(CInt(MiscellaneousPaymentFieldIndex.DecExchangeRate), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.DecExchangeRate), value, True)
			End Set
		End Property

		''' <summary>The DecAmountRate property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				Return CDbl(GetValue(CInt(MiscellaneousPaymentFieldIndex.DecAmountRate), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.DecAmountRate), value, True)
			End Set
		End Property

		''' <summary>The DecAmount property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CDbl(GetValue(CInt(MiscellaneousPaymentFieldIndex.DecAmount), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.DecAmount), value, True)
			End Set
		End Property

		''' <summary>The StrPayeeId property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrPayeeId() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrPayeeId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrPayeeId), value, True)
			End Set
		End Property

		''' <summary>The StrChequeId property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrChequeId() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrChequeId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrChequeId), value, True)
			End Set
		End Property

		''' <summary>The StrChequeNo property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrChequeNo() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrChequeNo), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrChequeNo), value, True)
			End Set
		End Property

		''' <summary>The DtmChequeDate property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property DtmChequeDate() As Nullable(Of System.DateTime)
			Get
				' The False argument lets a database null come back as Nothing, which is returned
				' as an empty Nullable instead of being cast.
				Dim valueToReturn As Object = GetValue(CInt(MiscellaneousPaymentFieldIndex.DtmChequeDate), False)
				If valueToReturn Is Nothing Then
					Return New Nullable(Of System.DateTime)()
				End If
				Return CType(valueToReturn, Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As Nullable(Of System.DateTime))
				SetValue(CInt(MiscellaneousPaymentFieldIndex.DtmChequeDate), value, True)
			End Set
		End Property

		''' <summary>The StrBankAccountId property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrBankAccountId() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrBankAccountId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrBankAccountId), value, True)
			End Set
		End Property

		''' <summary>The StrCashAccountId property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrCashAccountId() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrCashAccountId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrCashAccountId), value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrRemarks), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrRemarks), value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CBool(GetValue(CInt(MiscellaneousPaymentFieldIndex.BlnPosted), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.BlnPosted), value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property DtmPostedDate() As Nullable(Of System.DateTime)
			Get
				' As for DtmChequeDate, a null DtmPostedDate comes back as an empty Nullable.
				Dim valueToReturn As Object = GetValue(CInt(MiscellaneousPaymentFieldIndex.DtmPostedDate), False)
				If valueToReturn Is Nothing Then
					Return New Nullable(Of System.DateTime)()
				End If
				Return CType(valueToReturn, Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As Nullable(Of System.DateTime))
				SetValue(CInt(MiscellaneousPaymentFieldIndex.DtmPostedDate), value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrGeneralLedgerId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrGeneralLedgerId), value, True)
			End Set
		End Property

		''' <summary>The BlnReconciled property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property BlnReconciled() As System.Boolean
			Get
				Return CBool(GetValue(CInt(MiscellaneousPaymentFieldIndex.BlnReconciled), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.BlnReconciled), value, True)
			End Set
		End Property

		''' <summary>The DecAmountReconciled property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property DecAmountReconciled() As System.Double
			Get
				Return CDbl(GetValue(CInt(MiscellaneousPaymentFieldIndex.DecAmountReconciled), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.DecAmountReconciled), value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property BlnAllocated() As System.Boolean
			Get
				Return CBool(GetValue(CInt(MiscellaneousPaymentFieldIndex.BlnAllocated), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.BlnAllocated), value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property DecAmountAllocated() As System.Double
			Get
				Return CDbl(GetValue(CInt(MiscellaneousPaymentFieldIndex.DecAmountAllocated), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.DecAmountAllocated), value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CBool(GetValue(CInt(MiscellaneousPaymentFieldIndex.BlnVoid), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.BlnVoid), value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				' SintRecVer is Int16, so values must stay within -32768 to 32767.
				Return CShort(GetValue(CInt(MiscellaneousPaymentFieldIndex.SintRecVer), True))
			End Get
			Set(ByVal value As System.Int16)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.SintRecVer), value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CDate(GetValue(CInt(MiscellaneousPaymentFieldIndex.DtmDateEntered), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.DtmDateEntered), value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrUserName), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrUserName), value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrTerminalName), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrTerminalName), value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity MiscellaneousPayment</summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CStr(GetValue(CInt(MiscellaneousPaymentFieldIndex.StrVer), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(MiscellaneousPaymentFieldIndex.StrVer), value, True)
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'MiscellaneousPaymentDetailEntity' using a relation of type '1:n'.</summary>
		Public Overridable ReadOnly Property MiscellaneousPaymentDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentDetailCollection
			Get
				' The first read, or every read when AlwaysFetchMiscellaneousPaymentDetail is
				' True, queries the database.
				Return GetMultiMiscellaneousPaymentDetail(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for MiscellaneousPaymentDetail. When set to true, MiscellaneousPaymentDetail is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousPaymentDetail() As Boolean
			Get
				Return _alwaysFetchMiscellaneousPaymentDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchMiscellaneousPaymentDetail = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property MiscellaneousPaymentDetail already has been fetched. Setting this property to false when MiscellaneousPaymentDetail has been fetched will clear the MiscellaneousPaymentDetail collection well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousPaymentDetail() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousPaymentDetail
			End Get
			Set(ByVal value As Boolean)
				' Going from True to False empties the collection, so the next read queries fresh.
				If _alreadyFetchedMiscellaneousPaymentDetail AndAlso Not value AndAlso Not _miscellaneousPaymentDetail Is Nothing Then
					_miscellaneousPaymentDetail.Clear()
				End If
				_alreadyFetchedMiscellaneousPaymentDetail = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'MiscellaneousExpenseEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousExpenseCollection
			Get
				' The first read queries through the detail table, and later reads return the
				' cached result unless forced.
				Return GetMultiMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail. When set to true, it is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail() As Boolean
			Get
				Return _alwaysFetchMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail already has been fetched. Setting this property to false after it has been fetched will clear the collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail
			End Get
			Set(ByVal value As Boolean)
				' Going from True to False empties the m:n collection, so the next read queries
				' fresh.
				If _alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail AndAlso Not value AndAlso Not _miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail Is Nothing Then
					_miscellaneousExpenseCollectionViaMiscellaneousPaymentDetail.Clear()
				End If
				_alreadyFetchedMiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'AccountChequeEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property AccountCheque() As AccountChequeEntity
			Get
				' A read may query the database and, on a miss, return an empty new
				' AccountChequeEntity.
				Return GetSingleAccountCheque(False)
			End Get
			Set(ByVal value As AccountChequeEntity)
				' While deserializing, the link is made locally only, because the other side may
				' not be restored yet. Otherwise the change goes through the related entity's
				' SetRelatedEntity or UnsetRelatedEntity with "MiscellaneousPayment", so both ends
				' of the link are updated.
				If Me.IsDeserializing Then
					SetupSyncAccountCheque(value)
				Else
					' Setting Nothing when nothing is held does nothing at all. Setting the
					' instance already held is also skipped below.
					If value Is Nothing Then
						If Not _accountCheque Is Nothing Then
							_accountCheque.UnsetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					Else
						If Not _accountCheque Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for AccountCheque. When set to true, AccountCheque is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCheque() As Boolean
			Get
				Return _alwaysFetchAccountCheque
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountCheque = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property AccountCheque already has been fetched. Setting this property to false when AccountCheque has been fetched will set AccountCheque to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCheque() As Boolean
			Get
				Return _alreadyFetchedAccountCheque
			End Get
			Set(ByVal value As Boolean)
				' Setting False drops the cached reference so the next read fetches again. Setting
				' True does not fetch anything.
				If _alreadyFetchedAccountCheque AndAlso Not value Then
					_accountCheque = Nothing
				End If
				_alreadyFetchedAccountCheque = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property AccountCheque is not found in the database.</summary>
		<Browsable(False)> _
		Public Property AccountChequeReturnsNewIfNotFound() As Boolean
			Get
				Return _accountChequeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_accountChequeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'BankAccountEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property BankAccount() As BankAccountEntity
			Get
				Return GetSingleBankAccount(False)
			End Get
			Set(ByVal value As BankAccountEntity)
				' While deserializing, BankAccount is linked locally only. Otherwise the change
				' goes through the related entity, as for AccountCheque.
				If Me.IsDeserializing Then
					SetupSyncBankAccount(value)
				Else
					If value Is Nothing Then
						If Not _bankAccount Is Nothing Then
							_bankAccount.UnsetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					Else
						If Not _bankAccount Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for BankAccount. When set to true, BankAccount is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccount() As Boolean
			Get
				Return _alwaysFetchBankAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccount = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property BankAccount already has been fetched. Setting this property to false when BankAccount has been fetched will set BankAccount to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set(ByVal value As Boolean)
				' Setting False drops the cached BankAccount so the next read fetches again.
				' Setting True fetches nothing.
				If _alreadyFetchedBankAccount AndAlso Not value Then
					_bankAccount = Nothing
				End If
				_alreadyFetchedBankAccount = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property BankAccount is not found in the database.</summary>
		<Browsable(False)> _
		Public Property BankAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _bankAccountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_bankAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CashAccountEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return GetSingleCashAccount(False)
			End Get
			Set(ByVal value As CashAccountEntity)
				' While deserializing, CashAccount is linked locally only. Otherwise the change
				' goes through the related entity, as for AccountCheque.
				If Me.IsDeserializing Then
					SetupSyncCashAccount(value)
				Else
					If value Is Nothing Then
						If Not _cashAccount Is Nothing Then
							_cashAccount.UnsetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					Else
						If Not _cashAccount Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for CashAccount. When set to true, CashAccount is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccount() As Boolean
			Get
				Return _alwaysFetchCashAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccount = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property CashAccount already has been fetched. Setting this property to false when CashAccount has been fetched will set CashAccount to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return _alreadyFetchedCashAccount
			End Get
			Set(ByVal value As Boolean)
				' Setting False drops the cached CashAccount so the next read fetches again.
				If _alreadyFetchedCashAccount AndAlso Not value Then
					_cashAccount = Nothing
				End If
				_alreadyFetchedCashAccount = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property CashAccount is not found in the database.</summary>
		<Browsable(False)> _
		Public Property CashAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _cashAccountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_cashAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CurrencyEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(False)
			End Get
			Set(ByVal value As CurrencyEntity)
				' While deserializing, Currency is linked locally only. Otherwise the change goes
				' through the related entity, as for AccountCheque.
				If Me.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If Not _currency Is Nothing Then
							_currency.UnsetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					Else
						If Not _currency Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for Currency. When set to true, Currency is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrency = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property Currency already has been fetched. Setting this property to false when Currency has been fetched will set Currency to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set(ByVal value As Boolean)
				' Setting False drops the cached Currency so the next read fetches again.
				If _alreadyFetchedCurrency AndAlso Not value Then
					_currency = Nothing
				End If
				_alreadyFetchedCurrency = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property Currency is not found in the database.</summary>
		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_currencyReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PayeeEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Payee() As PayeeEntity
			Get
				Return GetSinglePayee(False)
			End Get
			Set(ByVal value As PayeeEntity)
				' While deserializing, Payee is linked locally only. Otherwise the change goes
				' through the related entity, as for AccountCheque.
				If Me.IsDeserializing Then
					SetupSyncPayee(value)
				Else
					If value Is Nothing Then
						If Not _payee Is Nothing Then
							_payee.UnsetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					Else
						If Not _payee Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for Payee. When set to true, Payee is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPayee() As Boolean
			Get
				Return _alwaysFetchPayee
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPayee = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property Payee already has been fetched. Setting this property to false when Payee has been fetched will set Payee to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPayee() As Boolean
			Get
				Return _alreadyFetchedPayee
			End Get
			Set(ByVal value As Boolean)
				' Setting False drops the cached Payee so the next read fetches again.
				If _alreadyFetchedPayee AndAlso Not value Then
					_payee = Nothing
				End If
				_alreadyFetchedPayee = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property Payee is not found in the database.</summary>
		<Browsable(False)> _
		Public Property PayeeReturnsNewIfNotFound() As Boolean
			Get
				Return _payeeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_payeeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property PaymentType() As PaymentTypeEntity
			Get
				Return GetSinglePaymentType(False)
			End Get
			Set(ByVal value As PaymentTypeEntity)
				' While deserializing, PaymentType is linked locally only. Otherwise the change
				' goes through the related entity, as for AccountCheque.
				If Me.IsDeserializing Then
					SetupSyncPaymentType(value)
				Else
					If value Is Nothing Then
						If Not _paymentType Is Nothing Then
							_paymentType.UnsetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					Else
						If Not _paymentType Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousPayment")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for PaymentType. When set to true, PaymentType is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentType() As Boolean
			Get
				Return _alwaysFetchPaymentType
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPaymentType = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property PaymentType already has been fetched. Setting this property to false when PaymentType has been fetched will set PaymentType to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentType() As Boolean
			Get
				Return _alreadyFetchedPaymentType
			End Get
			Set(ByVal value As Boolean)
				' Setting False drops the cached PaymentType so the next read fetches again.
				If _alreadyFetchedPaymentType AndAlso Not value Then
					_paymentType = Nothing
				End If
				_alreadyFetchedPaymentType = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property PaymentType is not found in the database.</summary>
		<Browsable(False)> _
		Public Property PaymentTypeReturnsNewIfNotFound() As Boolean
			Get
				Return _paymentTypeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_paymentTypeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType for the entity contained.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This must stay equal to the entity type passed first to each PrefetchPath element above.
				Return CInt(EntityType.MiscellaneousPaymentEntity)
			End Get
		End Property
#End Region

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These values must equal the case strings in GetRelationsForField,
			''' SetRelatedEntityProperty, SetRelatedEntity and UnsetRelatedEntity, and the keys in
			''' GetRelatedData.
			''' </summary>
			Public Shared ReadOnly AccountCheque As String = "AccountCheque"
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			Public Shared ReadOnly Currency As String = "Currency"
			Public Shared ReadOnly Payee As String = "Payee"
			Public Shared ReadOnly PaymentType As String = "PaymentType"
			Public Shared ReadOnly MiscellaneousPaymentDetail As String = "MiscellaneousPaymentDetail"
			Public Shared ReadOnly MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail As String = "MiscellaneousExpenseCollectionViaMiscellaneousPaymentDetail"

			''' <summary>
			''' The private constructor means MemberNames is never instantiated and only its shared
			''' fields are used.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
