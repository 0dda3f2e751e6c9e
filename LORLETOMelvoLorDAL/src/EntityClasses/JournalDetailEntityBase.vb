Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses

	''' <summary>
	''' Base class for the JournalDetailEntity type which contains all logic and mappings. All data is contained within the fields collection.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class JournalDetailEntityBase
		Inherits CommonEntityBase


		Private WithEvents _account As AccountEntity
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		Private WithEvents _journal As JournalEntity
		Private _alwaysFetchJournal, _alreadyFetchedJournal, _journalReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity object is created.</summary>
		Shared Sub New()
			' Runs once, before any instance or shared member is used, so the shared dictionaries
			' are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			Call MyBase.New()
			' No validator is attached to an entity created this way.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strJournalId As String, ByVal intLineNo As Integer)
			Call MyBase.New()
			Me.InitClassFetch(strJournalId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strJournalId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath)
			Call MyBase.New()
			Me.InitClassFetch(strJournalId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="validator">The custom validator object for this JournalDetailEntity</param>
		Public Sub New(ByVal strJournalId As String, ByVal intLineNo As Integer, ByVal validator As IValidator)
			Call MyBase.New()
			Me.InitClassFetch(strJournalId, intLineNo, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Call MyBase.New(info, context)
			' The related account is hooked again to OnEntityAfterSave after it is restored from
			' the stream.
			Me._account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			If Not Me._account Is Nothing Then
				AddHandler Me._account.AfterSave, AddressOf OnEntityAfterSave
			End If
			' These flags are read back exactly as GetObjectData wrote them. Each key name must
			' match on both sides, or deserialization fails.
			Me._accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			Me._alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			Me._alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			Me._journal = CType(info.GetValue("_journal", GetType(JournalEntity)), JournalEntity)
			If Not Me._journal Is Nothing Then
				AddHandler Me._journal.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._journalReturnsNewIfNotFound = info.GetBoolean("_journalReturnsNewIfNotFound")
			Me._alwaysFetchJournal = info.GetBoolean("_alwaysFetchJournal")
			Me._alreadyFetchedJournal = info.GetBoolean("_alreadyFetchedJournal")

			' Field data and persistence info are fixed up only after the related entities and
			' flags are restored.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">Index of the FK field which has been changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed foreign key makes the cached parent stale. The parent is detached and its
			' fetched flag cleared, so the next access loads the parent for the new key.
			' resetFKFields is False because the field already holds the new value.
			Select Case fieldIndex
				Case CType(JournalDetailFieldIndex.StrJournalId, Integer)
					Me.DesetupSyncJournal(True, False)
					Me._alreadyFetchedJournal = False
				Case CType(JournalDetailFieldIndex.StrAccountId, Integer)
					Me.DesetupSyncAccount(True, False)
					Me._alreadyFetchedAccount = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Returns the InheritanceInfoProvider singleton instance</summary>
		''' <returns>the singleton instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Sets the already-fetched flags of the related entities after the entity has been read from XML.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' A parent present in the XML counts as fetched, so the first read after ReadXml does
			' not query the database. A parent absent from the XML stays unfetched and loads
			' lazily.
			Me._alreadyFetchedAccount = Not (Me._account Is Nothing)
			Me._alreadyFetchedJournal = Not (Me._journal Is Nothing)

		End Sub

		''' <summary>Returns the relations which are mapped on the field with the specified name.</summary>
		''' <param name="fieldName">Name of the field (property) to get the relations for</param>
		''' <returns>RelationCollection with the relations of the field.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return JournalDetailEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Returns the relations which are mapped on the field with the specified name.</summary>
		''' <param name="fieldName">Name of the field (property) to get the relations for</param>
		''' <returns>RelationCollection with the relations of the field.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			' An unknown field name returns an empty collection rather than failing. Callers that
			' index (0) need a known name.
			Select Case fieldName
				Case "Account"
					toReturn.Add(Relations.AccountEntityUsingStrAccountId)
				Case "Journal"
					toReturn.Add(Relations.JournalEntityUsingStrJournalId)
			End Select
			Return toReturn
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toSerialize As IEntity
			Dim toSerializeCollection As IEntityCollection = Nothing
			toSerialize = Nothing
			toSerialize = Nothing
			' An entity marked for deletion serializes Nothing for its parents. The three flags
			' are still written, so the stream keeps the same keys.
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._account
			End If
			info.AddValue("_account", toSerialize)
			info.AddValue("_accountReturnsNewIfNotFound", Me._accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", Me._alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", Me._alreadyFetchedAccount)
			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._journal
			End If
			info.AddValue("_journal", toSerialize)
			info.AddValue("_journalReturnsNewIfNotFound", Me._journalReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchJournal", Me._alwaysFetchJournal)
			info.AddValue("_alreadyFetchedJournal", Me._alreadyFetchedJournal)

			MyBase.GetObjectData(info, context)

		End Sub


		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)

			' Names other than "Account" and "Journal" are ignored silently.
			Select Case propertyName
				Case "Account"
					' The flag is set before the assignment, so the sync set up by the Account
					' setter records this parent as already fetched. A later read then does not
					' replace it with a database copy.
					Me._alreadyFetchedAccount = True
					Me.Account = CType(entity, AccountEntity)
				Case "Journal"
					' Setting the flag first keeps the next read of Journal from refetching over
					' the entity supplied here.
					Me._alreadyFetchedJournal = True
					Me.Journal = CType(entity, JournalEntity)
				Case Else
			End Select

		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of field mapped onto property.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)

			' An unknown field name leaves both references untouched.
			Select Case fieldName
				Case "Account"
					Me.SetupSyncAccount(relatedEntity)
				Case "Journal"
					Me.SetupSyncJournal(relatedEntity)
				Case Else
			End Select

		End Sub

		''' <summary>Unsets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity</param>
		''' <param name="fieldName">Name of field mapped onto property.</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true, it will call the related entity's UnsetRelatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)

			Select Case fieldName
				Case "Account"
					' This call comes from the related side, so that side is not signalled back,
					' which avoids a ping-pong. The foreign key field pointing to it is reset.
					Me.DesetupSyncAccount(False, True)
				Case "Journal"
					Me.DesetupSyncJournal(False, True)
				Case Else
			End Select

		End Sub

		''' <summary>Gets a list of all entities related to the current one (depending entities which can be persisted without this one) </summary>
		''' <returns>List with entities which depend on the current entity instance before the current one can be saved (not deleted).</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities related to the current one (depend on the current one and can only be persisted after this one is persisted)</summary>
		''' <returns>List with entities which depend on the current entity instance and which can be persisted once the current one is persisted.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Only the parents already held in memory are returned. Parents that were not loaded
			' are not fetched here, and the result may be empty.
			If Not Me._account Is Nothing Then
				toReturn.Add(Me._account)
			End If
			If Not Me._journal Is Nothing Then
				toReturn.Add(Me._journal)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a list of entities related as member (1:n side) to the current one, they are directly settable by this entity.</summary>
		''' <returns>List of related entities as entity collection reference.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function

		''' <summary>Fetches the entity using the primary key fields: StrJournalId, IntLineNo.</summary>
		Public Function FetchUsingPK(ByVal strJournalId As String, ByVal intLineNo As Integer) As Boolean
			Return Me.FetchUsingPK(strJournalId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity using the primary key fields: StrJournalId, IntLineNo.</summary>
		''' <param name="prefetchPathToUse">The path elements to eagerly fetch. If empty or Nothing, no path is followed.</param>
		Public Function FetchUsingPK(ByVal strJournalId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strJournalId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity using the primary key fields: StrJournalId, IntLineNo.</summary>
		''' <param name="prefetchPathToUse">The path elements to eagerly fetch. If empty or Nothing, no path is followed.</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was successful.</param>
		Public Function FetchUsingPK(ByVal strJournalId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Me.Fetch(strJournalId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the entity using the primary key fields: StrJournalId, IntLineNo.</summary>
		''' <param name="prefetchPathToUse">The path elements to eagerly fetch. If empty or Nothing, no path is followed.</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was successful.</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude from or include in the fetch.</param>
		Public Function FetchUsingPK(ByVal strJournalId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strJournalId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the database using its primary key values.</summary>
		Public Overrides Function Refetch() As Boolean
			' Uses the key values currently in the fields. If StrJournalId or IntLineNo was
			' changed and not saved, the refetch looks up the new key.
			Return Me.Fetch(Me.StrJournalId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Tests if the field with the specified index is null.</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As JournalDetailFieldIndex) As Boolean
			' Checks the field's own null flag, which is the value as fetched, not as edited
			' since.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Tests if the current field value is null or DBNull (if IsNullable is true)</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As JournalDetailFieldIndex) As Boolean
			' Checks the current value, so an edit that set the field to null shows here before it
			' is saved.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Returns the relation objects which are defined in this class or a derived class</summary>
		''' <returns>IEntityRelation objects.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New JournalDetailRelations()).GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'AccountEntity' using a relation of type 'm:1'.</summary>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount() As AccountEntity
			Return GetSingleAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'AccountEntity' using a relation of type 'm:1'.</summary>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			' The lazy load runs when the parent was never loaded, when forceFetch is set, or when
			' AlwaysFetchAccount is on. It is skipped while serializing, while deserializing and
			' in design mode, so those paths only see the reference already held.
			If (Not _alreadyFetchedAccount Or forceFetch Or Me._alwaysFetchAccount) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim implicitFetchAllowed As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				Dim tmpAccount As New AccountEntity()
				' The temporary entity joins this entity's transaction before fetching. The read
				' then sees uncommitted changes made in that transaction.
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(tmpAccount)
				End If
				Dim fetchResult As Boolean = False
				If implicitFetchAllowed Then
					' The lookup uses the current StrAccountId, so an account changed in memory
					' but not yet saved is still found by its new id.
					fetchResult = tmpAccount.FetchUsingPK(Me.StrAccountId)
				End If
				If fetchResult Then
					If MyBase.ActiveContext IsNot Nothing Then
						' When a context is active, the context's own instance replaces the
						' freshly fetched one. The same account row then maps to one object per
						' context.
						tmpAccount = CType(MyBase.ActiveContext.Get(DirectCast(tmpAccount, IEntity)), AccountEntity)
					End If
					Me.Account = tmpAccount
				ElseIf Me._accountReturnsNewIfNotFound Then
					' A failed fetch with AccountReturnsNewIfNotFound set installs the empty
					' AccountEntity. When lazy loading is disallowed, an account already held in
					' memory is kept rather than replaced by the empty one.
					If implicitFetchAllowed OrElse (Not implicitFetchAllowed AndAlso Me._account Is Nothing) Then
						Me.Account = tmpAccount
					End If
				Else
					Me.Account = Nothing
				End If
				' The flag follows the fetch result, not the returned value. After a miss, even
				' one that handed back a new empty entity, the next access tries the database
				' again.
				_alreadyFetchedAccount = fetchResult
				' The temporary entity was enlisted only so the fetch could run inside this
				' entity's transaction. On a miss it is taken out again, so the unfetched instance
				' is not part of the transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(tmpAccount)
				End If
			End If
			Return _account
		End Function

		''' <summary>Retrieves the related entity of type 'JournalEntity' using a relation of type 'm:1'.</summary>
		''' <returns>A fetched entity of type 'JournalEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleJournal() As JournalEntity
			Return GetSingleJournal(False)
		End Function

		''' <summary>Retrieves the related entity of type 'JournalEntity' using a relation of type 'm:1'.</summary>
		''' <returns>A fetched entity of type 'JournalEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleJournal(ByVal forceFetch As Boolean) As JournalEntity
			' Same rules as GetSingleAccount: load when the journal was never fetched, when
			' forceFetch is set or when AlwaysFetchJournal is on. The load never runs during
			' serialization, deserialization or design mode.
			If (Not _alreadyFetchedJournal Or forceFetch Or Me._alwaysFetchJournal) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim implicitFetchAllowed As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.JournalEntityUsingStrJournalId)
				Dim tmpJournal As New JournalEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(tmpJournal)
				End If
				Dim fetchResult As Boolean = False
				If implicitFetchAllowed Then
					fetchResult = tmpJournal.FetchUsingPK(Me.StrJournalId)
				End If
				If fetchResult Then
					If MyBase.ActiveContext IsNot Nothing Then
						tmpJournal = CType(MyBase.ActiveContext.Get(DirectCast(tmpJournal, IEntity)), JournalEntity)
					End If
					Me.Journal = tmpJournal
				ElseIf Me._journalReturnsNewIfNotFound Then
					' After a miss, the new empty JournalEntity replaces an in-memory journal only
					' when lazy loading was allowed for this relation.
					If implicitFetchAllowed OrElse (Not implicitFetchAllowed AndAlso Me._journal Is Nothing) Then
						Me.Journal = tmpJournal
					End If
				Else
					Me.Journal = Nothing
				End If
				' A miss leaves the flag False, so the next read of Journal queries the database
				' again.
				_alreadyFetchedJournal = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(tmpJournal)
				End If
			End If
			Return _journal
		End Function

		''' <summary>Adds the internals to the Active Context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only loaded parents join the active context. A parent loaded later joins through
			' GetSingleAccount or GetSingleJournal.
			If Not Me._account Is Nothing Then
				Me._account.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._journal Is Nothing Then
				Me._journal.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary> Saves this entity to the database (INSERT action) by passing to the DAO the entity fields collection</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim toReturn As Boolean
			Dim dao As JournalDetailDAO = DirectCast(Me.CreateDAOInstance(), JournalDetailDAO)
			' The result is the DAO's insert outcome, reported without any extra check.
			toReturn = dao.AddNew(MyBase.Fields, MyBase.Transaction)

			Return toReturn
		End Function

		''' <summary>Saves the modifications of this entity to the database (UPDATE action) by passing to the DAO the entity fields collection</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As JournalDetailDAO = DirectCast(Me.CreateDAOInstance(), JournalDetailDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Saves the modifications of this entity to the database (UPDATE action) by passing to the DAO the entity fields collection.
		''' The filter predicate will be appended to the predicates already present in the update query.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As JournalDetailDAO = DirectCast(Me.CreateDAOInstance(), JournalDetailDAO)
			' The restriction is added to the primary key filter, so the update also depends on
			' the predicate matching the row.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes an empty entity.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Call Me.OnInitializing()
			' A new entity gets a fresh fields object with no values, and IsNew True, so saving it
			' performs an insert.
			Me.Fields = Me.CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse

			Call Me.InitClassMembers()

			Call Me.OnInitialized()
		End Sub
		''' <summary>Creates a new instance of the EntityFields object this entity is using</summary>
		''' <returns>Fully usable EntityFields object</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.JournalDetailEntity)
		End Function

		''' <summary>Creates a new instance of the Transaction object for this entity.</summary>
		''' <param name="levelOfIsolation">The isolation level of the transaction.</param>
		''' <param name="name">The name of the transaction.</param>
		''' <returns>Fully usable Transaction object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new instance of the TypeDefaultValue object for this entity.</summary>
		''' <returns>Fully usable TypeDefaultValue object</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, related to this object.</summary>
		''' <returns>Dictionary with per fieldname the related data object</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()

			' The fields are read directly, so no lazy load happens. A parent that was not loaded
			' appears as Nothing under its key.
			toReturn.Add("Account", Me._account)
			toReturn.Add("Journal", Me._journal)

			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in values as the PK values.</summary>
		''' <param name="validator">The validator object for this JournalDetailEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strJournalId As String, ByVal intLineNo As Integer, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Call Me.OnInitializing()
			Me.Validator = validator
			' Members are reset and the fields created before the fetch, because Fetch writes the
			' key into Fields(1) and Fields(2).
			Me.InitClassMembers()
			Me.Fields = Me.CreateFields()
			Dim isSuccessful As Boolean = Me.Fetch(strJournalId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' When no row matches the key, the entity stays new and keeps the requested
			' StrJournalId and IntLineNo in its fields. A missing row therefore gives a new
			' entity, not an exception.
			Me.IsNew = Not (isSuccessful)
			Call Me.OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			Me._account = Nothing
			' By default a missing parent yields a new empty entity rather than Nothing. Set
			' AccountReturnsNewIfNotFound or JournalReturnsNewIfNotFound to False to get Nothing
			' instead.
			Me._accountReturnsNewIfNotFound = True
			Me._alwaysFetchAccount = False
			Me._alreadyFetchedAccount = False
			Me._journal = Nothing
			Me._journalReturnsNewIfNotFound = True
			Me._alwaysFetchJournal = False
			Me._alreadyFetchedJournal = False

			' Dependency injection and the completion hook run after all members have their
			' defaults. Injected values therefore are not overwritten by these defaults.
			Call Me.PerformDependencyInjection()
			Call Me.OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Runs once per AppDomain from the shared constructor. Every mapped field gets its own
			' inner dictionary, so adding a property to one field never leaks into another.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrJournalId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecDebit", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCredit", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecDebitRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCreditRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDetail", fieldHashtable)

		End Sub

		''' <summary>Removes the sync logic for member _account</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Call MyBase.PerformDesetupSyncRelatedEntity(Me._account, New PropertyChangedEventHandler(AddressOf Me.OnAccountPropertyChanged), "Account", JournalDetailEntityBase.Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "JournalDetail", resetFKFields, New Integer() {CInt(JournalDetailFieldIndex.StrAccountId)})
			Me._account = Nothing
		End Sub

		''' <summary>setups the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Nothing happens when the same instance is set again. Otherwise the old parent is
			' detached first, with a signal and an FK reset, before the new one is attached. The
			' order matters so that at most one account is synced at a time.
			If Me._account IsNot relatedEntity Then
				DesetupSyncAccount(True, True)
				Me._account = CType(relatedEntity, AccountEntity)
				Call MyBase.PerformSetupSyncRelatedEntity(Me._account, New PropertyChangedEventHandler(AddressOf Me.OnAccountPropertyChanged), "Account", JournalDetailEntityBase.Relations.AccountEntityUsingStrAccountId, True, Me._alreadyFetchedAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications on the related entity this entity has a reference to (_account).</summary>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _journal</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncJournal(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Call MyBase.PerformDesetupSyncRelatedEntity(Me._journal, New PropertyChangedEventHandler(AddressOf Me.OnJournalPropertyChanged), "Journal", JournalDetailEntityBase.Relations.JournalEntityUsingStrJournalId, True, signalRelatedEntity, "JournalDetail", resetFKFields, New Integer() {CInt(JournalDetailFieldIndex.StrJournalId)})
			Me._journal = Nothing
		End Sub

		''' <summary>setups the sync logic for member _journal</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncJournal(ByVal relatedEntity As IEntity)
			' Same rule as SetupSyncAccount: re-setting the same journal is a no-op, and the
			' previous journal is always detached before the new one is attached.
			If Me._journal IsNot relatedEntity Then
				DesetupSyncJournal(True, True)
				Me._journal = CType(relatedEntity, JournalEntity)
				Call MyBase.PerformSetupSyncRelatedEntity(Me._journal, New PropertyChangedEventHandler(AddressOf Me.OnJournalPropertyChanged), "Journal", JournalDetailEntityBase.Relations.JournalEntityUsingStrJournalId, True, Me._alreadyFetchedJournal, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications on the related entity this entity has a reference to (_journal).</summary>
		Private Sub OnJournalPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub


		''' <summary>Fetches the entity from the persistent storage, using the primary key field(s).</summary>
		''' <param name="prefetchPathToUse">The path elements to eagerly fetch. If empty or Nothing, no path is followed.</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was successful.</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude from or include in the fetch.</param>
		Private Function Fetch(ByVal strJournalId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				Call Me.OnFetch()
				Dim toReturn As Boolean
				Dim dao As IDao = Me.CreateDAOInstance()
				' Index 1 must be StrJournalId and index 2 IntLineNo in the fields collection. The
				' DAO fetch filters on the primary key values written here, so these indexes must
				' follow any change in field order.
				DirectCast(Me.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strJournalId)
				DirectCast(Me.Fields(2), IEntityFieldCore).ForcedCurrentValueWrite(intLineNo)

				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success is judged from the fields' state after the fetch, not from a DAO return
				' value. A row that is not found leaves the state other than Fetched, and the
				' result is False.
				toReturn = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)

				Return toReturn
			Finally
				' OnFetchComplete runs even when the DAO throws, so the OnFetch and
				' OnFetchComplete hooks always pair up.
				Call Me.OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates a new instance of the DAO class for this entity</summary>
		''' <returns>A new DAO class instance responsible for DAO operations for this specific entity type.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateJournalDetailDAO()
		End Function

		''' <summary>Creates a new instance of an EntityFactory for JournalDetailEntities.</summary>
		''' <returns>A new EntityFactory for this specific entity type.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New JournalDetailEntityFactory()
		End Function

		''' <summary>
		''' Each call builds a new JournalDetailRelations, so cache the result when calling in a
		''' loop.
		''' </summary>
		Public Shared ReadOnly Property Relations() As JournalDetailRelations
			Get
				Return New JournalDetailRelations()
			End Get
		End Property

		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' The dictionary is shared by every instance. A change made through one entity is
				' seen by all of them.
				Return _customProperties
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' GetRelationsForField("Account") must hold exactly one relation for element (0)
				' to be the account relation.
				Return New PrefetchPathElement(New Global.LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.JournalDetailEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", RelationType.ManyToOne)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathJournal() As IPrefetchPathElement
			Get
				' Relies on "Journal" mapping to a single relation in GetRelationsForField.
				Return New PrefetchPathElement(New Global.LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection(), CType(GetRelationsForField("Journal")(0), IEntityRelation), CInt(EntityType.JournalDetailEntity), CInt(EntityType.JournalEntity), 0, Nothing, Nothing, Nothing, "Journal", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The LLBLGenProEntityName property returns the name of the Entity which is mapped onto this type in the meta-data of the O/R mapper.</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "JournalDetailEntity"
			End Get
		End Property
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return JournalDetailEntityBase.CustomProperties
			End Get
		End Property

		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' One shared dictionary keyed by property name. Each field has its own inner
				' dictionary, and all of them start empty.
				Return _fieldsCustomProperties
			End Get
		End Property
		<System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return JournalDetailEntityBase.FieldsCustomProperties
			End Get
		End Property

		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Read-only: no setter is exposed, so the value comes only from the database.
				Return CType(GetValue(JournalDetailFieldIndex.CntId, True), Integer)
			End Get
		End Property

		Public Overridable Property StrJournalId() As String
			Get
				Return CType(GetValue(JournalDetailFieldIndex.StrJournalId, True), String)
			End Get
			Set(ByVal value As String)
				' Writing the key field goes through SetValue. The change then triggers
				' PerformDesyncSetupFKFieldChange, which drops the cached journal.
				SetValue(CInt(JournalDetailFieldIndex.StrJournalId), value, True)
			End Set
		End Property

		Public Overridable Property IntLineNo() As Integer
			Get
				Return CType(GetValue(JournalDetailFieldIndex.IntLineNo, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(CInt(JournalDetailFieldIndex.IntLineNo), value, True)
			End Set
		End Property

		Public Overridable Property StrAccountId() As String
			Get
				Return CType(GetValue(JournalDetailFieldIndex.StrAccountId, True), String)
			End Get
			Set(ByVal value As String)
				' Changing the account id detaches any cached AccountEntity through
				' PerformDesyncSetupFKFieldChange.
				SetValue(CInt(JournalDetailFieldIndex.StrAccountId), value, True)
			End Set
		End Property

		Public Overridable Property IntSort() As Integer
			Get
				Return CType(GetValue(JournalDetailFieldIndex.IntSort, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(CInt(JournalDetailFieldIndex.IntSort), value, True)
			End Set
		End Property

		''' <summary>
		''' The amounts are Double, not Decimal. Totals carry binary rounding, for example 0.1 + 0.2
		''' gives 0.30000000000000004, so compare balances within a tolerance.
		''' </summary>
		Public Overridable Property DecDebit() As Double
			Get
				Return CType(GetValue(JournalDetailFieldIndex.DecDebit, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CInt(JournalDetailFieldIndex.DecDebit), value, True)
			End Set
		End Property

		Public Overridable Property DecCredit() As Double
			Get
				Return CType(GetValue(JournalDetailFieldIndex.DecCredit, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CInt(JournalDetailFieldIndex.DecCredit), value, True)
			End Set
		End Property

		Public Overridable Property DecDebitRate() As Double
			Get
				Return CType(GetValue(JournalDetailFieldIndex.DecDebitRate, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CInt(JournalDetailFieldIndex.DecDebitRate), value, True)
			End Set
		End Property

		Public Overridable Property DecCreditRate() As Double
			Get
				Return CType(GetValue(JournalDetailFieldIndex.DecCreditRate, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CInt(JournalDetailFieldIndex.DecCreditRate), value, True)
			End Set
		End Property

		Public Overridable Property StrDetail() As String
			Get
				Return CType(GetValue(JournalDetailFieldIndex.StrDetail, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CInt(JournalDetailFieldIndex.StrDetail), value, True)
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				Return GetSingleAccount(False)
			End Get
			Set(ByVal value As AccountEntity)
				' During deserialization the reference is wired directly, because the other side
				' is still being rebuilt. Otherwise the change goes through the related account
				' under its "JournalDetail" member.
				If Me.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					' Assigning Nothing when no account is held does nothing. Assigning the
					' account already held does nothing either.
					If value Is Nothing Then
						If Not Me._account Is Nothing Then
							Me._account.UnsetRelatedEntity(DirectCast(Me, IEntity), "JournalDetail")
						End If
					Else
						If value IsNot Me._account Then
							DirectCast(value, IEntity).SetRelatedEntity(DirectCast(Me, IEntity), "JournalDetail")
						End If
					End If
				End If
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return Me._alwaysFetchAccount
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchAccount = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return Me._alreadyFetchedAccount
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag off drops the cached account, so the next read of Account
				' reloads it. Turning it on never loads anything, it only stops the lazy load.
				If Me._alreadyFetchedAccount AndAlso Not value Then
					Me._account = Nothing
				End If
				Me._alreadyFetchedAccount = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return Me._accountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._accountReturnsNewIfNotFound = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Journal() As JournalEntity
			Get
				Return GetSingleJournal(False)
			End Get
			Set(ByVal value As JournalEntity)
				' During deserialization the journal is wired directly. Outside deserialization,
				' linking and unlinking go through the journal's "JournalDetail" member.
				If Me.IsDeserializing Then
					SetupSyncJournal(value)
				Else
					If value Is Nothing Then
						If Not Me._journal Is Nothing Then
							Me._journal.UnsetRelatedEntity(DirectCast(Me, IEntity), "JournalDetail")
						End If
					Else
						If value IsNot Me._journal Then
							DirectCast(value, IEntity).SetRelatedEntity(DirectCast(Me, IEntity), "JournalDetail")
						End If
					End If
				End If
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchJournal() As Boolean
			Get
				Return Me._alwaysFetchJournal
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchJournal = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedJournal() As Boolean
			Get
				Return Me._alreadyFetchedJournal
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag discards the cached journal, so the next read reloads it.
				' Setting it True suppresses lazy loading of whatever is held, including Nothing.
				If Me._alreadyFetchedJournal AndAlso Not value Then
					Me._journal = Nothing
				End If
				Me._alreadyFetchedJournal = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property JournalReturnsNewIfNotFound() As Boolean
			Get
				Return Me._journalReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._journalReturnsNewIfNotFound = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.JournalDetailEntity)
			End Get
		End Property


		''' <summary>
		''' Contains the names of the related entity properties of this entity.
		''' </summary>
		''' <remarks>Can be used for coding/programming purposes, e.g. as string inside Sorting and Filtering API's.</remarks>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names used in GetRelationsForField,
			''' SetRelatedEntityProperty, SetRelatedEntity and UnsetRelatedEntity.
			''' </summary>
			Public Shared ReadOnly Account As String = "Account"
			Public Shared ReadOnly Journal As String = "Journal"

#Region "Private Ctor"
			Private Sub New()
			End Sub
#End Region
		End Class

	End Class
End Namespace
