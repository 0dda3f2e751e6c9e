Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'BankDeposit'.<br/><br/></summary>
	<Serializable()> _
	Public MustInherit Class BankDepositEntityBase
		Inherits CommonEntityBase
	
		''' <summary>
		''' Shared by all instances and filled once by the shared constructor. Both properties
		''' return these dictionaries by reference.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		Private WithEvents _bankDepositDetail As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection
		Private _alwaysFetchBankDepositDetail, _alreadyFetchedBankDepositDetail As Boolean
		Private WithEvents _paymentTypeCollectionViaBankDepositDetail As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaBankDepositDetail, _alreadyFetchedPaymentTypeCollectionViaBankDepositDetail As Boolean
		Private WithEvents _bankAccount As BankAccountEntity
		Private _alwaysFetchBankAccount, _alreadyFetchedBankAccount, _bankAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
	

		Shared Sub New()
			Call SetupCustomPropertyHashtables()
		End Sub

		Public Sub New()
			MyBase.New()
			' Construction with no validator. Field values are not checked until one is set
			' through Validator.
			Dim validatorToUse As SD.LLBLGen.Pro.ORMSupportClasses.IValidator = Nothing
			Call InitClassEmpty(validatorToUse)
			' __LLBLGENPRO_USER_CODE_REGION_START Constructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		Public Sub New(ByVal strBankDepositId As System.String)
			MyBase.New()
			Dim validatorToUse As SD.LLBLGen.Pro.ORMSupportClasses.IValidator = Nothing
			' Fetches at construction. If the id is not found, the entity stays new instead of
			' throwing.
			Call InitClassFetch(strBankDepositId, validatorToUse, Nothing)
			' __LLBLGENPRO_USER_CODE_REGION_START CtorFetchWithId0
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		Public Sub New(ByVal strBankDepositId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			MyBase.New()
			Call InitClassFetch(strBankDepositId, Nothing, prefetchPathToUse)
			' __LLBLGENPRO_USER_CODE_REGION_START CtorFetchWithId1
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		Public Sub New(ByVal strBankDepositId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New()
			Call InitClassFetch(strBankDepositId, validator, Nothing)
			' __LLBLGENPRO_USER_CODE_REGION_START CtorFetchWithId2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' Key names here must match those written in GetObjectData exactly; a renamed key
			' throws on deserialization.
			_bankDepositDetail = CType(info.GetValue("_bankDepositDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection)
			_alwaysFetchBankDepositDetail = info.GetBoolean("_alwaysFetchBankDepositDetail")
			_alreadyFetchedBankDepositDetail = info.GetBoolean("_alreadyFetchedBankDepositDetail")

			_paymentTypeCollectionViaBankDepositDetail = CType(info.GetValue("_paymentTypeCollectionViaBankDepositDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaBankDepositDetail = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaBankDepositDetail")
			_alreadyFetchedPaymentTypeCollectionViaBankDepositDetail = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaBankDepositDetail")

			_bankAccount = CType(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
			' Event handlers are not kept through serialization, so the AfterSave subscription is
			' added again for a restored account.
			If Not _bankAccount Is Nothing Then
				AddHandler _bankAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			_bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			_alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			_alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")

			_currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			' The AfterSave subscription is added again for a restored currency, for the same
			' reason.
			If Not _currency Is Nothing Then
				AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			' Runs after all members are restored, so the base class sees the complete related
			' graph.
			MyBase.FixupDeserialization(LORLETO.MelvoLor.DAL.HelperClasses.FieldInfoProviderSingleton.GetInstance(), LORLETO.MelvoLor.DAL.HelperClasses.PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Will perform a desync setup of a foreign key relationship when a field changes value.</summary>
		''' <param name="fieldIndex">Index of the field which is changing.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, BankDepositFieldIndex)
				' A new currency id no longer matches the loaded Currency. The reference is
				' unhooked without resetting the foreign key, which would undo the value just set,
				' and the next read loads by the new id.
				Case BankDepositFieldIndex.StrCurrencyId
					DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False
				' Same as for currency. The changed account id drops the loaded BankAccount so it
				' is fetched again by the new key.
				Case BankDepositFieldIndex.StrBankAccountId
					DesetupSyncBankAccount(True, False)
					_alreadyFetchedBankAccount = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Performs any required post-processing, like setting referenced entities to read-only which have to be treated as such.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a non-empty collection or a non-null reference counts as fetched.
			' An empty collection is still queried on first access.
			_alreadyFetchedBankDepositDetail = (_bankDepositDetail.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaBankDepositDetail = (_paymentTypeCollectionViaBankDepositDetail.Count > 0)
			_alreadyFetchedBankAccount = (_bankAccount IsNot Nothing)
			_alreadyFetchedCurrency = (_currency IsNot Nothing)
		End Sub

		''' <summary>Collects the relations supported by this Entity and returns them. This routine is used during xml serialization.</summary>
		''' <returns>A filled RelationCollection with the supported RelationObjects for this Entity</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return GetRelationsForField(fieldName)
		End Function
		
		''' <summary>Collects the relations supported by this Entity and returns them. This routine is used during xml serialization.</summary>
		''' <returns>A filled RelationCollection with the supported RelationObjects for this Entity</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			Select Case fieldName
				Case "BankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrBankAccountId)
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "BankDepositDetail"
					toReturn.Add(Relations.BankDepositDetailEntityUsingStrBankDepositId)
				Case "PaymentTypeCollectionViaBankDepositDetail"
					' The m:n path is deposit to detail, then detail to payment type. The detail
					' alias "BankDepositDetail_" links the two relations and is also used by the
					' prefetch path element, so all three places must change together.
					toReturn.Add(Relations.BankDepositDetailEntityUsingStrBankDepositId, "BankDepositEntity__", "BankDepositDetail_", SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
					toReturn.Add(BankDepositDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "BankDepositDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			Dim entityToAdd As IEntity
			Dim collectionToAdd As IEntityCollection = Nothing
			entityToAdd = Nothing
			collectionToAdd = Nothing
			' An entity marked for deletion is serialized without its related objects. Nothing is
			' written for each of them, while the flags are still written.
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _bankDepositDetail
			End If
			info.AddValue("_bankDepositDetail", collectionToAdd)
			info.AddValue("_alwaysFetchBankDepositDetail", _alwaysFetchBankDepositDetail)
			info.AddValue("_alreadyFetchedBankDepositDetail", _alreadyFetchedBankDepositDetail)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _paymentTypeCollectionViaBankDepositDetail
			End If
			info.AddValue("_paymentTypeCollectionViaBankDepositDetail", collectionToAdd)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaBankDepositDetail", _alwaysFetchPaymentTypeCollectionViaBankDepositDetail)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaBankDepositDetail", _alreadyFetchedPaymentTypeCollectionViaBankDepositDetail)
			entityToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				entityToAdd = _bankAccount
			End If
			info.AddValue("_bankAccount", entityToAdd)
			info.AddValue("_bankAccountReturnsNewIfNotFound", _bankAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBankAccount", _alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", _alreadyFetchedBankAccount)
			entityToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				entityToAdd = _currency
			End If
			info.AddValue("_currency", entityToAdd)
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)
			' Base fields are added last. The keys above must not collide with names the base
			' class uses.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "BankAccount"
					' The flag is set before assignment, so the setter's path does not trigger a
					' lazy fetch of the same account.
					_alreadyFetchedBankAccount = True
					Me.BankAccount = CType(entity, BankAccountEntity)
				Case "Currency"
					_alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "BankDepositDetail"
					_alreadyFetchedBankDepositDetail = True
					' A Nothing entity still marks the collection fetched and leaves it as it is,
					' so the next read does not query.
					If Not entity Is Nothing Then
						Me.BankDepositDetail.Add(CType(entity, BankDepositDetailEntity))
					End If
				Case "PaymentTypeCollectionViaBankDepositDetail"
					_alreadyFetchedPaymentTypeCollectionViaBankDepositDetail = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaBankDepositDetail.Add(CType(entity, PaymentTypeEntity))
					End If
			End Select
		End Sub

		''' <summary>Binds the entity passed in to this entity, using the relation with the field name specified.</summary>
		''' <param name="relatedEntity">Entity to bind to this entity</param>
		''' <param name="fieldName">Name of field mapped onto the relation which relates the two entities.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "BankAccount"
					SetupSyncBankAccount(relatedEntity)
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "BankDepositDetail"
					' Only the 1:n detail collection accepts direct adds. Payment types are
					' reached through detail lines and have no case here.
					_bankDepositDetail.Add(CType(relatedEntity, BankDepositDetailEntity))
			End Select
		End Sub

		''' <summary>Unbinds the entity passed in from this entity, using the relation with the field name specified.</summary>
		''' <param name="relatedEntity">Entity to unbind from this entity</param>
		''' <param name="fieldName">Name of field mapped onto the relation which relates the two entities.</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "BankAccount"
					' Called from the related side. The foreign key field is reset, and the other
					' side is not signalled back, since it started the removal.
					DesetupSyncBankAccount(False, True)
				Case "Currency"
					DesetupSyncCurrency(False, True)
				Case "BankDepositDetail"
					MyBase.PerformRelatedEntityRemoval(_bankDepositDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity.</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always empty. The detail lines are reported through GetMemberEntityCollections
			' instead.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on.</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' The account and currency hold the primary keys this entity's foreign keys point to.
			' Unset references are left out.
			Dim toReturn As New List(Of IEntity)()
			If Not _bankAccount Is Nothing Then
				toReturn.Add(_bankAccount)
			End If
			If Not _currency Is Nothing Then
				toReturn.Add(_currency)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the detail collection is listed. The m:n payment type collection is not.
			toReturn.Add(_bankDepositDetail)
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strBankDepositId">PK value for BankDeposit which data should be fetched into this BankDeposit object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankDepositId As System.String) As Boolean
			Return FetchUsingPK(strBankDepositId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strBankDepositId">PK value for BankDeposit which data should be fetched into this BankDeposit object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankDepositId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return FetchUsingPK(strBankDepositId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strBankDepositId">PK value for BankDeposit which data should be fetched into this BankDeposit object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankDepositId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
			Return Fetch(strBankDepositId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strBankDepositId">PK value for BankDeposit which data should be fetched into this BankDeposit object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankDepositId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strBankDepositId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Reloads by the current StrBankDepositId and replaces unsaved field changes.
			Return Fetch(Me.StrBankDepositId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As BankDepositFieldIndex) As Boolean
			' Checks the value as last read from storage. A value set in memory since then does
			' not change the result.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As BankDepositFieldIndex) As Boolean
			' Checks the current in-memory value, including changes not yet saved.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New LORLETO.MelvoLor.DAL.RelationClasses.BankDepositRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'BankDepositDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'BankDepositDetailEntity'</returns>
		Public Function GetMultiBankDepositDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection
			' Uses the factory the collection already holds, so a factory set by an earlier call
			' stays in effect.
			Return GetMultiBankDepositDetail(forceFetch, _bankDepositDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'BankDepositDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Function GetMultiBankDepositDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection
			Return GetMultiBankDepositDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'BankDepositDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of type 'BankDepositDetailEntity'</returns>
		Public Function GetMultiBankDepositDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection
			Return GetMultiBankDepositDetail(forceFetch, _bankDepositDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'BankDepositDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiBankDepositDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection
			' A fetch runs only when the collection is not yet loaded, a refetch is forced, or
			' always-fetch is on. It never runs while serializing, deserializing or in design
			' mode, so property reads at those times return the current contents without touching
			' the database.
			If (Not _alreadyFetchedBankDepositDetail Or forceFetch Or _alwaysFetchBankDepositDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlist the collection in this entity's transaction so its query runs on the same
				' connection and sees uncommitted rows.
				If Me.ParticipatesInTransaction AndAlso Not _bankDepositDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankDepositDetail)
				End If
				' Without forceFetch the collection is not cleared first, so items already in
				' memory, including unsaved additions, stay and fetched rows are merged in. With
				' forceFetch the collection is emptied and reloaded.
				_bankDepositDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					' A factory passed in replaces the collection's factory for this and all later
					' fetches.
					_bankDepositDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Loads the detail rows whose deposit foreign key matches this entity. Filter,
				' when given, narrows that set further.
				_bankDepositDetail.GetMultiManyToOne(Me, Nothing, Filter)
				' Reset straight after the query so later GetMulti calls made directly on the
				' collection clear it as usual.
				_bankDepositDetail.SuppressClearInGetMulti = False
				' Set to True even when the query returns no rows. An empty deposit is then not
				' queried again on every read of BankDepositDetail.
				_alreadyFetchedBankDepositDetail = True
			End If
			Return _bankDepositDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankDepositDetail'. These settings will be taken into account
		''' when the property BankDepositDetail is requested or GetMultiBankDepositDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersBankDepositDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch only. Rows already loaded are not resorted or
			' trimmed.
			_bankDepositDetail.SortClauses = sortClauses
			_bankDepositDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'PaymentTypeEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'PaymentTypeEntity'</returns>
		Public Function GetMultiPaymentTypeCollectionViaBankDepositDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaBankDepositDetail(forceFetch, _paymentTypeCollectionViaBankDepositDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'PaymentTypeEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaBankDepositDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			If (Not _alreadyFetchedPaymentTypeCollectionViaBankDepositDetail Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaBankDepositDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaBankDepositDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentTypeCollectionViaBankDepositDetail)
				End If
				Dim selectFilter As IPredicateExpression = New PredicateExpression()
				' Filters on this deposit's id through the alias "BankDepositEntity__". It must
				' match the start alias given in GetRelationsForField for this field, or the join
				' in the query has no matching entity.
				selectFilter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.BankDepositFields.StrBankDepositId, ComparisonOperator.Equal, Me.StrBankDepositId, "BankDepositEntity__"))
				_paymentTypeCollectionViaBankDepositDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_paymentTypeCollectionViaBankDepositDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relations from GetRelationsForField supply the joins that the aliased filter
				' above depends on.
				_paymentTypeCollectionViaBankDepositDetail.GetMulti(selectFilter, GetRelationsForField("PaymentTypeCollectionViaBankDepositDetail"))
				_paymentTypeCollectionViaBankDepositDetail.SuppressClearInGetMulti = False
				_alreadyFetchedPaymentTypeCollectionViaBankDepositDetail = True
			End If
			Return _paymentTypeCollectionViaBankDepositDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaBankDepositDetail'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaBankDepositDetail is requested or GetMultiPaymentTypeCollectionViaBankDepositDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaBankDepositDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch only; rows already loaded stay as they are.
			_paymentTypeCollectionViaBankDepositDetail.SortClauses = sortClauses
			_paymentTypeCollectionViaBankDepositDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBankAccount() As BankAccountEntity
			Return GetSingleBankAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBankAccount(ByVal forceFetch As Boolean) As BankAccountEntity
			If (Not _alreadyFetchedBankAccount Or forceFetch Or _alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As BankAccountEntity
				' When lazy loading is switched off for this relation, no query runs and
				' fetchResult stays False. The not-found rules below then decide what is returned.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.BankAccountEntityUsingStrBankAccountId)
				newEntity = New BankAccountEntity()
				If Me.ParticipatesInTransaction Then
					' The new entity is enlisted before the fetch so the read runs inside the
					' current transaction. It is removed again below if nothing was found.
					Me.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrBankAccountId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' When a context is active, the instance it already holds for this key is
						' used instead, so one row maps to one object in that context.
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), BankAccountEntity)
					End If
					Me.BankAccount = newEntity
				Else
					If _bankAccountReturnsNewIfNotFound Then
						' On a miss, a new empty BankAccountEntity is assigned. When lazy loading
						' was skipped, the new entity is assigned only if no account is set, so
						' one assigned in memory is kept.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _bankAccount Is Nothing) Then
							Me.BankAccount = newEntity
						End If
					Else
						' With ReturnsNewIfNotFound off, a miss clears the reference and the
						' property returns Nothing.
						Me.BankAccount = Nothing
					End If
				End If
				' The flag follows the fetch result, so a missing account is queried again on
				' every read. For example, two reads of BankAccount with no matching row run two
				' queries, and with the default settings each read returns a new empty entity.
				_alreadyFetchedBankAccount = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					' A failed fetch leaves the placeholder entity out of the transaction, so
					' committing does not touch it.
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _bankAccount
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
			If (Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As CurrencyEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				newEntity = New CurrencyEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				Else
					' Same not-found rules as for BankAccount. The default True from
					' InitClassMembers yields an empty CurrencyEntity rather than Nothing.
					If _currencyReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _currency Is Nothing) Then
							Me.Currency = newEntity
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				' A missing currency row is queried again on every read, because the flag stays
				' False.
				_alreadyFetchedCurrency = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function

#Region "Custom Property Hashtable Setup"
		'''<summary>Fills the customproperties for the Fields of the Entity</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Every field gets an entry whose own dictionary is empty, so a lookup by field name
			' never fails for the fields listed here.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankDepositId", fieldHashtable)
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
	
#Region "Custom Methods Code"
		''' <summary>Removes the sync logic for member _bankAccount</summary>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' When resetFKFields is true, StrBankAccountId is reset as well. Callers from a
			' foreign key change pass False so the new value survives.
			Me.PerformDesetupSyncRelatedEntity(_bankAccount, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "BankDeposit", resetFKFields, New Integer() {CInt(BankDepositFieldIndex.StrBankAccountId)})
			_bankAccount = Nothing
		End Sub
							
		''' <summary>setups the sync logic for member _bankAccount</summary>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing. Without this check it would be
			' unhooked, its foreign key reset, and then hooked again.
			If _bankAccount Is relatedEntity Then
				Return
			End If
			' The old account must be unhooked and the foreign key field reset before the new one
			' is wired. Otherwise both entities would raise change events into this one.
			DesetupSyncBankAccount(True, True)
			_bankAccount = CType(relatedEntity, BankAccountEntity)
			' Hooks property-change events of the new account and registers it under "BankAccount"
			' for the relation on StrBankAccountId.
			Me.PerformSetupSyncRelatedEntity(_bankAccount, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, _alreadyFetchedBankAccount, New String() {})
		End Sub
		
		''' <summary>Handles property changed events of related entity BankAccount</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnBankAccountPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' Account property changes need no action here. The handler exists so the subscription
			' can be added and removed.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _currency</summary>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' When resetFKFields is true, StrCurrencyId is reset as well. A foreign key change
			' passes False.
			Me.PerformDesetupSyncRelatedEntity(_currency, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "BankDeposit", resetFKFields, New Integer() {CInt(BankDepositFieldIndex.StrCurrencyId)})
			_currency = Nothing
		End Sub
							
		''' <summary>setups the sync logic for member _currency</summary>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			If _currency Is relatedEntity Then
				Return
			End If
			' Same order as for the account: unhook and reset the old currency first, then wire
			' the new one.
			DesetupSyncCurrency(True, True)
			_currency = CType(relatedEntity, CurrencyEntity)
			Me.PerformSetupSyncRelatedEntity(_currency, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {})
		End Sub
		
		''' <summary>Handles property changed events of related entity Currency</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' Currency property changes need no action here. The handler exists only for
			' subscribing and unsubscribing.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		'''<summary>Fetches the entity from the persistent storage. Will always go to the database.</summary>
		'''<param name="strBankDepositId">PK value for BankDeposit which data should be fetched into this BankDeposit object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetch.</param>
		''' <param name="contextToUse">Context instance to use as the context while fetching the entity.</param>
		''' <param name="excludedIncludedFields"></param>
		''' <returns>True in case of success, false otherwise. In case this method returns false, this object is reset to a new entity object</returns>
		Private Function Fetch(ByVal strBankDepositId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Dim success As Boolean
			Try
				OnFetch()
				Dim dao As SD.LLBLGen.Pro.ORMSupportClasses.IDao = Me.CreateDAOInstance()
				' The requested id is written into field 1 before FetchExisting, which reads the
				' row by that key. ForcedCurrentValueWrite sets it without going through SetValue.
				Me.Fields(1).ForcedCurrentValueWrite(strBankDepositId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields ended in the Fetched state. A missing row returns False
				' rather than throwing.
				success = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO throws. The exception still propagates to
				' the caller.
				OnFetchComplete()
			End Try
			' __LLBLGENPRO_USER_CODE_REGION_START AfterFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return success
		End Function
	
#Region "Included code"

#End Region

#End Region

		''' <summary>Adds the internals to the active context. Requires an activeContext</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The collections always exist after InitClassMembers. The single references may be
			' Nothing and are checked first.
			_bankDepositDetail.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaBankDepositDetail.ActiveContext = Me.ActiveContext
			If _bankAccount IsNot Nothing Then
				_bankAccount.ActiveContext = Me.ActiveContext
			End If
			If _currency IsNot Nothing Then
				_currency.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Saves this entity's fields by inserting the entity into the persistent storage layer</summary>
		''' <returns>True if the insert succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankDepositDAO = CType(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.BankDepositDAO)
			' __LLBLGENPRO_USER_CODE_REGION_START InsertEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function
		
		''' <summary>Updates this entity's fields in the persistent storage layer</summary>
		''' <returns>Returns false if the existing entity (with therein the newly updated values) was not present anymore, otherwise it returns true</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankDepositDAO = CType(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.BankDepositDAO)
			' __LLBLGENPRO_USER_CODE_REGION_START UpdateEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function
		
		''' <summary>Updates this entity in the database using an updatestatement with a custom filter specified in the parameter filter</summary>
		''' <param name="updateRestriction">Predicate expression to use as the filter for the update</param>
		''' <returns>Returns false if the existing entity (with therein the newly updated values) was not present anymore, otherwise it returns true</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankDepositDAO = CType(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.BankDepositDAO)
			' __LLBLGENPRO_USER_CODE_REGION_START UpdateEntity2
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function
				
		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">The validator object for this BankDepositEntity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty2
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitialized()
		End Sub
			
		''' <summary>Creates the Fields object for this type.</summary>
		Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			Return LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankDepositEntity)
		End Function

		''' <summary>Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function
			
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Gets a dictionary which maps field names to instance properties of this type which represent the related data.</summary>
		''' <returns>Related data dictionary to use</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("BankAccount", _bankAccount)
			toReturn.Add("Currency", _currency)
			toReturn.Add("BankDepositDetail", _bankDepositDetail)
			toReturn.Add("PaymentTypeCollectionViaBankDepositDetail", _paymentTypeCollectionViaBankDepositDetail)
			Return toReturn
		End Function

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassFetch(ByVal strBankDepositId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' Members are created before the fields here, while InitClassEmpty creates the fields
			' first. Both run InitClassMembers before OnInitialized.
			OnInitializing()
			Me.Validator = validator
			InitClassMembers()
			Me.Fields = CreateFields()
			'we first set the field with the PK field value(s), so the IsNew flag is set correctly to false if the fetch succeeds
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim wasSuccesful As Boolean = Fetch(strBankDepositId, prefetchPathToUse, Nothing, Nothing)
			' A failed fetch leaves the entity marked new, so saving it later performs an insert,
			' not an update.
			Me.IsNew = Not (wasSuccesful)
			OnInitialized()
		End Sub
		
		''' <summary>Initializes the member collections</summary>
		Private Sub InitClassMembers()
			_bankDepositDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositDetailEntityFactory())
			' Registers this entity as the owner of the detail collection under the name
			' "BankDeposit". The payment type collection gets no owner.
			_bankDepositDetail.SetContainingEntityInfo(Me, "BankDeposit")
			_alwaysFetchBankDepositDetail = False
			_alreadyFetchedBankDepositDetail = False
			_paymentTypeCollectionViaBankDepositDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaBankDepositDetail = False
			_alreadyFetchedPaymentTypeCollectionViaBankDepositDetail = False
			
			_bankAccount = Nothing
			' By default a missing account or currency yields a new empty entity, not Nothing.
			_bankAccountReturnsNewIfNotFound = True
			_alwaysFetchBankAccount = False
			_alreadyFetchedBankAccount = False
			_currency = Nothing
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = False
			_alreadyFetchedCurrency = False
			
			' Runs after every member has its default, so injected values are not overwritten by
			' the resets above.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub
		
		''' <summary>Creates a new DAO instance so code which is in this base class can use it to create new DAO instances</summary>
		''' <returns>the requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateBankDepositDAO()
		End Function
	
		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>the requested factory instance</returns>
		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
			Return New LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositEntityFactory()
		End Function
	
		''' <summary>Gets a new instance of the RelationFactory for this entity, returning an IEntityRelation object to
		''' reference to a related entity/entities/projection through 1 or more relations.</summary>
		''' <value>A new relation factory instance of this entity</value>
		Public Shared ReadOnly Property Relations() As LORLETO.MelvoLor.DAL.RelationClasses.BankDepositRelations
			Get
				Return New LORLETO.MelvoLor.DAL.RelationClasses.BankDepositRelations()
			End Get
		End Property
	
		''' <summary>Gets the CustomProperties Hashtable, which contains the language dependent name and the value for the custom properties
		''' of this object</summary>
		''' <value>The custom properties readonly hashtable</value>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		
		''' <summary>Prefetch Path Element creator for the Collection property for entities BankDepositDetail</summary>
		''' <value>PrefetchPathElement to use in a prefetch path</value>
		Public Shared ReadOnly Property PrefetchPathBankDepositDetail() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Index 0 is the only relation GetRelationsForField returns for
				' "BankDepositDetail".
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection(), CType(GetRelationsForField("BankDepositDetail")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.BankDepositEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankDepositDetailEntity), 0, Nothing, Nothing, Nothing, "BankDepositDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
			
		''' <summary>Prefetch Path Element creator for the ManyToManyCollection property for entities PaymentType</summary>
		''' <value>PrefetchPathElement to use in a prefetch path</value>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaBankDepositDetail() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' add the aliases to a new instance of a bankDepositrelation object so we can recursively get the next alias in case of nested sub-paths
				Dim bankDepositrelationToGetAliases As IEntityRelation = Relations.BankDepositDetailEntityUsingStrBankDepositId
				' Relations returns a new relation object on every call, so setting aliases here
				' does not affect other users of the same relation.
				bankDepositrelationToGetAliases.SetAliases(String.Empty, "BankDepositDetail_")
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), bankDepositrelationToGetAliases, CInt(LORLETO.MelvoLor.DAL.EntityType.BankDepositEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaBankDepositDetail"), "PaymentTypeCollectionViaBankDepositDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
					
		''' <summary>Prefetch Path Element creator for the M:1 related entity BankAccount</summary>
		''' <value>PrefetchPathElement to use in a prefetch path</value>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Index 0 is the single m:1 relation returned for "BankAccount".
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.BankDepositEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
			
		''' <summary>Prefetch Path Element creator for the M:1 related entity Currency</summary>
		''' <value>PrefetchPathElement to use in a prefetch path</value>
		Public Shared ReadOnly Property PrefetchPathCurrency() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Index 0 is the single m:1 relation returned for "Currency".
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), CType(GetRelationsForField("Currency")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.BankDepositEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
	
		''' <summary>Gets the name of the entity in its O/R mapper form.</summary>
		<Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "BankDepositEntity"
			End Get
		End Property

		''' <summary>Gets the custom properties of this entity type</summary>
		<Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the field custom properties of this entity type</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		
		''' <summary>Gets the field custom properties of this entity type</summary>
		<System.ComponentModel.Browsable(False)> _
		<Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
			
		''' <summary>The CntId property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable ReadOnly Property CntId As System.Int32
			Get
				' A NULL column reads back as the TypeDefaultValue default for the type, not
				' Nothing. TestCurrentFieldValueForNull tells the two apart. CntId has no setter.
				Return CType(Me.GetValue(BankDepositFieldIndex.CntId, True), System.Int32)
			End Get
		End Property

		''' <summary>The StrBankDepositId property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property StrBankDepositId As System.String
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.StrBankDepositId, True), System.String)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.StrBankDepositId, value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property DtmDate As System.DateTime
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.DtmDate, True), System.DateTime)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.DtmDate, value, True)
			End Set
		End Property

		''' <summary>The StrCurrencyId property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property StrCurrencyId As System.String
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.StrCurrencyId, True), System.String)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.StrCurrencyId, value, True)
			End Set
		End Property

		''' <summary>The DecExchangeRate property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property DecExchangeRate As System.Double
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.DecExchangeRate, True), System.Double)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.DecExchangeRate, value, True)
			End Set
		End Property

		''' <summary>The DecAmountRate property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property DecAmountRate As System.Double
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.DecAmountRate, True), System.Double)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.DecAmountRate, value, True)
			End Set
		End Property

		''' <summary>The DecAmount property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property DecAmount As System.Double
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.DecAmount, True), System.Double)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.DecAmount, value, True)
			End Set
		End Property

		''' <summary>The StrBankAccountId property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property StrBankAccountId As System.String
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.StrBankAccountId, True), System.String)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.StrBankAccountId, value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property StrRemarks As System.String
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.StrRemarks, True), System.String)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.StrRemarks, value, True)
			End Set
		End Property

		''' <summary>The IntMaxLineNoDetail property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property IntMaxLineNoDetail As System.Int32
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.IntMaxLineNoDetail, True), System.Int32)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.IntMaxLineNoDetail, value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property BlnPosted As System.Boolean
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.BlnPosted, True), System.Boolean)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property DtmPostedDate As System.Nullable(Of System.DateTime)
			Get
				' Read with no default substitution, so a NULL posted date comes back as Nothing
				' instead of a type default.
				Dim value As Object = Me.GetValue(BankDepositFieldIndex.DtmPostedDate, False)
				If value Is Nothing Then
					Return Nothing
				Else
					Return CType(value, System.DateTime)
				End If
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property StrGeneralLedgerId As System.String
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.StrGeneralLedgerId, True), System.String)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property

		''' <summary>The BlnReconciled property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property BlnReconciled As System.Boolean
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.BlnReconciled, True), System.Boolean)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.BlnReconciled, value, True)
			End Set
		End Property

		''' <summary>The DecAmountReconciled property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property DecAmountReconciled As System.Double
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.DecAmountReconciled, True), System.Double)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.DecAmountReconciled, value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property BlnAllocated As System.Boolean
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.BlnAllocated, True), System.Boolean)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.BlnAllocated, value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property DecAmountAllocated As System.Double
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.DecAmountAllocated, True), System.Double)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.DecAmountAllocated, value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property BlnVoid As System.Boolean
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.BlnVoid, True), System.Boolean)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property SintRecVer As System.Int16
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.SintRecVer, True), System.Int16)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property DtmDateEntered As System.DateTime
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.DtmDateEntered, True), System.DateTime)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property StrUserName As System.String
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.StrUserName, True), System.String)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property StrTerminalName As System.String
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.StrTerminalName, True), System.String)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity BankDeposit<br/><br/></summary>
		Public Overridable Property StrVer As System.String
			Get
				Return CType(Me.GetValue(BankDepositFieldIndex.StrVer, True), System.String)
			End Get
			Set
				Call Me.SetValue(BankDepositFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary>Gets the Entity collection BankDepositDetail which are related to this entity via a relation of type '1:n'.<br/><br/></summary>
		Public Overridable ReadOnly Property BankDepositDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositDetailCollection
			Get
				Return GetMultiBankDepositDetail(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankDepositDetail() As Boolean
			Get
				Return _alwaysFetchBankDepositDetail
			End Get
			Set
				_alwaysFetchBankDepositDetail = value
			End Set
		End Property
		
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankDepositDetail() As Boolean
			Get
				Return _alreadyFetchedBankDepositDetail
			End Get
			Set
				' Turning the flag off clears the loaded lines, so the next read queries from
				' empty instead of merging into old items.
				If _alreadyFetchedBankDepositDetail AndAlso Not value AndAlso (Not _bankDepositDetail Is Nothing) Then
					_bankDepositDetail.Clear()
				End If
				_alreadyFetchedBankDepositDetail = value
			End Set
		End Property

		''' <summary>Gets the Entity collection PaymentType which are related to this entity via a relation of type 'm:n' (using a bridge table).<br/><br/></summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaBankDepositDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaBankDepositDetail(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaBankDepositDetail() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaBankDepositDetail
			End Get
			Set
				_alwaysFetchPaymentTypeCollectionViaBankDepositDetail = value
			End Set
		End Property
		
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaBankDepositDetail() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaBankDepositDetail
			End Get
			Set
				' Turning the flag off empties the collection, so the next read reloads it in
				' full.
				If _alreadyFetchedPaymentTypeCollectionViaBankDepositDetail AndAlso Not value AndAlso (Not _paymentTypeCollectionViaBankDepositDetail Is Nothing) Then
					_paymentTypeCollectionViaBankDepositDetail.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaBankDepositDetail = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'BankAccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property BankAccount() As BankAccountEntity
			Get
				Return GetSingleBankAccount(False)
			End Get
			Set
				' During deserialization the reference is wired directly, because the other side
				' of the relation is being restored at the same time.
				If Me.IsDeserializing Then
					SetupSyncBankAccount(value)
				Else
					' Outside deserialization the change goes through the account's own
					' UnsetRelatedEntity or SetRelatedEntity under the name "BankDeposit", not by
					' writing _bankAccount here. Assigning the instance already held is skipped.
					If value Is Nothing Then
						If _bankAccount IsNot Nothing Then
							_bankAccount.UnsetRelatedEntity(Me, "BankDeposit")
						End If
					Else
						If _bankAccount IsNot value Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "BankDeposit")
						End If
					End If
				End If
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankAccount() As Boolean
			Get
				Return _alwaysFetchBankAccount
			End Get
			Set
				_alwaysFetchBankAccount = value
			End Set
		End Property
	
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set
				' Turning the flag off drops the loaded account, so the next read of BankAccount
				' queries again.
				If _alreadyFetchedBankAccount AndAlso Not value Then
					_bankAccount = Nothing
				End If
				_alreadyFetchedBankAccount = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property BankAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _bankAccountReturnsNewIfNotFound
			End Get
			Set
				_bankAccountReturnsNewIfNotFound = value
			End Set
		End Property
	
		''' <summary>Gets / sets related entity of type 'CurrencyEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(False)
			End Get
			Set
				' Same routing as BankAccount. It is wired directly only while deserializing, and
				' otherwise goes through the currency's SetRelatedEntity or UnsetRelatedEntity.
				If Me.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If _currency IsNot Nothing Then
							_currency.UnsetRelatedEntity(Me, "BankDeposit")
						End If
					Else
						If _currency IsNot value Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "BankDeposit")
						End If
					End If
				End If
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set
				_alwaysFetchCurrency = value
			End Set
		End Property
	
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set
				' Turning the flag off drops the loaded currency, so the next read of Currency
				' queries again.
				If _alreadyFetchedCurrency AndAlso Not value Then
					_currency = Nothing
				End If
				_alreadyFetchedCurrency = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set
				_currencyReturnsNewIfNotFound = value
			End Set
		End Property
	
		''' <summary>Returns a value of the InheritanceHierarchyType enum, indicating if this entity is in an inheritance hierarchy or not and what it's role is.</summary>
		<System.ComponentModel.Browsable(False)> _
		<Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns true if this entity is a subtype in an inheritance hierarchy.</summary>
		<Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Gets the type of this entity instance, as a value of the LORLETO.MelvoLor.DAL.EntityType enum, which has a value for every entity on the model.
		''' Is equal to getting the value of the property 'LLBLGenProEntityTypeValue' on the instance.
		''' Is thread safe and function independent.</summary>
		<System.ComponentModel.Browsable(False)> _
		<Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As System.Int32
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.BankDepositEntity)
			End Get
		End Property

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Private, so the class only carries its shared name constants and cannot be created.
			''' </summary>
			Private Sub New()
			End Sub

			''' <summary>Member name BankAccount</summary>
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			''' <summary>Member name Currency</summary>
			Public Shared ReadOnly Currency As String = "Currency"
			''' <summary>Member name BankDepositDetail</summary>
			Public Shared ReadOnly BankDepositDetail As String = "BankDepositDetail"
			''' <summary>Member name PaymentTypeCollectionViaBankDepositDetail</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaBankDepositDetail As String = "PaymentTypeCollectionViaBankDepositDetail"
		End Class

#Region "Included Code"

#End Region

	End Class
End Namespace
