Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'GeneralLedger'.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class GeneralLedgerEntityBase
		Inherits CommonEntityBase


		Private WithEvents _account As AccountEntity
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Constants"
		Public NotInheritable Class MemberNames
			''' <summary>
			''' This must match the "Account" strings used in the Select Case blocks and the
			''' prefetch path.
			''' </summary>
			Public Shared ReadOnly Account As String = "Account"

			Private Sub New()
			End Sub
		End Class
#End Region

		
		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' Runs once per application domain, before any instance of this class or a derived
			' class is created. The dictionaries are shared by all instances.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="cntId"></param>
		Public Sub New(cntId As Integer)
			InitClassFetch(cntId, Nothing, Nothing)
		End Sub


		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="cntId"></param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		Public Sub New(cntId As Integer, prefetchPathToUse As IPrefetchPath)
			InitClassFetch(cntId, Nothing, prefetchPathToUse)
		End Sub
	
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="cntId"></param>
		''' <param name="validator">The custom validator object for this GeneralLedgerEntity</param>
		Public Sub New(cntId As Integer, validator As IValidator)
			InitClassFetch(cntId, validator, Nothing)
		End Sub

#If Not CF Then
		''' <summary>
		''' Protected constructor for deserialization.
		''' </summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END			
			_account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			' The restored account's AfterSave is hooked back to this entity, because the handler
			' is attached with AddHandler rather than by the WithEvents field itself.
			If Not _account Is Nothing Then
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			' Runs after the related entity and its flags are restored, with the project's field
			' and persistence info singletons.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor_MISC
			' __LLBLGENPRO_USER_CODE_REGION_END			
		End Sub
#End If


		''' <summary>Performs the desync setup when a member entity has to be replaced with a new instance. Used when an entity is refetched/sync'ed.</summary>
		''' <param name="fieldIndex">Index of field.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' When the StrAccountId foreign key changes, the cached account belongs to the old
			' key. It is detached and marked as not fetched, so the next read loads the account
			' for the new key. The foreign key fields are not reset, so the new value stays as
			' set.
			Select Case CType(fieldIndex, GeneralLedgerFieldIndex)
				Case GeneralLedgerFieldIndex.StrAccountId
					DesetupSyncAccount(True, False)
					_alreadyFetchedAccount = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <remarks>Only useful in inheritance hierarchies</remarks>
		''' <returns>InheritanceInfoProvider singleton instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


		''' <summary>Code which is executed after the entity was deserialized using an XmlSerializer. Used to reset reference pointers.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, the account counts as fetched only if the XML carried it.
			' Otherwise it is lazy loaded on first access.
			_alreadyFetchedAccount = (_account IsNot Nothing)

			' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixups
			' __LLBLGENPRO_USER_CODE_REGION_END			
		End Sub

		''' <summary>Returns a new collection of relations for a field of the type of this collection.</summary>
		''' <param name="fieldName">Name of the field for which the related entities are returned.</param>
		''' <returns>RelationCollection containing all relations to traverse to get the related entities for the field specified.</returns>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function
		
		''' <summary>Returns a new collection of relations for a field of the type of this collection.</summary>
		''' <param name="fieldName">Name of the field for which the related entities are returned.</param>
		''' <returns>RelationCollection containing all relations to traverse to get the related entities for the field specified.</returns>
		Public Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()

			' Only "Account" is known here. Any other name, including Nothing, returns an empty
			' collection rather than failing.
			Select Case fieldName
				Case "Account"
					toReturn.Add(Relations.AccountEntityUsingStrAccountId)
			End Select
			Return toReturn
		End Function

		
#If Not CF Then
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectData_Start
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim entityToSerialize As IEntity
			Dim collectionToSerialize As IEntityCollection
			entityToSerialize = Nothing
			collectionToSerialize = Nothing
			entityToSerialize = Nothing
			' An entity marked for deletion is serialized without its account. Its copy comes back
			' with _account as Nothing, while the three flags are still written.
			If Not MarkedForDeletion Then
				entityToSerialize = _account
			End If
			' These key names must match the ones read in the deserialization constructor.
			info.AddValue("_account", entityToSerialize)
			info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)


			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectData_End
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.GetObjectData(info, context)
		End Sub
