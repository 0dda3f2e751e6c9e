Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses

	''' <summary>
	''' Base class for the DefaultAccountEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class DefaultAccountEntityBase
		Inherits CommonEntityBase

		Private WithEvents _account As AccountEntity
		''' <summary>
		''' _alwaysFetchAccount forces a database read on every access. _alreadyFetchedAccount
		''' records that the current _account came from a fetch or a prefetch.
		''' _accountReturnsNewIfNotFound chooses an empty AccountEntity over Nothing when no row is
		''' found.
		''' </summary>
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean

		''' <summary>
		''' Shared by every instance of this type and its subclasses. Both are filled once by the
		''' shared constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' Runs once per AppDomain, before the first instance of this class or a subclass is
			' built.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
		
			InitClassEmpty(Nothing)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="strDictionaryValue">PK value for DefaultAccount which data should be fetched into this DefaultAccount object</param>
		Public Sub New(ByVal strDictionaryValue As String)
		
			InitClassFetch(strDictionaryValue, Nothing, Nothing)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="strDictionaryValue">PK value for DefaultAccount which data should be fetched into this DefaultAccount object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strDictionaryValue As String, ByVal prefetchPathToUse As IPrefetchPath)
		
			InitClassFetch(strDictionaryValue, Nothing, prefetchPathToUse)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="strDictionaryValue">PK value for DefaultAccount which data should be fetched into this DefaultAccount object</param>
		''' <param name="validator">The custom validator object for this DefaultAccountEntity</param>
		Public Sub New(ByVal strDictionaryValue As String, ByVal validator As IValidator)
		
			InitClassFetch(strDictionaryValue, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		
			' __LLBLGENPRO_USER_CODE_REGION_START Deserialization
			' __LLBLGENPRO_USER_CODE_REGION_END
			_account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			' Event handlers do not survive serialization, so AfterSave has to be hooked again on
			' the restored account.
			If (Not _account Is Nothing) Then
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			' Runs after the related-entity fields above have been restored.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		    ' __LLBLGENPRO_USER_CODE_REGION_START DeserializationEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Performs the desync setup when a FK field value is changed. The related entity is unset and if it wasn't deleted the relation is set for removal on save.</summary>
		''' <param name="fieldIndex">Fieldindex of the field which triggered the FK desync update.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, DefaultAccountFieldIndex)
				Case DefaultAccountFieldIndex.StrAccountId
					' The FK value itself changed, so the FK fields are not reset. Only the link
					' to the old account is dropped and the account side is told.
					DesetupSyncAccount(True, False)
					' The next read of Account lazy-loads the account for the new StrAccountId.
					_alreadyFetchedAccount = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)

			End Select
		End Sub

		''' <summary>Returns the InheritanceInfoProviderBase implementing type to use for inheritance info retrieval</summary>
		''' <returns>the InheritanceInfoProviderBase implementing type to use for retrieval of inheritance info</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Post read XML fixups, to be implemented in derived classes if necessary</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, an account that came with the data counts as fetched, so the
			' first Account read does not replace it with a database fetch.
			_alreadyFetchedAccount = (Not _account Is Nothing)
		End Sub

		''' <summary>Override from EntityBase, Method which returns the Entity Relation objects for the fieldname specified. </summary>
		''' <param name="fieldName">Name of the field of which to retrieve the available relations.</param>
		''' <returns>SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection for the specified fieldName, or an empty RelationCollection if the fieldName is invalid.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Static method which returns the Entity Relation objects for the fieldname specified. </summary>
		''' <param name="fieldName">Name of the field of which to retrieve the available relations.</param>
		''' <returns>SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection for the specified fieldName, or an empty RelationCollection if the fieldName is invalid.</returns>
		Public Overloads Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			GetRelationsForField = New RelationCollection()
			Select Case fieldName
				Case "Account"
					' Any field name other than "Account" returns an empty collection.
					GetRelationsForField.Add(DefaultAccountEntity.Relations.AccountEntityUsingStrAccountId)
			End Select
		End Function

		''' <summary>Sets all internal state variables to their inital value, except for mandatory field values.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfoStart
			' __LLBLGENPRO_USER_CODE_REGION_END
			'
			Dim relatedEntityToSerialize, fkCarrier As IEntity
			Dim relatedCollectionToSerialize As IEntityCollection = Nothing
			relatedEntityToSerialize = Nothing
			fkCarrier = Nothing

			relatedEntityToSerialize = Nothing
			fkCarrier = Nothing
			' An entity marked for deletion serializes no related account. The "_account" entry is
			' still written, as Nothing, so the deserializing constructor can always read it.
			If Not MarkedForDeletion Then
				relatedEntityToSerialize = _account
			End If
			info.AddValue("_account", relatedEntityToSerialize)


			info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)


			MyBase.GetObjectData(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfoEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks> Used by prefetch path logic.</remarks>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Account"
					' The flag is set before assigning, because SetupSyncAccount hands
					' _alreadyFetchedAccount on to the sync setup.
					_alreadyFetchedAccount = True
					Me.Account = CType(entity, AccountEntity)
			End Select
		End Sub

		''' <summary> Sets the related entity to the property specified.</summary>
		''' <remarks> Used by setRelatedEntity.</remarks>
		''' <param name="relatedEntity">Entity to set.</param>
		''' <param name="fieldName">Name of the property to set.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Account"
					SetupSyncAccount(relatedEntity)
			End Select
		End Sub

		''' <summary> UnsetsRelatedEntity the related entity specified of a certain type. If it's a 1:1 it will unset the relation and delete the related entity, otherwise, the relation is removed from the collection. </summary>
		''' <param name="relatedEntity">Related entity to unset</param>
		''' <param name="fieldName">Name of the field which points to the related entity.</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true it will signal the other end of the relation which is a m:1 or 1:1 to remove it from their collection. In general this is what you want, except when UnsetRelatedEntity is called from that same other end.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
					' The account side started this call, so it is not signalled back. The FK
					' field StrAccountId is reset.
					DesetupSyncAccount(False, True)
			End Select
		End Sub

		''' <summary> Gets a list of all entity references. An entity reference is a reference to a related entity of any cardinality. </summary>
		''' <remarks> Mainly used by GetDependingRelatedEntities </remarks>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' __LLBLGENPRO_USER_CODE_REGION_START GetDependingRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary> Gets a list of all entities depending _directly_ upon this one, meaning it will only return related entities which have an m:1 or 1:1 relation to this object's entity field.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' __LLBLGENPRO_USER_CODE_REGION_START GetDependentRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			If Not _account Is Nothing Then
				' The linked account is the only entity listed here; this entity holds no
				' collections.
				toReturn.Add(_account)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <remarks> Mainly used by the DataAccessAdapter to be able to batch delete entity collections.</remarks>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' __LLBLGENPRO_USER_CODE_REGION_START GetMemberEntityCollections
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary> Fetches the entity (current) from the persistent storage using the PK specified. </summary>
		''' <param name="strDictionaryValue">PK value for DefaultAccount which data should be fetched into this DefaultAccount object</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strDictionaryValue As String) As Boolean
			Return FetchUsingPK(strDictionaryValue, Nothing, Nothing, Nothing)
		End Function


		''' <summary> Fetches the entity (current) from the persistent storage using the PK specified. </summary>
		''' <param name="strDictionaryValue">PK value for DefaultAccount which data should be fetched into this DefaultAccount object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strDictionaryValue As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strDictionaryValue, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the entity (current) from the persistent storage using the PK specified. </summary>
		''' <param name="strDictionaryValue">PK value for DefaultAccount which data should be fetched into this DefaultAccount object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>		''' <param name="contextToUse">Context to use duing fetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strDictionaryValue As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strDictionaryValue, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the entity (current) from the persistent storage using the PK specified. </summary>
		''' <param name="strDictionaryValue">PK value for DefaultAccount which data should be fetched into this DefaultAccount object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>		''' <param name="contextToUse">Context to use duing fetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strDictionaryValue As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strDictionaryValue, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches this entity, discarding any modifications in memory. Will not attempt to fetch if this entity is new. </summary>
		Public Overrides Function Refetch() As Boolean
			' Fetches whatever StrDictionaryValue currently holds in memory. Fetch writes that
			' value back into the key field before reading.
			Return Fetch(Me.StrDictionaryValue, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Determines whether any field of the entity is equal to null, according to the value retrieved from the database (so not the new value). Is false for each new entity. So only true if entity is in database and field value is changed to null.</summary>
		''' <param name="fieldIndex">Field to check the value for</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As DefaultAccountFieldIndex) As Boolean
			' Checks the field's IsNull state, not the current value.
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Determines whether any field of the entity is either equal to null or equal to the empty string, according to the current field value </summary>
		''' <param name="fieldIndex">Field to check the value for</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As DefaultAccountFieldIndex) As Boolean
			' A current value that is Nothing or an empty string both count as null here.
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the DefaultAccountEntity.</summary>
		''' <returns>List of all relations of this entity</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New DefaultAccountRelations().GetAllRelations()
		End Function


		''' <summary>Gets (or creates) the related AccountEntity instance. If it has to created, it will be created using the related entity factory. The 'initialized' entity will get its Id set if this entity is persisted and has its ID set. </summary>
		Public Overridable Function GetSingleAccount() As AccountEntity
			Return GetSingleAccount(False)
		End Function

		''' <summary>Gets (or creates) the related AccountEntity instance. If it has to created, it will be created using the related entity factory. The 'initialized' entity will get its Id set if this entity is persisted and has its ID set. </summary>
		''' <param name="forceFetch">When set to yes, the method will always go to the database to get the related entity, regardless whether it was already fetched or not.</param>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			' Lazy loading runs only when the account has not been fetched yet, or a refetch is
			' forced or always requested. It never runs while this entity is being serialized,
			' deserialized or used by a designer, so those steps see the cached _account as it is.
			If ((Not _alreadyFetchedAccount) Or forceFetch Or _alwaysFetchAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(DefaultAccountEntity.Relations.AccountEntityUsingStrAccountId)
				Dim account As New AccountEntity()
				' The probe entity joins the running transaction so its fetch reads through the
				' same connection. It leaves again at the end if nothing was found.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(account)
				End If
				Dim success As Boolean = False
				' With lazy loading declined, success stays False and no query is issued.
				If performLazyLoading Then
					success = account.FetchUsingPK(Me.StrAccountId)
				End If

				If success Then
					If Not Me.ActiveContext Is Nothing Then
						' When a context is active, the context's own instance for this account
						' replaces the freshly fetched one, so every entity in that context shares
						' one AccountEntity object.
						account = DirectCast(Me.ActiveContext.Get(account), AccountEntity)
					End If
					Me.Account = account
				Else
					' Nothing was fetched, either because no row matched or because lazy loading
					' was declined. With returns-new on, the empty AccountEntity is handed back
					' instead of Nothing.
					If _accountReturnsNewIfNotFound Then
						' If lazy loading was declined, an account that is already set is kept.
						' The empty one is only used when _account is Nothing.
						If performLazyLoading OrElse ((Not performLazyLoading) AndAlso _account Is Nothing) Then
							Me.Account = account
						End If
					Else
						' Assigning through the property, not the field, lets the previous account
						' be unlinked from this entity.
						Me.Account = Nothing
					End If
				End If
				' A failed fetch leaves the flag False, so the next access tries the database
				' again, even after an empty account was assigned above.
				_alreadyFetchedAccount = success

				' Undoes the enlistment above, so an account that was not found takes no part in
				' the transaction's save or commit.
				If Me.ParticipatesInTransaction AndAlso Not success Then
					Me.Transaction.Remove(account)
				End If
			End If
			Return _account
		End Function



		''' <summary> Adds the internals to the context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not (_account Is Nothing) Then
				_account.ActiveContext = Me.ActiveContext
			End If
		End Sub

		' __LLBLGENPRO_USER_CODE_REGION_START CustomInternals
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As DefaultAccountDAO = CType(Me.CreateDAOInstance(), DefaultAccountDAO)
			' The insert runs in this entity's transaction, if any, with the fields as they stand
			' now.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function


		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As DefaultAccountDAO = CType(Me.CreateDAOInstance(), DefaultAccountDAO)
			' The update uses the current field values in this entity's transaction.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function


		''' <summary>Performs the update action of an existing Entity to the persistent storage, restricted by the predicate specified.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As DefaultAccountDAO = CType(Me.CreateDAOInstance(), DefaultAccountDAO)
			' The extra predicate narrows the update's WHERE clause.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initalizes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()
			' The empty path creates fields before setting IsNew and before the member reset.
			Me.Fields = Me.CreateFields()
			Me.IsNew = True			
			Me.Validator = validatorToUse

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmptyMiddle1
			' __LLBLGENPRO_USER_CODE_REGION_END
			InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmptyMiddle2
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub


		''' <summary> Creates a new instance of the EntityFields object this Entity uses.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DefaultAccountEntity)
		End Function

		''' <summary>Initializes a new Transaction object</summary>
		''' <param name="levelOfIsolation">Required level of isolation for the new transaction</param>
		''' <param name="name">Name of the new transaction</param>
		''' <returns>new Transaction Object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates a new instance of the TypeDefaultValueProvider class</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
		''' <summary>Gets the data which is stored in this business object but isn't a field/property of the business object, for example data which is part of a relation with another entity. Related data is stored with a key value, describing the data accessible using that key, for example, Customer.Orders.</summary>
		''' <returns>Dictionary with as Key the name of the field/relation and as value the related data</returns>
		''' <remarks> The returned related data is the actual INTERNAL data, not a copy, so be very careful with it.</remarks>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()

			' The "Account" key is always present, with Nothing as its value when no account is
			' linked. The value is the live field, not a copy.
			toReturn.Add("Account", _account)

			Return toReturn
		End Function

		''' <summary>Initializes the class members and fetches the entity data using the PK specified.</summary>
		''' <param name="strDictionaryValue">PK value for DefaultAccount which data should be fetched into this DefaultAccount object</param>
		''' <param name="validator">The validator object for this DefaultAccountEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strDictionaryValue As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()
			Me.Validator = validator
			' Member flags are reset before the fields exist and before the fetch, so a prefetch
			' path can set the account during the fetch.
			InitClassMembers()
			Me.Fields = Me.CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strDictionaryValue, prefetchPathToUse, Nothing, Nothing)
			' A key that matches no row leaves the entity marked new, so a later save inserts it
			' rather than updating.
			Me.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub


		''' <summary>Initalizes the class members</summary>
		Private Sub InitClassMembers()
			_account = Nothing
			' By default a missing account yields an empty AccountEntity from GetSingleAccount,
			' not Nothing.
			_accountReturnsNewIfNotFound = True
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False

			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub


		''' <summary> Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of string, String)()
			_fieldsCustomProperties = New Dictionary(Of string, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of string, string) = Nothing
			fieldHashtable = New Dictionary(Of string, String)()
			' One empty dictionary per field, keyed by property name, in the same order as the
			' field indexes 0 (CntId) to 13 (StrVer) used by the properties below.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("StrMenu", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("StrDictionaryValue", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("BlnSystemAccount", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("BlnHeaderAccount", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub

		''' <summary> Removes the sync logic for member _account </summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _account, New PropertyChangedEventHandler( AddressOf OnAccountPropertyChanged ), "Account", DefaultAccountEntity.Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "DefaultAccount", resetFKFields, New Integer() { CInt(DefaultAccountFieldIndex.StrAccountId) } )
			_account = Nothing
		End Sub

		''' <summary> setups the sync logic for member _account </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Reassigning the same instance is a no-op, so no desync and resync round trip
			' happens.
			If _account Is relatedEntity Then
				return
			End If
			' Any previous account is unlinked first, with its FK field reset and that account
			' signalled, before the new one is wired.
			DesetupSyncAccount(True, True)

			_account = CType(relatedEntity, AccountEntity)
			Me.PerformSetupSyncRelatedEntity( _account, New PropertyChangedEventHandler( AddressOf OnAccountPropertyChanged ), "Account", DefaultAccountEntity.Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() { } )
		End Sub

		''' <summary> Handles property changed events of the related entity of type 'AccountEntity'</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event arguments</param>
		Private Sub OnAccountPropertyChanged( ByVal sender As Object, ByVal e As PropertyChangedEventArgs )
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Fetches the entity from the persistent storage. Called from several constructors.</summary>
		''' <param name="strDictionaryValue">PK value for DefaultAccount which data should be fetched into this DefaultAccount object</param>
		''' <param name="contextToUse">Context to use duing fetch.</param>
		''' <param name="excludedIncludedFields">List of fields to exclude or to include, definition of which are determined by ExcludedIncludedFieldsListType</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strDictionaryValue As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				' OnFetchComplete runs in the Finally block, so it fires even when the DAO throws.
				Me.OnFetch()
				Dim toReturn as Boolean
				Dim dao As IDao = Me.CreateDAOInstance()
				' Index 3 is StrDictionaryValue, the primary key. It is written as the current
				' value without the usual change tracking, so the DAO can use it to locate the
				' row.
				CType(Me.Fields(3), IEntityFieldCore).ForcedCurrentValueWrite(strDictionaryValue)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Only the Fetched state counts as success; a key with no matching row returns
				' False.
				toReturn = (Me.Fields.State=SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
				Return toReturn
			Finally
				Me.OnFetchComplete()
			End Try
		End Function


		''' <summary> Creates a new instance of the DAO class for this entity, or returns the DAO instance currently in use by the transaction this entity is currently saving in. </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateDefaultAccountDAO()
		End Function

		''' <summary> Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New DefaultAccountEntityFactory()
		End Function

		''' <summary> Gets the relations object of DefaultAccount entity which represent the relations of this type of entity, with the other entities.</summary>
		''' <value>DefaultAccountRelations object</value>
		<Browsable(False)> _
		Public Shared ReadOnly Property Relations As DefaultAccountRelations
			Get
				' Each call builds a new relations object; nothing is cached.
				Return New DefaultAccountRelations()
			End Get
		End Property

		''' <summary> Gets the custom properties for this entity type</summary>
		''' <value>Dictionary with key/value pairs containing the custom properties</value>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of string, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Gets the Account relation's PrefetchPathElement</summary>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' Index 0 is safe because GetRelationsForField("Account") always adds exactly one
				' relation.
				return New PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CType(EntityType.DefaultAccountEntity, Integer), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", RelationType.ManyToOne)
			End Get
		End Property


		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "DefaultAccountEntity"
			End Get
		End Property
		<System.Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return DefaultAccountEntityBase.CustomProperties
			End Get
		End Property
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of string, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return DefaultAccountEntityBase.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: CntId </remarks>
		Public Overridable ReadOnly Property CntId As Integer
			Get
				' CntId has no setter, so it can only be changed through the field store, for
				' example by a fetch.
				Return CType(GetValue(0, True), Integer)
			End Get
		End Property

		''' <summary>The IntFiscalYear property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: IntFiscalYear </remarks>
		Public Overridable Property IntFiscalYear As Integer
			Get
				Return CType(GetValue(1, True), Integer)
			End Get
			Set
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary>The StrMenu property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: StrMenu </remarks>
		Public Overridable Property StrMenu As String
			Get
				Return CType(GetValue(2, True), String)
			End Get
			Set
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary>The StrDictionaryValue property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: StrDictionaryValue </remarks>
		Public Overridable Property StrDictionaryValue As String
			Get
				Return CType(GetValue(3, True), String)
			End Get
			Set
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary>The StrDescriptionEn property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: StrDescriptionEn </remarks>
		Public Overridable Property StrDescriptionEn As String
			Get
				Return CType(GetValue(4, True), String)
			End Get
			Set
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary>The StrDescriptionAr property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: StrDescriptionAr </remarks>
		Public Overridable Property StrDescriptionAr As String
			Get
				Return CType(GetValue(5, True), String)
			End Get
			Set
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary>The StrAccountId property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: StrAccountId </remarks>
		Public Overridable Property StrAccountId As String
			Get
				Return CType(GetValue(6, True), String)
			End Get
			Set
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary>The BlnSystemAccount property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: BlnSystemAccount </remarks>
		Public Overridable Property BlnSystemAccount As Boolean
			Get
				Return CType(GetValue(7, True), Boolean)
			End Get
			Set
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary>The BlnHeaderAccount property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: BlnHeaderAccount </remarks>
		Public Overridable Property BlnHeaderAccount As Boolean
			Get
				Return CType(GetValue(8, True), Boolean)
			End Get
			Set
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: SintRecVer </remarks>
		Public Overridable Property SintRecVer As Short
			Get
				Return CType(GetValue(9, True), Short)
			End Get
			Set
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: DtmDateEntered </remarks>
		Public Overridable Property DtmDateEntered As Date
			Get
				Return CType(GetValue(10, True), Date)
			End Get
			Set
				SetValue(10, value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: StrUserName </remarks>
		Public Overridable Property StrUserName As String
			Get
				Return CType(GetValue(11, True), String)
			End Get
			Set
				SetValue(11, value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: StrTerminalName </remarks>
		Public Overridable Property StrTerminalName As String
			Get
				Return CType(GetValue(12, True), String)
			End Get
			Set
				SetValue(12, value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity DefaultAccount<br/><br/></summary>
		''' <remarks>Mapped on audittrail column/variable: StrVer </remarks>
		Public Overridable Property StrVer As String
			Get
				Return CType(GetValue(13, True), String)
			End Get
			Set
				SetValue(13, value, True)
			End Set
		End Property



		''' <summary> Gets / sets related entity of type 'AccountEntity' which has a m:1 relation with this entity. This property is lazy loading aware. </summary>
		<Browsable(False)> _
		Public Overridable Property Account As AccountEntity
			Get
				Return GetSingleAccount(False)
			End Get
			Set(ByVal value As AccountEntity)
				' During deserialization the link is wired locally. Outside it, the account is
				' asked to set or unset the relation, and it calls SetRelatedEntity or
				' UnsetRelatedEntity on this entity with "Account".
				If Me.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					If value Is Nothing Then
						If _account IsNot Nothing Then
							' "DefaultAccount" names this relation on the AccountEntity side.
							_account.UnsetRelatedEntity(Me, "DefaultAccount")
						End If
					Else
						If _account IsNot value Then
							value.SetRelatedEntity(Me, "DefaultAccount")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary> Determines whether the related account is always refetched from the database</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccount As Boolean
			Get
				Return _alwaysFetchAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccount = value
			End Set
		End Property

		''' <summary> Determines whether the related account already was fetched</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccount As Boolean
			Get
				Return _alreadyFetchedAccount
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False drops the cached account, so the next read
				' goes back to the database.
				If _alreadyFetchedAccount AndAlso Not value Then
					_account = Nothing
				End If
				_alreadyFetchedAccount = value
			End Set
		End Property

		''' <summary> Determines whether GetSingleAccount() will return an new related entity if there wasn't one fetched yet (or if the current one was cleared due to sync actions).</summary>
		<Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound As Boolean
			Get
				Return _accountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_accountReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Gets the type of the hierarchy this entity is in. </summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns false as this entity is not a subtype in its inheritance hierarchy.</summary>
		<System.Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Gets the EntityType of this instance, which resides in the inheritance hierarchy as instance specified by LLBLGenProIsInHierarchyOfType ('this' instance maybe equal to the instance returned by this property). The EntityType returned is used to construct e.g. error messages.</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				Return CType(EntityType.DefaultAccountEntity, Integer)
			End Get
		End Property

		Public NotInheritable Class MemberNames
			''' <summary>
			''' Matches the "Account" name used by the Select Case branches and by GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Account As String="Account"
			Private Sub New()
			End Sub
		End Class

	End Class

End Namespace
