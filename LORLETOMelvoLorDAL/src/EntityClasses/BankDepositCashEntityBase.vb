Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Namespace EntityClasses

	''' <summary>Entity base class which represents the base class for the entity 'BankDepositCash'.<br/><br/></summary>
	<Serializable()> _
	Public MustInherit Class BankDepositCashEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' Each related entity keeps three flags: always fetch, already fetched, and whether a
		''' missing row yields a new empty entity. GetObjectData and the deserialization constructor
		''' stream these members and flags by name.
		''' </summary>
		Private WithEvents _bankAccount As BankAccountEntity
		Private _alwaysFetchBankAccount, _alreadyFetchedBankAccount, _bankAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _cashAccount As CashAccountEntity
		Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' This runs once per application domain, before any instance of this class or a
			' derived class is built, so the shared dictionaries are filled before any property
			' reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New
			InitClassEmpty(Nothing)
		End Sub

        ''' <summary> CTor</summary>
        ''' <param name="strBankDepositCashId"></param>
        Public Sub New(ByVal strBankDepositCashId As System.String)
			MyBase.New()
			InitClassFetch(strBankDepositCashId, Nothing, Nothing)
		End Sub

        ''' <summary> CTor</summary>
        ''' <param name="strBankDepositCashId"></param>
        ''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
        Public Sub New(ByVal strBankDepositCashId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			InitClassFetch(strBankDepositCashId, Nothing, prefetchPathToUse)
		End Sub

        ''' <summary> CTor</summary>
        ''' <param name="strBankDepositCashId"></param>
        ''' <param name="validator">The custom validator object for this BankDepositCashEntity</param>
        Public Sub New(ByVal strBankDepositCashId As System.String, ByVal validator As IValidator)
			MyBase.New()
			InitClassFetch(strBankDepositCashId, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Values are read back under the same keys GetObjectData writes. Renaming a key on one
			' side breaks reading streams written by the other.
			MyBase.New(info, context)
			_bankAccount = CType(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
			If Not _bankAccount Is Nothing Then
				' Event handlers are not part of the stream, so the AfterSave handler is attached
				' again for each related entity that came back.
				AddHandler _bankAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			_bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			_alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			_alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")
			_cashAccount = CType(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			If Not _cashAccount Is Nothing Then
				AddHandler _cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			_cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			_alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			_alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")
			_currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If Not _currency Is Nothing Then
				AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")
			' This runs after all members are restored, so the base fixup sees the complete
			' entity.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Performs a desync setup when a FK field changes value.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed foreign key makes the cached related entity stale. It is detached with
			' resetFKFields False so the value just written is not wiped. The fetched flag is
			' cleared so the next read loads the entity for the new id.
			Select Case CType(fieldIndex, BankDepositCashFieldIndex)
				Case BankDepositCashFieldIndex.StrCurrencyId
					DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False
				Case BankDepositCashFieldIndex.StrCashAccountId
					DesetupSyncCashAccount(True, False)
					_alreadyFetchedCashAccount = False
				Case BankDepositCashFieldIndex.StrBankAccountId
					DesetupSyncBankAccount(True, False)
					_alreadyFetchedBankAccount = False
				' Fields that carry no relation fall through to the base handling.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>ProjectInheritanceInfoProvider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Post XML read fixups for preference graphs which are equal</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a related entity counts as fetched exactly when one was present
			' in the XML. A read entity is therefore not overwritten by a lazy load, and a missing
			' one is loaded on first access.
			_alreadyFetchedBankAccount = (Not (_bankAccount Is Nothing))
			_alreadyFetchedCashAccount = (Not (_cashAccount Is Nothing))
			_alreadyFetchedCurrency = (Not (_currency Is Nothing))

		End Sub


		''' <summary>Obtains the relation collection for the relations of which this entity is the foreign key end of, for field 'fieldName'. </summary>
		''' <param name="fieldName">Name of the field of which the relations have to be obtained.</param>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return BankDepositCashEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Obtains the relation collection for the relations of which this entity is the foreign key end of, for field 'fieldName'.  (static).</summary>
		''' <param name="fieldName">Name of the field of which the relations have to be obtained.</param>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' A name other than the three below yields an empty collection.
			Select Case fieldName
				Case "BankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrBankAccountId)
				Case "CashAccount"
					toReturn.Add(Relations.CashAccountEntityUsingStrCashAccountId)
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim relatedEntityValue As IEntity = Nothing
			Dim relatedEntityCollectionValue As IEntityCollection = Nothing
			relatedEntityValue = Nothing
			' An entity marked for deletion streams its related entities as Nothing, so the
			' deleted graph is not carried along. The three flags are still written.
			If Not Me.MarkedForDeletion Then
				relatedEntityValue = _bankAccount
			End If
			' Key names must stay in step with the deserialization constructor.
			info.AddValue("_bankAccount", relatedEntityValue)
			info.AddValue("_bankAccountReturnsNewIfNotFound", _bankAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBankAccount", _alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", _alreadyFetchedBankAccount)
			relatedEntityValue = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityValue = _cashAccount
			End If
			info.AddValue("_cashAccount", relatedEntityValue)
			info.AddValue("_cashAccountReturnsNewIfNotFound", _cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", _alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", _alreadyFetchedCashAccount)
			relatedEntityValue = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityValue = _currency
			End If
			info.AddValue("_currency", relatedEntityValue)
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)

			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "BankAccount"
					' The flag is set before the assignment so the entity handed in is kept as
					' loaded. The next read of BankAccount then does not replace it with a
					' database fetch.
					_alreadyFetchedBankAccount = True
					Me.BankAccount = CType(entity, BankAccountEntity)
				Case "CashAccount"
					_alreadyFetchedCashAccount = True
					Me.CashAccount = CType(entity, CashAccountEntity)
				Case "Currency"
					_alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
			End Select
		End Sub

		''' <summary>Binds the passed in entity to the related entity member for the field specified.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Names other than the three relation names are ignored without error.
			Select Case fieldName
				Case "BankAccount"
					SetupSyncBankAccount(relatedEntity)
				Case "CashAccount"
					SetupSyncCashAccount(relatedEntity)
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
			End Select
		End Sub

		''' <summary>Unbinds the passed in entity from the related entity member for the field specified.</summary>
		''' <param name="relatedEntity">Entity to remove as related entity</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "BankAccount"
					' The related side has started this call, so it is not signalled back (False),
					' and the foreign key field is reset (True).
					DesetupSyncBankAccount(False, True)
				Case "CashAccount"
					DesetupSyncCashAccount(False, True)
				Case "Currency"
					DesetupSyncCurrency(False, True)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity.</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' The list is always empty, because no member held here depends on this entity.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on.</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Referenced entities that are Nothing are left out, so the list holds zero to three
			' items.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			If Not _bankAccount Is Nothing Then
				toReturn.Add(_bankAccount)
			End If
			If Not _cashAccount Is Nothing Then
				toReturn.Add(_cashAccount)
			End If
			If Not _currency Is Nothing Then
				toReturn.Add(_currency)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' The list is always empty, because this entity holds no entity collections as
			' members.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strBankDepositCashId">PK value for BankDepositCash which data should be fetched into this BankDepositCash object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankDepositCashId As System.String) As Boolean
			Return FetchUsingPK(strBankDepositCashId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strBankDepositCashId">PK value for BankDepositCash which data should be fetched into this BankDepositCash object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankDepositCashId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strBankDepositCashId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strBankDepositCashId">PK value for BankDepositCash which data should be fetched into this BankDepositCash object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankDepositCashId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strBankDepositCashId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strBankDepositCashId">PK value for BankDepositCash which data should be fetched into this BankDepositCash object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankDepositCashId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strBankDepositCashId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' This uses the key currently held in StrBankDepositCashId. If that key was changed in
			' memory, the other row is read.
			Return Fetch(Me.StrBankDepositCashId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field indicated through the fieldIndex parameter was NULL. Is a workaround for the fact that GetOldValue() returning NULL could also indicate that the value is not set.</summary>
		''' <param name="fieldIndex">The FieldIndex to check</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As BankDepositCashFieldIndex) As Boolean
			' Unlike TestCurrentFieldValueForNull, this reads the field's IsNull flag rather than
			' its current value.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the value for the field indicated through the fieldIndex has the current value the NULL value. </summary>
		''' <param name="fieldIndex">The FieldIndex to check</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As BankDepositCashFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New BankDepositCashRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity, or a new entity if the related entity isn't found.</returns>
		Public Overridable Function GetSingleBankAccount() As BankAccountEntity
			Return GetSingleBankAccount(false)
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">When set to true, the related entity is always refetched from the database, instead of using the associated entity already retrieved earlier</param>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity, or a new entity if the related entity isn't found.</returns>
		Public Overridable Function GetSingleBankAccount(ByVal forceFetch As Boolean) As BankAccountEntity
			' The lookup runs only when nothing has been fetched yet, when forceFetch is passed or
			' when AlwaysFetchBankAccount is set. It never runs while this entity is being
			' serialized, deserialized or used in a designer, so reading the property while
			' streaming cannot reach the database.
			If ( (Not _alreadyFetchedBankAccount) Or forceFetch Or _alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim didFetch As Boolean
				Dim shouldLazyLoad As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.BankAccountEntityUsingStrBankAccountId)
				Dim newEntity As BankAccountEntity = New BankAccountEntity()
				' The candidate entity joins this entity's transaction so its fetch runs on the
				' same connection. It is taken out again below when nothing was found.
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				didFetch = False 
				' When lazy loading is suppressed for this relation, no query is made and didFetch
				' stays False, which leads into the not-found branch.
				If shouldLazyLoad Then
					didFetch = newEntity.FetchUsingPK(Me.StrBankAccountId)
				End If
				If didFetch Then
					' With an active context, the fetched copy is exchanged for the instance the
					' context already tracks for that row, so one row maps to one object within
					' the context.
					If MyBase.ActiveContext IsNot Nothing Then
						newEntity = CType(MyBase.ActiveContext.[Get](newEntity), BankAccountEntity)
					End If
					Me.BankAccount = newEntity
				Else
					' Not found, or not loaded: with ReturnsNewIfNotFound the property yields an
					' empty new entity, otherwise the relation is cleared to Nothing.
					If _bankAccountReturnsNewIfNotFound Then
						' When lazy loading was suppressed, an entity already assigned is kept and
						' the empty one only fills a gap. After a real lookup that found nothing,
						' any earlier entity is replaced by the empty one.
						If shouldLazyLoad OrElse (Not shouldLazyLoad AndAlso _bankAccount Is Nothing) Then
							Me.BankAccount = newEntity
						End If
					Else
						Me.BankAccount = Nothing
					End If
				End If
				' Only a successful fetch marks the relation as loaded. For example, with no
				' matching bank account row, the first read returns an empty entity and the flag
				' stays False, so the next read queries again.
				_alreadyFetchedBankAccount = didFetch
				If MyBase.ParticipatesInTransaction AndAlso Not didFetch Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _bankAccount
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity, or a new entity if the related entity isn't found.</returns>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(false)
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">When set to true, the related entity is always refetched from the database, instead of using the associated entity already retrieved earlier</param>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity, or a new entity if the related entity isn't found.</returns>
		Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			' Same rules as GetSingleBankAccount, applied to the cash account and
			' StrCashAccountId.
			If ( (Not _alreadyFetchedCashAccount) Or forceFetch Or _alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim didFetch As Boolean
				Dim shouldLazyLoad As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				Dim newEntity As CashAccountEntity = New CashAccountEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				didFetch = False 
				If shouldLazyLoad Then
					didFetch = newEntity.FetchUsingPK(Me.StrCashAccountId)
				End If
				If didFetch Then
					If MyBase.ActiveContext IsNot Nothing Then
						newEntity = CType(MyBase.ActiveContext.[Get](newEntity), CashAccountEntity)
					End If
					Me.CashAccount = newEntity
				Else
					If _cashAccountReturnsNewIfNotFound Then
						If shouldLazyLoad OrElse (Not shouldLazyLoad AndAlso _cashAccount Is Nothing) Then
							Me.CashAccount = newEntity
						End If
					Else
						Me.CashAccount = Nothing
					End If
				End If
				_alreadyFetchedCashAccount = didFetch
				If MyBase.ParticipatesInTransaction AndAlso Not didFetch Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _cashAccount
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity, or a new entity if the related entity isn't found.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(false)
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">When set to true, the related entity is always refetched from the database, instead of using the associated entity already retrieved earlier</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity, or a new entity if the related entity isn't found.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' Same rules as GetSingleBankAccount, applied to the currency and StrCurrencyId.
			If ( (Not _alreadyFetchedCurrency) Or forceFetch Or _alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim didFetch As Boolean
				Dim shouldLazyLoad As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim newEntity As CurrencyEntity = New CurrencyEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				didFetch = False 
				If shouldLazyLoad Then
					didFetch = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If didFetch Then
					If MyBase.ActiveContext IsNot Nothing Then
						newEntity = CType(MyBase.ActiveContext.[Get](newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				Else
					If _currencyReturnsNewIfNotFound Then
						If shouldLazyLoad OrElse (Not shouldLazyLoad AndAlso _currency Is Nothing) Then
							Me.Currency = newEntity
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				_alreadyFetchedCurrency = didFetch
				If MyBase.ParticipatesInTransaction AndAlso Not didFetch Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function

		''' <summary> Passes this entity's active context on to the related entities.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If _bankAccount IsNot Nothing Then
				' Related entities take over this entity's context, so their instances are tracked
				' by the same context. Members that are Nothing are skipped.
				_bankAccount.ActiveContext = MyBase.ActiveContext
			End If
			If _cashAccount IsNot Nothing Then
				_cashAccount.ActiveContext = MyBase.ActiveContext
			End If
			If _currency IsNot Nothing Then
				_currency.ActiveContext = MyBase.ActiveContext
			End If
		End Sub


		''' <summary> Performs the insert of a new entity into the persistent storage</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The insert and both updates run inside MyBase.Transaction when the entity
			' participates in one.
			Dim dao As BankDepositCashDAO = CType(Me.CreateDAOInstance(), BankDepositCashDAO)
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary> Performs the update of this entity in the persistent storage</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As BankDepositCashDAO = CType(Me.CreateDAOInstance(), BankDepositCashDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary> Performs the update of this entity in the persistent storage, based on the specified filter</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As BankDepositCashDAO = CType(Me.CreateDAOInstance(), BankDepositCashDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function


		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			MyBase.Fields = CreateFields()
			' An empty entity is flagged new so its first save is an insert.
			MyBase.IsNew = true
			MyBase.Validator = validatorToUse
			InitClassMembers()

			OnInitialized()
		End Sub

		''' <summary> Creates new EntityFields object to hold the fields for this specific Entity Type.</summary>
		''' <returns>ready to use IEntityFields object</returns>
		Protected Overridable Function CreateFields() As IEntityFields 
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankDepositCashEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">the required isolation level</param>
		''' <param name="name">the requested name for the transaction</param>
		''' <returns><br/><br/></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the type default value provider</summary>
		''' <returns>ready to use type default value provider</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, based on the relations this object has.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			
			' All three keys are always present, and a relation that is not loaded maps to
			' Nothing.
			toReturn.Add("BankAccount", _bankAccount)
			toReturn.Add("CashAccount", _cashAccount)
			toReturn.Add("Currency", _currency)
			Return toReturn
		End Function

		''' <summary> Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strBankDepositCashId">PK value for BankDepositCash which data should be fetched into this BankDepositCash object</param>
		''' <param name="validator">The validator object for this BankDepositCashEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strBankDepositCashId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			InitClassMembers()
			' Unlike InitClassEmpty, members are reset before the fields are created. Both must
			' happen before Fetch, which writes into MyBase.Fields.
			MyBase.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strBankDepositCashId, prefetchPathToUse, Nothing, Nothing)
			' IsNew follows the fetch result. When no row has the given id, the entity stays new,
			' so a later save is treated as an insert.
			MyBase.IsNew = Not wasSuccesful

			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			_bankAccount = Nothing
			' With these defaults, related getters return an empty new entity rather than Nothing
			' when no row is found, and nothing counts as fetched yet.
			_bankAccountReturnsNewIfNotFound = true
			_alwaysFetchBankAccount = false
			_alreadyFetchedBankAccount = false
			_cashAccount = Nothing
			_cashAccountReturnsNewIfNotFound = true
			_alwaysFetchCashAccount = false
			_alreadyFetchedCashAccount = false
			_currency = Nothing
			_currencyReturnsNewIfNotFound = true
			_alwaysFetchCurrency = false
			_alreadyFetchedCurrency = false

			' Injection runs after the defaults, so the defaults do not overwrite injected values.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Fills the hashtables with custom property settings for this entity and its fields.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' The entity dictionary stays empty, and each field gets its own empty dictionary
			' keyed by field name. Dictionary.Add throws on a duplicate name, and an exception
			' here surfaces as a TypeInitializationException on first use of the class.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
				fieldHashtable = New Dictionary(Of String, String)()
				_fieldsCustomProperties.Add("CntId", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
				_fieldsCustomProperties.Add("StrBankDepositCashId", fieldHashtable)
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
				_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
				_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
				_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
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

		''' <summary>Removes the sync logic for member _bankAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' "BankDepositCash" is the name this entity has on the related side. The index array
			' names the foreign key field that is cleared when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity( _bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "BankDepositCash", resetFKFields, New Integer() { CInt(BankDepositCashFieldIndex.StrBankAccountId) } )		
			' The member is cleared on every call, whatever the two flags say.
			_bankAccount = Nothing
		End Sub

		''' <summary>setups the sync logic for member _bankAccount</summary>
		''' <param name="relatedEntity">Related Entity to sync to</param>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing, which keeps the change handler
			' from being removed and added again.
			If Not _bankAccount Is relatedEntity Then
				' The previous entity is told to let go of this one, and the foreign key field is
				' reset before the new entity is stored.
				DesetupSyncBankAccount(True, True)
				_bankAccount = CType(relatedEntity, BankAccountEntity)
				' The current fetched flag is passed along. SetRelatedEntityProperty sets it to
				' True before this point.
				Me.PerformSetupSyncRelatedEntity( _bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, _alreadyFetchedBankAccount, New String() { } )
			End If
		End Sub

		''' <summary>Handles property change notifications from an object of type BankAccountEntity which is related to this entity .</summary>
		''' <param name="sender">Object which fired the event</param>
		''' <param name="e">PropertyChangedEventArgs instance containing the property which changed and the old and new value(s) of the property.</param>
		Private Sub OnBankAccountPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			' Every property name ends in Case Else, so no change in the bank account is copied
			' into this entity.
			Dim propertyName As String = e.PropertyName
			Select Case propertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _cashAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "BankDepositCash", resetFKFields, New Integer() { CInt(BankDepositCashFieldIndex.StrCashAccountId) } )		
			_cashAccount = Nothing
		End Sub

		''' <summary>setups the sync logic for member _cashAccount</summary>
		''' <param name="relatedEntity">Related Entity to sync to</param>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			If Not _cashAccount Is relatedEntity Then
				DesetupSyncCashAccount(True, True)
				_cashAccount = CType(relatedEntity, CashAccountEntity)
				Me.PerformSetupSyncRelatedEntity( _cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, _alreadyFetchedCashAccount, New String() { } )
			End If
		End Sub

		''' <summary>Handles property change notifications from an object of type CashAccountEntity which is related to this entity .</summary>
		''' <param name="sender">Object which fired the event</param>
		''' <param name="e">PropertyChangedEventArgs instance containing the property which changed and the old and new value(s) of the property.</param>
		Private Sub OnCashAccountPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
			Select Case propertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "BankDepositCash", resetFKFields, New Integer() { CInt(BankDepositCashFieldIndex.StrCurrencyId) } )		
			_currency = Nothing
		End Sub

		''' <summary>setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Related Entity to sync to</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			If Not _currency Is relatedEntity Then
				DesetupSyncCurrency(True, True)
				_currency = CType(relatedEntity, CurrencyEntity)
				Me.PerformSetupSyncRelatedEntity( _currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() { } )
			End If
		End Sub

		''' <summary>Handles property change notifications from an object of type CurrencyEntity which is related to this entity .</summary>
		''' <param name="sender">Object which fired the event</param>
		''' <param name="e">PropertyChangedEventArgs instance containing the property which changed and the old and new value(s) of the property.</param>
		Private Sub OnCurrencyPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
			Select Case propertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary> Fetches the entity from the persistent storage. Fetch simply reads the entity into an EntityFields object. </summary>
		''' <param name="strBankDepositCashId">PK value for BankDepositCash which data should be fetched into this BankDepositCash object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Private Function Fetch(ByVal strBankDepositCashId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' The DAO receives only this entity, so the key has to be in the primary key field
				' before FetchExisting runs.
				MyBase.Fields(CInt(BankDepositCashFieldIndex.StrBankDepositCashId)).ForcedCurrentValueWrite(strBankDepositCashId)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row leaves the fields in a state other than Fetched, so not-found
				' gives False rather than an exception.
				Return (MyBase.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO throws, so it always pairs with OnFetch.
				OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates the DAO instance for this type</summary>
		''' <returns></returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateBankDepositCashDAO()
		End Function

		''' <summary> Creates the entity factory for this type.</summary>
		''' <returns></returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New BankDepositCashEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As BankDepositCashRelations
			Get
				' A new relations object is built on each access, and nothing is cached.
				Return New BankDepositCashRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' The same shared dictionary goes to every caller, so a change made through it
				' reaches all instances.
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BankAccount' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
			Get
				' Index (0) relies on "BankAccount" matching a case in GetRelationsForField. A
				' mismatched name gives an empty collection, and the index then fails.
				' BankDepositCashEntity is this entity's type, the same as LLBLGenProEntityTypeValue.
				Return New PrefetchPathElement(New BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), IEntityRelation), CInt(EntityType.BankDepositCashEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CashAccount' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				' Index (0) relies on "CashAccount" matching a case in GetRelationsForField. The
				' BankDepositCashEntity argument is this entity's type.
				Return New PrefetchPathElement(New CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), IEntityRelation), CInt(EntityType.BankDepositCashEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Currency' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				' Index (0) relies on "Currency" matching a case in GetRelationsForField. The
				' BankDepositCashEntity argument is this entity's type.
				Return New PrefetchPathElement(New CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.BankDepositCashEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "BankDepositCashEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity BankDepositCash</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' There is no setter, so CntId is filled only from storage.
				Return CInt(GetValue(CInt(BankDepositCashFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>The StrBankDepositCashId property of the Entity BankDepositCash</summary>
		Public Overridable Property StrBankDepositCashId() As System.String
			Get
				Return CStr(GetValue(CInt(BankDepositCashFieldIndex.StrBankDepositCashId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(BankDepositCashFieldIndex.StrBankDepositCashId), value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity BankDepositCash</summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				' If GetValue yields Nothing, CDate turns it into DateTime.MinValue, the first day
				' of year 1.
				Return CDate(GetValue(CInt(BankDepositCashFieldIndex.DtmDate), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(BankDepositCashFieldIndex.DtmDate), value, True)
			End Set
		End Property

		''' <summary>The StrCurrencyId property of the Entity BankDepositCash</summary>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CStr(GetValue(CInt(BankDepositCashFieldIndex.StrCurrencyId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(BankDepositCashFieldIndex.StrCurrencyId), value, True)
			End Set
		End Property

		''' <summary>The DecExchangeRate property of the Entity BankDepositCash</summary>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				' If GetValue yields Nothing, CDbl turns it into 0, so a stored 0 and a missing
				' value look alike here. TestCurrentFieldValueForNull tells them apart, and the
				' same holds for the other Double fields.
				Return CDbl(GetValue(CInt(BankDepositCashFieldIndex.DecExchangeRate), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(BankDepositCashFieldIndex.DecExchangeRate), value, True)
			End Set
		End Property

		''' <summary>The DecAmountRate property of the Entity BankDepositCash</summary>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				Return CDbl(GetValue(CInt(BankDepositCashFieldIndex.DecAmountRate), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(BankDepositCashFieldIndex.DecAmountRate), value, True)
			End Set
		End Property

		''' <summary>The DecAmount property of the Entity BankDepositCash</summary>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CDbl(GetValue(CInt(BankDepositCashFieldIndex.DecAmount), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(BankDepositCashFieldIndex.DecAmount), value, True)
			End Set
		End Property

		''' <summary>The StrCashAccountId property of the Entity BankDepositCash</summary>
		Public Overridable Property StrCashAccountId() As System.String
			Get
				Return CStr(GetValue(CInt(BankDepositCashFieldIndex.StrCashAccountId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(BankDepositCashFieldIndex.StrCashAccountId), value, True)
			End Set
		End Property

		''' <summary>The StrBankAccountId property of the Entity BankDepositCash</summary>
		Public Overridable Property StrBankAccountId() As System.String
			Get
				Return CStr(GetValue(CInt(BankDepositCashFieldIndex.StrBankAccountId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(BankDepositCashFieldIndex.StrBankAccountId), value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity BankDepositCash</summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CStr(GetValue(CInt(BankDepositCashFieldIndex.StrRemarks), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(BankDepositCashFieldIndex.StrRemarks), value, True)
			End Set
		End Property

		''' <summary>The IntMaxLineNoDetail property of the Entity BankDepositCash</summary>
		Public Overridable Property IntMaxLineNoDetail() As System.Int32
			Get
				Return CInt(GetValue(CInt(BankDepositCashFieldIndex.IntMaxLineNoDetail), True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(BankDepositCashFieldIndex.IntMaxLineNoDetail), value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity BankDepositCash</summary>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				' If GetValue yields Nothing, CBool turns it into False, and the same holds for
				' the other flags.
				Return CBool(GetValue(CInt(BankDepositCashFieldIndex.BlnPosted), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(BankDepositCashFieldIndex.BlnPosted), value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity BankDepositCash</summary>
		Public Overridable Property DtmPostedDate() As Nullable(Of System.DateTime)
			Get
				' DtmPostedDate is the only nullable field. When GetValue yields Nothing, the
				' property returns an empty Nullable instead of a default date.
				Dim valueToReturn As Object = GetValue(CInt(BankDepositCashFieldIndex.DtmPostedDate), False)
				If valueToReturn Is Nothing Then
					Return Nothing
				End If
				Return CType(valueToReturn, Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As Nullable(Of System.DateTime))
				SetValue(CInt(BankDepositCashFieldIndex.DtmPostedDate), value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity BankDepositCash</summary>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CStr(GetValue(CInt(BankDepositCashFieldIndex.StrGeneralLedgerId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(BankDepositCashFieldIndex.StrGeneralLedgerId), value, True)
			End Set
		End Property

		''' <summary>The BlnReconciled property of the Entity BankDepositCash</summary>
		Public Overridable Property BlnReconciled() As System.Boolean
			Get
				Return CBool(GetValue(CInt(BankDepositCashFieldIndex.BlnReconciled), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(BankDepositCashFieldIndex.BlnReconciled), value, True)
			End Set
		End Property

		''' <summary>The DecAmountReconciled property of the Entity BankDepositCash</summary>
		Public Overridable Property DecAmountReconciled() As System.Double
			Get
				Return CDbl(GetValue(CInt(BankDepositCashFieldIndex.DecAmountReconciled), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(BankDepositCashFieldIndex.DecAmountReconciled), value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity BankDepositCash</summary>
		Public Overridable Property BlnAllocated() As System.Boolean
			Get
				Return CBool(GetValue(CInt(BankDepositCashFieldIndex.BlnAllocated), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(BankDepositCashFieldIndex.BlnAllocated), value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity BankDepositCash</summary>
		Public Overridable Property DecAmountAllocated() As System.Double
			Get
				Return CDbl(GetValue(CInt(BankDepositCashFieldIndex.DecAmountAllocated), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(BankDepositCashFieldIndex.DecAmountAllocated), value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity BankDepositCash</summary>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CBool(GetValue(CInt(BankDepositCashFieldIndex.BlnVoid), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(BankDepositCashFieldIndex.BlnVoid), value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity BankDepositCash</summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				' If GetValue yields Nothing, CShort turns it into 0.
				Return CShort(GetValue(CInt(BankDepositCashFieldIndex.SintRecVer), True))
			End Get
			Set(ByVal value As System.Int16)
				SetValue(CInt(BankDepositCashFieldIndex.SintRecVer), value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity BankDepositCash</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CDate(GetValue(CInt(BankDepositCashFieldIndex.DtmDateEntered), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(BankDepositCashFieldIndex.DtmDateEntered), value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity BankDepositCash</summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CStr(GetValue(CInt(BankDepositCashFieldIndex.StrUserName), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(BankDepositCashFieldIndex.StrUserName), value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity BankDepositCash</summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CStr(GetValue(CInt(BankDepositCashFieldIndex.StrTerminalName), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(BankDepositCashFieldIndex.StrTerminalName), value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity BankDepositCash</summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CStr(GetValue(CInt(BankDepositCashFieldIndex.StrVer), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(BankDepositCashFieldIndex.StrVer), value, True)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'BankAccountEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property BankAccount() As BankAccountEntity
			Get
				Return GetSingleBankAccount(False)
			End Get
			Set(ByVal value As BankAccountEntity)
				' During deserialization the entity is bound directly, without calling the related
				' side, because that side is being rebuilt from the same stream.
				If Me.IsDeserializing Then
					SetupSyncBankAccount(value)
				Else
					' Outside deserialization _bankAccount is not written here. It changes only
					' through the UnsetRelatedEntity or SetRelatedEntity call made on the related
					' entity. Assigning Nothing when nothing is held, or the instance already
					' held, does nothing.
					If value Is Nothing Then
						If Not _bankAccount Is Nothing Then
							_bankAccount.UnsetRelatedEntity(Me, "BankDepositCash")
						End If
					Else
						If Not _bankAccount Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "BankDepositCash")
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

		''' <summary>Gets / Sets the lazy loading flag if the property BankAccount already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False drops the cached entity, so the next read
				' goes to the database. Setting it to True keeps whatever is held, even Nothing,
				' and suppresses lazy loading.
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

		''' <summary>Gets / sets related entity of type 'CashAccountEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return GetSingleCashAccount(False)
			End Get
			Set(ByVal value As CashAccountEntity)
				' Same rules as the BankAccount setter.
				If Me.IsDeserializing Then
					SetupSyncCashAccount(value)
				Else
					If value Is Nothing Then
						If Not _cashAccount Is Nothing Then
							_cashAccount.UnsetRelatedEntity(Me, "BankDepositCash")
						End If
					Else
						If Not _cashAccount Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "BankDepositCash")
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

		''' <summary>Gets / Sets the lazy loading flag if the property CashAccount already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return _alreadyFetchedCashAccount
			End Get
			Set(ByVal value As Boolean)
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

		''' <summary>Gets / sets related entity of type 'CurrencyEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(False)
			End Get
			Set(ByVal value As CurrencyEntity)
				' Same rules as the BankAccount setter.
				If Me.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If Not _currency Is Nothing Then
							_currency.UnsetRelatedEntity(Me, "BankDepositCash")
						End If
					Else
						If Not _currency Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "BankDepositCash")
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

		''' <summary>Gets / Sets the lazy loading flag if the property Currency already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set(ByVal value As Boolean)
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

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This must agree with the BankDepositCashEntity type passed in the three prefetch
				' path properties.
				Return CInt(EntityType.BankDepositCashEntity)
			End Get
		End Property
#End Region

		''' <summary>Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names used in the Select Case blocks and the related
			''' entity properties above.
			''' </summary>
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			Public Shared ReadOnly Currency As String = "Currency"

			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