#End If
		
		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
			Select Case propertyName
				Case "Account"
					' Prefetch results count as fetched, so reading Account afterwards does not
					' query again.
					_alreadyFetchedAccount = True
					Me.Account = CType(entity, AccountEntity)

			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity">Entity to set as the related entity of this entity.</param>
		''' <param name="fieldName">Name of the field mapped onto the related entity's property.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)

			Select Case fieldName
				Case "Account"
					SetupSyncAccount(relatedEntity)
			End Select
		End Sub

		''' <summary>Unsets the related entity property which matches with the fieldName specified. If the property is a collection it will remove the entity specified from that collection.</summary>
		''' <param name="relatedEntity">Entity to unset as the related entity of this entity.</param>
		''' <param name="fieldName">Name of the field mapped onto the related entity's property.</param>
		''' <param name="signalRelatedEntityManyToOne">bool which is true when the call originates from a containing related entity, which already removed this entity, so this entity doesn't have to remove it from that entity anymore.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
					' Called from the account side, so the account is not signalled back. The
					' StrAccountId field is reset because this row no longer points at that
					' account.
					DesetupSyncAccount(False, True)
			End Select
		End Sub

		''' <summary>Gets the relations this entity has with depending related entities, which means: if this entity is the 1:n or the 1:1 side of the relation
		''' the other entity is related to (partially) depends on this entity. Examples: OrdersEntity depends on CustomersEntity, CustomerEntity doesn't depend on OrdersEntity.
		''' The same goes for OrderDetailsEntity which depends on OrdersEntity, but OrderEntity does depend on OrderDetailEntity. This method is used by singular entity removes
		''' to check if the entity can be removed, as no other actions are required to keep the entity valid for the database. When deleting an entity of a type which returns
		''' true for this method, DeleteDependingRelatedEntities() is called to delete the depending related entities to keep the graph consistent.</summary>
		''' <returns>List of depending related entities. </returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)

			' Always empty: no related entity is listed as depending on a general ledger row.
			Dim toReturn As New List(Of IEntity)()

			Return toReturn
		End Function
		
		''' <summary>Gets the relations this entity has with dependent related entities, which means: if this entity is the n:1 or the 1:1 side of the relation
		''' the other entity is related to (partially) depends on this entity. Examples: OrdersEntity depends on CustomersEntity, CustomerEntity doesn't depend on OrdersEntity.
		''' The same goes for OrderDetailsEntity which depends on OrdersEntity, but OrderEntity does depend on OrderDetailEntity. This method is used by singular entity removes
		''' to check if the entity can be removed, as no other actions are required to keep the entity valid for the database. </summary>
		''' <returns>List of depending related entities. </returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)

			Dim toReturn As New List(Of IEntity)()
			' The account is listed only when it is loaded. An account that has not been fetched
			' is not included and is not loaded by this call.
			If Not _account Is Nothing Then
				toReturn.Add(_account)
			End If

			Return toReturn
		End Function
		
		''' <summary>Gets all the related entity collections directly related to this entity, which have to be persisted before this entity can be persisted, as this entity contains a not null referencing field pointing to a parent entity.</summary>
		''' <returns></returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' Always empty, because this entity holds no collection members.
			Dim toReturn As New List(Of IEntityCollection)()


			Return toReturn
		End Function


		''' <summary>Fetches the entity of type GeneralLedger using a primary key value.</summary>
		''' <remarks>After the method returns, don't expect the value of the other (non-PK) fields to be fetched as well. The only field which is guaranteed to be read is the PK field.</remarks>
		''' <param name="cntId">PK value for GeneralLedger which data should be fetched into this GeneralLedger object</param>
		''' <returns>True if the fetch succeeded, false otherwise. When this method returns false, this object is initialized with default values.</returns>
		Public Function FetchUsingPK(cntId As Integer) As Boolean 
			' All FetchUsingPK overloads end in the private Fetch. Arguments that are not given
			' are passed as Nothing.
			Return FetchUsingPK(cntId, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Fetches the entity of type GeneralLedger using a primary key value.</summary>
		''' <remarks>After the method returns, don't expect the value of the other (non-PK) fields to be fetched as well. The only field which is guaranteed to be read is the PK field.</remarks>
		''' <param name="cntId">PK value for GeneralLedger which data should be fetched into this GeneralLedger object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, overruling any set prefetch path in the object itself.</param>
		''' <returns>True if the fetch succeeded, false otherwise. When this method returns false, this object is initialized with default values.</returns>
		Public Function FetchUsingPK(cntId As Integer, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(cntId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity of type GeneralLedger using a primary key value.</summary>
		''' <remarks>After the method returns, don't expect the value of the other (non-PK) fields to be fetched as well. The only field which is guaranteed to be read is the PK field.</remarks>
		''' <param name="cntId">PK value for GeneralLedger which data should be fetched into this GeneralLedger object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, overruling any set prefetch path in the object itself.</param>
		''' <param name="contextToUse">The context to use for the fetch, which can be used for inheritance and for added the fetched entity into a context. If the context already holds an instance of the entity to fetch, the fetch will be rerouted to the refetch method, to avoid unwanted fetch loops.</param>
		''' <returns>True if the fetch succeeded, false otherwise. When this method returns false, this object is initialized with default values.</returns>
		Public Function FetchUsingPK(cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			Return Fetch(cntId, prefetchPathToUse, contextToUse, Nothing)
		End Function


		''' <summary>Fetches the entity of type GeneralLedger using a primary key value.</summary>
		''' <remarks>After the method returns, don't expect the value of the other (non-PK) fields to be fetched as well. The only field which is guaranteed to be read is the PK field.</remarks>
		''' <param name="cntId">PK value for GeneralLedger which data should be fetched into this GeneralLedger object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, overruling any set prefetch path in the object itself.</param>
		''' <param name="contextToUse">The context to use for the fetch, which can be used for inheritance and for added the fetched entity into a context. If the context already holds an instance of the entity to fetch, the fetch will be rerouted to the refetch method, to avoid unwanted fetch loops.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to use for this fetch, overruling any set object in the object itself.</param>
		''' <returns>True if the fetch succeeded, false otherwise. When this method returns false, this object is initialized with default values.</returns>
		Public Function FetchUsingPK(cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(cntId, prefetchPathToUse, contextToUse, excludedIncludedFields) 
		End Function


		''' <summary>Refetches the Entity using the primary key value of this Entity object.
		''' Any changes in the entity are discarded.</summary>
		Public Overrides Function Refetch() As Boolean
			' Uses the CntId currently held in memory. If that value was changed, a different row
			' is loaded.
			Return Fetch(Me.CntId, Nothing, Nothing, Nothing)
		End Function


		''' <summary>
		''' Convenience shortcut to be able to avoid the string based way of accessing field data.
		''' </summary>
		''' <param name="fieldIndex">The field they want to know the current value of.</param>
		''' <returns>A boolean indicating whether the field is null or not.</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As GeneralLedgerFieldIndex) As Boolean
			' Reads the null flag of the stored field object.
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Convenience shortcut to be able to avoid the string based way of accessing field data.
		''' </summary>
		''' <param name="fieldIndex">The field they want to know the current value of.</param>
		''' <returns>A boolean indicating whether the field is null or not.</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As GeneralLedgerFieldIndex) As Boolean
			' Checks the current value through the base class. This can differ from the stored
			' field flag after a change that has not been saved.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary> Gets a list with all the EntityRelation objects this entity has. </summary>
		''' <returns>Filled list of EntityRelation objects.</returns>
		''' <remarks>Used by LLBLGenPro runtime library routines.</remarks>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New GeneralLedgerRelations().GetAllRelations()
		End Function
		
		
		Public Overridable Function GetSingleAccount() As AccountEntity
			Return GetSingleAccount(False)
		End Function

		''' <summary> Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data, and will refetch the data from the persistent storage</param>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount(forceFetch As Boolean) As AccountEntity
			' The account is loaded only when it has not been loaded yet, when the caller forces
			' it, or when AlwaysFetchAccount is set. It is never loaded while this entity is being
			' serialized, being deserialized or used in design mode; in those cases the cached
			' _account is returned unchanged, even if it is Nothing.
			If ((Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
				' The runtime can decide not to lazy load here. keepFetching then stays False and
				' no query is run, so the branches below treat it the same as a miss.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				Dim newEntity As AccountEntity = New AccountEntity()
				' The probe entity joins the current transaction so that its fetch runs inside
				' that transaction. It is removed again further down if nothing was read into it.
				If (MyBase.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim keepFetching As Boolean = False
				If (performLazyLoading) Then

					' StrAccountId is the foreign key. The probe is filled only when a row with
					' that key exists.
					keepFetching = newEntity.FetchUsingPK(Me.StrAccountId)
				End If
				If (keepFetching) Then
					' With an active context, the context hands back the instance it already
					' tracks for this account, so one account row maps to one object within that
					' context.
					If (Me.ActiveContext IsNot Nothing) Then
						newEntity = DirectCast(Me.ActiveContext.[Get](newEntity), AccountEntity)
					End If
					Me.Account = newEntity
				ElseIf (_accountReturnsNewIfNotFound) Then
					' If lazy loading was skipped, an account that is already attached is kept.
					' The empty entity is used only when nothing is attached.
					If (performLazyLoading OrElse (Not performLazyLoading AndAlso _account Is Nothing)) Then
						Me.Account = newEntity
					End If
				Else
					Me.Account = Nothing
				End If
				' Only a real hit counts as fetched. After a miss or a skipped load, the next read
				' of Account tries again.
				_alreadyFetchedAccount = keepFetching
				
				
				' The empty probe leaves the transaction so that a later commit does not carry an
				' entity that holds no data.
				If (MyBase.ParticipatesInTransaction AndAlso Not keepFetching) Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _account
		End Function
		
		''' <summary>Initializes all internal references inside the entity, for example pointers to email objects linked to 1:1 relations (by their PK),
		''' so when saving the entity these are Not saved again.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If _account IsNot Nothing Then
				' The account joins this entity's context so that the context keeps a single
				' instance for that account.
				_account.ActiveContext = Me.ActiveContext
			End If
		End Sub


		''' <summary>Persists a new Entity of this type to the persistent storage using the PK value as the value identifier in the persistent storage.</summary>
		''' <returns>true if succeeded</returns>
		''' <remarks>Use the ValidateCurrentData method on the Validator property to check if the data in this entity will succeed in a save action before
		''' calling Save(). Use Delete() to Remove this entity from the persistent storage.</remarks>
		''' <exception cref="ORMQueryExecutionException">When the insert query fails.</exception>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As GeneralLedgerDAO = CType(CreateDAOInstance(), GeneralLedgerDAO)
			' Runs inside the entity's current transaction, if there is one; otherwise the insert
			' runs on its own.
			Return dao.AddNew(Fields, Transaction)
		End Function


		''' <summary>Updates an existing Entity of this type to the persistent storage using the current field values.</summary>
		''' <returns>true if succeeded</returns>
		''' <remarks>Should not be used to refetch an entity using a pk embedded in this entity</remarks>
		''' <exception cref="ORMQueryExecutionException">When the update query fails or when a concurrency error was detected</exception>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As GeneralLedgerDAO = CType(CreateDAOInstance(), GeneralLedgerDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function


		''' <summary>Updates this existing Entity in the persistent storage, restricted by the predicate specified.</summary>
		''' <param name="updateRestriction">Predicate expression used in the where clause for the update</param>
		''' <returns>true if succeeded</returns>
		''' <remarks>Should not be used to update the pk field values in the entity.</remarks>
		''' <exception cref="ORMQueryExecutionException">When the update query fails or when a concurrency error was detected</exception>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As GeneralLedgerDAO = CType(CreateDAOInstance(), GeneralLedgerDAO)
			' The restriction is added to the WHERE clause alongside the primary key.
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function


		''' <summary>CTor which will initialize the entity for an empty state therefor no data is fetched from the database.</summary>
		''' <param name="validatorToUse">the custom validator object for this GeneralLedgerEntity.</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			' An entity built empty is always new, so saving it inserts a row.
			IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

		
		''' <summary>Creates the fields object for this entity</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.GeneralLedgerEntity)
		End Function
			
		''' <summary>Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			' Transactions are created from the project's own Transaction class, with the
			' requested isolation level and name.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the type default value provider.</summary>
		''' <remarks>Only useful in type inheritance hierarchies.</remarks>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored in member variables of this entity.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' The "Account" key is present even when no account is loaded; its value is Nothing
			' then.
			toReturn.Add("Account", _account)

			Return toReturn
		End Function

		''' <summary>Fetches the entity from the persistent storage using the PK specified as argument</summary>
		''' <param name="cntId">the value of the PK field of the Entity to fetch from the persistent storage.</param>
		''' <param name="validator">the custom validator object for this GeneralLedgerEntity.</param>
		''' <param name="prefetchPathToUse">the List of path elements which have to be prefetched</param>
		Protected Overridable Sub InitClassFetch(cntId As Integer, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			InitClassMembers()
			' Here the fields are created after the members are reset, but before the fetch writes
			' the key into them.
			Me.Fields = CreateFields()

			Dim wasSuccesful As Boolean = Fetch(cntId, prefetchPathToUse, Nothing, Nothing)
			' When no row is found, the entity stays new, so a later save inserts instead of
			' updating.
			IsNew = Not wasSuccesful
			
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitialized()
		End Sub
		

		
		Private Sub InitClassMembers()
			_account = Nothing
			' These defaults apply to every instance, whether it is created empty or by fetch. A
			' lookup miss yields an empty account rather than Nothing, and nothing is marked as
			' loaded yet.
			_accountReturnsNewIfNotFound = True
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False
			
			' Dependency injection and the completion hook run after the members are reset, so
			' injected values are not overwritten by the defaults above.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		
		''' <summary>Private method which initializes the hashtables for the custom properties and field custom properties. Only useful for self-servicing, and only in the Entity class.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Every field gets its own empty dictionary keyed by field name. Lookups use these
			' exact names, so a renamed field needs its key renamed here too.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecDebitRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCreditRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecDebit", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCredit", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrReference", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnUnposted", fieldHashtable)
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
		
		''' <summary> Removes the sync logic for member _account</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "GeneralLedger", resetFKFields, New Integer() {CInt(GeneralLedgerFieldIndex.StrAccountId)})
			' The reference is cleared only after the desetup call, which still needs the old
			' instance to unhook its handler.
			_account = Nothing
		End Sub

		''' <summary>setups the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type AccountEntity</param>
		Private Sub SetupSyncAccount(relatedEntity As IEntity)
			' Re-attaching the same instance returns early. This avoids detaching it and resetting
			' the foreign key only to wire it up again.
			If _account Is relatedEntity Then
				Return
			End If
			' The old account is detached, signalled and its foreign key fields reset before the
			' new one is stored and hooked up.
			DesetupSyncAccount(True, True)
			_account = CType(relatedEntity, AccountEntity)
			Me.PerformSetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {})
		End Sub

		''' <summary>Handles property changed events of related entities and datasources. Redirects these to the relationhandlers, if available</summary>
		''' <param name="sender">Sender of the event</param>
		''' <param name="e">Event arguments</param>
		Private Sub OnAccountPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Fetches the entity of type GeneralLedger using its primary key value.</summary>
		''' <param name="cntId">PK value for GeneralLedger which data should be fetched into this GeneralLedger object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, overruling any set prefetch path in the object itself.</param>
		''' <param name="contextToUse">The context to use for the fetch, which can be used for inheritance and for added the fetched entity into a context. If the context already holds an instance of the entity to fetch, the fetch will be rerouted to the refetch method, to avoid unwanted fetch loops.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to use for this fetch, overruling any set object in the object itself.</param>
		''' <returns>True if the fetch succeeded, false otherwise. When this method returns false, this object is initialized with default values.</returns>
		Private Function Fetch(cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean 
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()

				' The key is written into field 0 before the fetch, and the DAO reads the row for
				' the key held in the entity's own fields. Field 0 must therefore stay the CntId
				' primary key.
				Me.Fields(0).ForcedCurrentValueWrite(cntId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row does not throw. It leaves the state other than Fetched, and the
				' result is False.
				Return (Me.Fields.State = EntityState.Fetched) 
				
			Finally
				' OnFetchComplete runs even when the DAO throws, so every OnFetch call is paired
				' with it.
				OnFetchComplete()
			End Try
		End Function

	
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateGeneralLedgerDAO()
		End Function

		''' <summary>Creates the factory to produce new EntityFactory objects for other Entities related to this Entity.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New GeneralLedgerEntityFactory()
		End Function


#If Not CF Then
		''' <summary>Gets the relations this entity has with depending related entities, relative to this entity.</summary>
		Public Shared ReadOnly Property Relations As GeneralLedgerRelations
			Get
				' A new relations object is built on every access.
				Return New GeneralLedgerRelations()
			End Get
		End Property
#End If


		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property


		#Region "Collection of custom properties per field"
		''' <summary> The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		#End Region		
		
		#Region "Custom Entity code"

		#End Region


		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'Account'.</summary>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' Relies on GetRelationsForField("Account") returning at least one relation,
				' because element 0 is read directly.
				Return New PrefetchPathElement((New AccountCollection()), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.GeneralLedgerEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		<Browsable(False)>
		<XmlIgnore()>
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "GeneralLedgerEntity"
			End Get
		End Property

		''' <summary> The custom properties for this entity type.</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property


		''' <summary> The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity GeneralLedger</summary>
			Public Overridable Property CntId() As Integer
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.CntId, True), Integer)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.CntId, value, True)
				End Set
			End Property

		''' <summary>The StrGeneralLedgerId property of the Entity GeneralLedger</summary>
			Public Overridable Property StrGeneralLedgerId() As String
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.StrGeneralLedgerId, True), String)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.StrGeneralLedgerId, value, True)
				End Set
			End Property

		''' <summary>The DtmDate property of the Entity GeneralLedger</summary>
			Public Overridable Property DtmDate() As DateTime
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.DtmDate, True), DateTime)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.DtmDate, value, True)
				End Set
			End Property

		''' <summary>The DtmPostDate property of the Entity GeneralLedger</summary>
			Public Overridable Property DtmPostDate() As DateTime
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.DtmPostDate, True), DateTime)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.DtmPostDate, value, True)
				End Set
			End Property

		''' <summary>The StrTransactionId property of the Entity GeneralLedger</summary>
			Public Overridable Property StrTransactionId() As String
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.StrTransactionId, True), String)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.StrTransactionId, value, True)
				End Set
			End Property

		''' <summary>The StrTransactionType property of the Entity GeneralLedger</summary>
			Public Overridable Property StrTransactionType() As String
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.StrTransactionType, True), String)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.StrTransactionType, value, True)
				End Set
			End Property

		''' <summary>The StrCurrencyId property of the Entity GeneralLedger</summary>
			Public Overridable Property StrCurrencyId() As String
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.StrCurrencyId, True), String)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.StrCurrencyId, value, True)
				End Set
			End Property

		''' <summary>The DecExchangeRate property of the Entity GeneralLedger</summary>
			Public Overridable Property DecExchangeRate() As Double
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.DecExchangeRate, True), Double)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.DecExchangeRate, value, True)
				End Set
			End Property

		''' <summary>The StrAccountId property of the Entity GeneralLedger</summary>
			Public Overridable Property StrAccountId() As String
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.StrAccountId, True), String)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.StrAccountId, value, True)
				End Set
			End Property

		''' <summary>The DecDebitRate property of the Entity GeneralLedger</summary>
			Public Overridable Property DecDebitRate() As Double
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.DecDebitRate, True), Double)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.DecDebitRate, value, True)
				End Set
			End Property

		''' <summary>The DecCreditRate property of the Entity GeneralLedger</summary>
			Public Overridable Property DecCreditRate() As Double
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.DecCreditRate, True), Double)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.DecCreditRate, value, True)
				End Set
			End Property

		''' <summary>The DecDebit property of the Entity GeneralLedger</summary>
			Public Overridable Property DecDebit() As Double
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.DecDebit, True), Double)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.DecDebit, value, True)
				End Set
			End Property

		''' <summary>The DecCredit property of the Entity GeneralLedger</summary>
			Public Overridable Property DecCredit() As Double
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.DecCredit, True), Double)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.DecCredit, value, True)
				End Set
			End Property

		''' <summary>The StrReference property of the Entity GeneralLedger</summary>
			Public Overridable Property StrReference() As String
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.StrReference, True), String)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.StrReference, value, True)
				End Set
			End Property

		''' <summary>The StrDescriptionEn property of the Entity GeneralLedger</summary>
			Public Overridable Property StrDescriptionEn() As String
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.StrDescriptionEn, True), String)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.StrDescriptionEn, value, True)
				End Set
			End Property

		''' <summary>The StrDescriptionAr property of the Entity GeneralLedger</summary>
			Public Overridable Property StrDescriptionAr() As String
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.StrDescriptionAr, True), String)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.StrDescriptionAr, value, True)
				End Set
			End Property

		''' <summary>The BlnUnposted property of the Entity GeneralLedger</summary>
			Public Overridable Property BlnUnposted() As Boolean
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.BlnUnposted, True), Boolean)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.BlnUnposted, value, True)
				End Set
			End Property

		''' <summary>The SintRecVer property of the Entity GeneralLedger</summary>
			Public Overridable Property SintRecVer() As Short
				Get
					' A Short holds only -32768 to 32767, so larger values cannot be stored here.
					Return CType(GetValue(GeneralLedgerFieldIndex.SintRecVer, True), Short)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.SintRecVer, value, True)
				End Set
			End Property

		''' <summary>The DtmDateEntered property of the Entity GeneralLedger</summary>
			Public Overridable Property DtmDateEntered() As DateTime
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.DtmDateEntered, True), DateTime)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.DtmDateEntered, value, True)
				End Set
			End Property

		''' <summary>The StrUserName property of the Entity GeneralLedger</summary>
			Public Overridable Property StrUserName() As String
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.StrUserName, True), String)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.StrUserName, value, True)
				End Set
			End Property

		''' <summary>The StrTerminalName property of the Entity GeneralLedger</summary>
			Public Overridable Property StrTerminalName() As String
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.StrTerminalName, True), String)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.StrTerminalName, value, True)
				End Set
			End Property

		''' <summary>The StrVer property of the Entity GeneralLedger</summary>
			Public Overridable Property StrVer() As String
				Get
					Return CType(GetValue(GeneralLedgerFieldIndex.StrVer, True), String)
				End Get
				Set
					SetValue(GeneralLedgerFieldIndex.StrVer, value, True)
				End Set
			End Property


		#Region "Related Entity properties"


		<Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				' Reading this property can run a database query through GetSingleAccount, which
				' also reassigns the reference.
				Return GetSingleAccount(False)
			End Get
			Set
				' While deserializing, the reference is wired directly and the account is not
				' called back. Otherwise the change goes through the account's own
				' SetRelatedEntity or UnsetRelatedEntity with the name "GeneralLedger".
				If Me.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					' Assigning Nothing when no account is attached does nothing. Assigning the
					' instance that is already attached also does nothing.
					If value Is Nothing Then
						If Not _account Is Nothing Then
							_account.UnsetRelatedEntity(Me, "GeneralLedger")
						End If
					Else
						If _account IsNot value Then
							value.SetRelatedEntity(Me, "GeneralLedger")
						End If
					End If
				End If				
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return _alwaysFetchAccount
			End Get
			Set(value As Boolean)
				_alwaysFetchAccount = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return _alreadyFetchedAccount
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False drops the cached account, so the next read
				' loads it again. Setting the flag to True loads nothing.
				If _alreadyFetchedAccount AndAlso Not value Then
					_account = Nothing
				End If
				_alreadyFetchedAccount = value
			End Set		
		End Property

		<Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return _accountReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_accountReturnsNewIfNotFound = value
			End Set
		End Property


		#End Region
			
		#Region "Included code"

		#End Region
		
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType 
			Get
				' Not part of any inheritance hierarchy, so the inheritance provider adds no
				' subtype handling for this entity.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False), XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return (CInt(EntityType.GeneralLedgerEntity))
			End Get
		End Property


	End Class
End Namespace
