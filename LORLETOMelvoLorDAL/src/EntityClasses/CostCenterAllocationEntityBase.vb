Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the cost center allocation entity. It holds the fields and manages the
	''' lazy-loaded many-to-one links to Account and CostCenter, including their serialization and
	''' sync.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CostCenterAllocationEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Each related entity is cached here. The sync methods bind and unbind it, and the getters
		''' refresh it.
		''' </summary>
		Private WithEvents _account As AccountEntity
		''' <summary>
		''' For each relation there are three flags: AlwaysFetch forces a reload on every access,
		''' AlreadyFetched marks the cached instance as valid, and ReturnsNewIfNotFound chooses
		''' between an empty entity and Nothing.
		''' </summary>
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		Private WithEvents _costCenter As CostCenterEntity
		Private _alwaysFetchCostCenter, _alreadyFetchedCostCenter, _costCenterReturnsNewIfNotFound As Boolean

		''' <summary>
		''' These dictionaries are shared by all instances. They are filled once by the shared
		''' constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' This runs once, before any instance or shared member of this class is used.
			CostCenterAllocationEntityBase.SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			' A new empty entity has IsNew set and no related entities loaded.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="cntId">PK value for CostCenterAllocation which data should be fetched into this CostCenterAllocation object</param>
		Public Sub New(ByVal cntId As System.Int32)
			' If no row matches cntId, the object remains a new entity.
			Me.InitClassFetch(cntId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="cntId">PK value for CostCenterAllocation which data should be fetched into this CostCenterAllocation object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(cntId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="cntId">PK value for CostCenterAllocation which data should be fetched into this CostCenterAllocation object</param>
		''' <param name="validator">The custom validator object for this CostCenterAllocationEntity</param>
		Public Sub New(ByVal cntId As System.Int32, ByVal validator As IValidator)
			Me.InitClassFetch(cntId, validator, Nothing)
		End Sub

		''' <summary>Protected constructor for deserialization.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' The AfterSave handler is attached only when a related account was serialized. A null
			' value leaves _account empty.
			Me._account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			If Not Me._account Is Nothing Then
				AddHandler Me._account.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			Me._alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			Me._alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			' Restored the same way as the account, with the handler attached only when an
			' instance is present.
			Me._costCenter = CType(info.GetValue("_costCenter", GetType(CostCenterEntity)), CostCenterEntity)
			If Not Me._costCenter Is Nothing Then
				AddHandler Me._costCenter.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._costCenterReturnsNewIfNotFound = info.GetBoolean("_costCenterReturnsNewIfNotFound")
			Me._alwaysFetchCostCenter = info.GetBoolean("_alwaysFetchCostCenter")
			Me._alreadyFetchedCostCenter = info.GetBoolean("_alreadyFetchedCostCenter")

			' This runs last, after every member has been read from the serialization info.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs a desync setup of a FK field change. Used by the sync logic in SetRelatedEntity, after the FK field is set.</summary>
		''' <param name="fieldIndex"></param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case fieldIndex
				Case CostCenterAllocationFieldIndex.StrCostCenterId
					' When the FK value itself changes, the cost center in memory no longer
					' matches it. It is detached without resetting FK fields, so the new value is
					' kept.
					DesetupSyncCostCenter(True, False)
					' Clearing the flag makes the next CostCenter access load the entity for the
					' new FK value.
					_alreadyFetchedCostCenter = False
				Case CostCenterAllocationFieldIndex.StrAccountId
					' Same for the account: detach but keep the new StrAccountId, then reload on
					' the next access.
					DesetupSyncAccount(True, False)
					_alreadyFetchedAccount = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance information provider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, a related entity that is present counts as fetched. The getter
			' then won't reload it and discard the XML data.
			_alreadyFetchedAccount = Not (Me._account Is Nothing)
			_alreadyFetchedCostCenter = Not (Me._costCenter Is Nothing)
		End Sub

		''' <summary>Returns the RelationCollection with relations for the fieldname specified.</summary>
		''' <param name="fieldName">fieldname to return relations for.</param>
		''' <returns>related entity collection</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return CostCenterAllocationEntity.GetRelationsForField(fieldName)
		End Function

		''' <summary>Returns RelationCollection with relations for the fieldname specified, which point to other entities. If an invalid field name is
		''' specified, an empty collection is returned.</summary>
		''' <param name="fieldName">fieldname to return relations for.</param>
		''' <returns>related entity collection</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' An unknown field name returns an empty collection rather than throwing.
			Dim toReturn As New RelationCollection()

			Select Case fieldName

				Case "Account"
					toReturn.Add(Relations.AccountEntityUsingStrAccountId)
				Case "CostCenter"
					toReturn.Add(Relations.CostCenterEntityUsingStrCostCenterId)
				Case Else
					' no relations available
			End Select
			Return toReturn
		End Function

#Region "GetObjectData"

		''' <summary>For internal use only. GetObjectData implementation </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toReturn As IEntity

			Dim collectionsToReturn As IEntityCollection = Nothing

			toReturn = Nothing

			' An entity marked for deletion serializes Nothing for its account. After
			' deserialization _account is Nothing, while the three flags are still restored.
			If Not Me.MarkedForDeletion Then
				toReturn = Me._account
			End If
			' These key names must match the ones read in the deserialization constructor.
			info.AddValue("_account", toReturn)
			info.AddValue("_accountReturnsNewIfNotFound", CType(Me._accountReturnsNewIfNotFound, Boolean))
			info.AddValue("_alwaysFetchAccount", CType(Me._alwaysFetchAccount, Boolean))
			info.AddValue("_alreadyFetchedAccount", CType(Me._alreadyFetchedAccount, Boolean))
			toReturn = Nothing

			' As with the account, a deleted entity does not carry its cost center through
			' serialization.
			If Not Me.MarkedForDeletion Then
				toReturn = Me._costCenter
			End If
			info.AddValue("_costCenter", toReturn)
			info.AddValue("_costCenterReturnsNewIfNotFound", CType(Me._costCenterReturnsNewIfNotFound, Boolean))
			info.AddValue("_alwaysFetchCostCenter", CType(Me._alwaysFetchCostCenter, Boolean))
			' The cost center flags are written even when the entity itself is not.
			info.AddValue("_alreadyFetchedCostCenter", CType(Me._alreadyFetchedCostCenter, Boolean))

			' The base class adds its own data after the related-entity entries.
			MyBase.GetObjectData(info, context)
		End Sub
#End Region

		''' <summary>Implementation of the SetRelatedEntityProperty() so we directly set the member variable instead of via the property, which introduces sideeffects.</summary>
		''' <param name="propertyName">Name of the property to set the related entity for.</param>
		''' <param name="entity">Entity to set as an related entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Account"
					' The flag must be True before the property is assigned. The assignment leads
					' back to SetupSyncAccount, which passes this flag on to the sync logic.
					Me._alreadyFetchedAccount = True
					Me.Account = CType(entity, AccountEntity)
				Case "CostCenter"
					' Set before the assignment for the same reason as the account flag.
					Me._alreadyFetchedCostCenter = True
					Me.CostCenter = CType(entity, CostCenterEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to NULL, including a possible 1:1 on the opposite side.</summary>
		''' <param name="relatedEntity">The instance to set to null.</param>
		''' <param name="fieldName">The name of the property holding the entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Account"
					Me.SetupSyncAccount(relatedEntity)
				Case "CostCenter"
					Me.SetupSyncCostCenter(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property to NULL, including a possible 1:1 on the opposite side.</summary>
		''' <param name="relatedEntity">The instance to set to null.</param>
		''' <param name="fieldName">The name of the property holding the entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
					' This call comes from the related side. signalRelatedEntity is False so it
					' isn't signalled back, but the FK field is still reset.
					Me.DesetupSyncAccount(False, True)
				Case "CostCenter"
					' Same as for Account: no signal back to the caller, and StrCostCenterId is
					' reset.
					Me.DesetupSyncCostCenter(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets all related data objects, related to this entity which should be persisted and aren't fetch-only related.</summary>
		''' <returns>List with IEntity instances</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' No entity depends on this one, so nothing is saved after it.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets all related data objects, related to this entity which have to be persisted, before this entity is allowed to be persisted, but aren't fetch-only related.</summary>
		''' <returns>List with IEntity instances</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Account and CostCenter are persisted before this entity, since its FK values
			' StrAccountId and StrCostCenterId point to them.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			If Not Me._account Is Nothing Then
				toReturn.Add(Me._account)
			End If
			If Not Me._costCenter Is Nothing Then
				toReturn.Add(Me._costCenter)
			End If

			Return toReturn
		End Function

		''' <summary>Returns all Collections this object holds and which should be persisted.</summary>
		''' <returns></returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity holds no collections to persist.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()

			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Every field gets its own dictionary, empty here, so lookups by field name find an
			' entry.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntTransactionLineNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCostCenterId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntAmountType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
		End Sub
#End Region


#Region "Private Methods"

		''' <summary>Removes the sync logic for member _account</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' "CostCenterAllocation" is the name this entity has on the related side. It must
			' match the name used in the Account setter.
			Me.PerformDesetupSyncRelatedEntity(Me._account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "CostCenterAllocation", resetFKFields, New Integer() {CInt(CostCenterAllocationFieldIndex.StrAccountId)})
			Me._account = Nothing
		End Sub

		''' <summary>setups the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of this entity</param>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Setting the same instance again does nothing. This avoids a desync followed by a
			' resync of an unchanged relation.
			If Object.ReferenceEquals(Me._account, relatedEntity) = False Then
				' The old account is signalled to drop this entity and the FK field is reset
				' before the new account is bound.
				DesetupSyncAccount(True, True)
				Me._account = CType(relatedEntity, AccountEntity)
				Me.PerformSetupSyncRelatedEntity(Me._account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by related entities.</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">event arguments</param>
		Private Sub OnAccountPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' no further actions required for this propertyname
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _costCenter</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCostCenter(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._costCenter, New PropertyChangedEventHandler(AddressOf OnCostCenterPropertyChanged), "CostCenter", Relations.CostCenterEntityUsingStrCostCenterId, True, signalRelatedEntity, "CostCenterAllocation", resetFKFields, New Integer() {CInt(CostCenterAllocationFieldIndex.StrCostCenterId)})
			Me._costCenter = Nothing
		End Sub

		''' <summary>setups the sync logic for member _costCenter</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of this entity</param>
		Private Sub SetupSyncCostCenter(ByVal relatedEntity As IEntity)
			If Object.ReferenceEquals(Me._costCenter, relatedEntity) = False Then
				' The old cost center is released and StrCostCenterId reset before the new one is
				' synced in.
				DesetupSyncCostCenter(True, True)
				Me._costCenter = CType(relatedEntity, CostCenterEntity)
				Me.PerformSetupSyncRelatedEntity(Me._costCenter, New PropertyChangedEventHandler(AddressOf OnCostCenterPropertyChanged), "CostCenter", Relations.CostCenterEntityUsingStrCostCenterId, True, _alreadyFetchedCostCenter, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by related entities.</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">event arguments</param>
		Private Sub OnCostCenterPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' no further actions required for this propertyname
			End Select
		End Sub

		''' <summary> Fetches the entity's data from the persistent storage using the DAO.</summary>
		''' <param name="cntId">PK value for CostCenterAllocation which data should be fetched into this CostCenterAllocation object</param>
		''' <param name="prefetchPathToUse">Prefetchpath to use for fetch</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' Field 0 is CntId, the PK. It is written into the fields so the DAO fetches the
				' row by that value.
				Me.Fields(0).ForcedCurrentValueWrite(cntId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' True only when a row was read. A missing row leaves the state unchanged and
				' returns False.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO throws, so it always pairs with OnFetch.
				OnFetchComplete()
			End Try
		End Function

#End Region

#Region "State Management methods"

		''' <summary>Fetches the fields of this entity from the persistent storage.</summary>
		''' <param name="cntId">PK value for CostCenterAllocation which data should be fetched into this CostCenterAllocation object</param>
		''' <returns>true if Fetch succeeded, false otherwise</returns>
		''' <remarks>It retains object identity, so related entities are kept in memory, depending on their ParticipatesInIdentityCheck flag. </remarks>
		Public Function FetchUsingPK(ByVal cntId As System.Int32) As Boolean
			Return FetchUsingPK(cntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the fields of this entity from the persistent storage.</summary>
		''' <param name="cntId">PK value for CostCenterAllocation which data should be fetched into this CostCenterAllocation object</param>
		''' <param name="prefetchPathToUse">Prefetchpath to use for fetch</param>
		''' <returns>true if Fetch succeeded, false otherwise</returns>
		''' <remarks>It retains object identity, so related entities are kept in memory, depending on their ParticipatesInIdentityCheck flag. </remarks>
		Public Function FetchUsingPK(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(cntId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the fields of this entity from the persistent storage.</summary>
		''' <param name="cntId">PK value for CostCenterAllocation which data should be fetched into this CostCenterAllocation object</param>
		''' <param name="prefetchPathToUse">Prefetchpath to use for fetch</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <returns>true if Fetch succeeded, false otherwise</returns>
		''' <remarks>It retains object identity, so related entities are kept in memory, depending on their ParticipatesInIdentityCheck flag. </remarks>
		Public Function FetchUsingPK(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(cntId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the fields of this entity from the persistent storage.</summary>
		''' <param name="cntId">PK value for CostCenterAllocation which data should be fetched into this CostCenterAllocation object</param>
		''' <param name="prefetchPathToUse">Prefetchpath to use for fetch</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <param name="excludedIncludedFields">The ExcludedIncludedFieldsList to use, setting it to nothing will set no in, or excludes</param>
		''' <returns>true if Fetch succeeded, false otherwise</returns>
		''' <remarks>It retains object identity, so related entities are kept in memory, depending on their ParticipatesInIdentityCheck flag. </remarks>
		Public Function FetchUsingPK(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(cntId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>
		''' Refetches this entity from the persistent storage. For more info, see comments for Fetch() method.
		''' If ProjectionFields is set, this method won't work correctly since the whole entity might be used to query for.
		''' Besides resetting the changes made to the fields of this entity, it also resets any modification to related entities which 
		''' are kept in memory. New related entities aren't removed, only the changes made to them.
		''' </summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the CntId currently held in the fields. If that value was changed in
			' memory, the row with the new value is read.
			Return Fetch(CntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests the original value of the field for null. If it's null, it will return true.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to test the original value off</param>
		''' <returns>False if not null, true otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CostCenterAllocationFieldIndex) As Boolean
			Return Me.Fields(fieldIndex).IsNull
		End Function

		''' <summary>Tests the value of the field for null. If it's null, it will return true.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to test the value off</param>
		''' <returns>False if not null, true otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CostCenterAllocationFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is created for each call.
			Return New CostCenterAllocationRelations().GetAllRelations()
		End Function


		''' <summary>Retrieves the entity object using a relation.
		''' If the related entity is already fetched, it is returned from memory instead of fetched again. If it
		''' isn't in memory and allowed to be fetched from the persistent storage, it is fetched and then returned.
		''' If it cannot be fetched and a new default entity is returned, the related entity field(s)
		''' of the related entity are filled with this entity's PK value(s), so a proper relation is automatically
		''' created. If the related entity couldn't be retrieved and a new default entity is returned but the entity
		''' is already in the datacontext, the new entity will be merged with the instance present in the datacontext so no
		''' duplicate instances are present in the datacontext. In other words, e.g. If the related entity could be fetched but isn't present
		''' in the datacontext, the fetched instance is looked for in the datacontext and if present, that instance is returned.
		''' </summary>
		''' <returns>AccountEntity</returns>
		Public Overridable Function GetSingleAccount() As AccountEntity
			Return GetSingleAccount(False)
		End Function

		''' <summary>Retrieves the entity object using a relation.
		''' If the related entity is already fetched, it is returned from memory instead of fetched again. If it
		''' isn't in memory and allowed to be fetched from the persistent storage, it is fetched and then returned.
		''' If it cannot be fetched and a new default entity is returned, the related entity field(s)
		''' of the related entity are filled with this entity's PK value(s), so a proper relation is automatically
		''' created. If the related entity couldn't be retrieved and a new default entity is returned but the entity
		''' is already in the datacontext, the new entity will be merged with the instance present in the datacontext so no
		''' duplicate instances are present in the datacontext. In other words, e.g. If the related entity could be fetched but isn't present
		''' in the datacontext, the fetched instance is looked for in the datacontext and if present, that instance is returned.
		''' </summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the entity.</param>
		''' <returns>AccountEntity</returns>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			' Lazy loading happens when the entity isn't marked as fetched, or when forceFetch or
			' AlwaysFetchAccount asks for it. It is skipped while serializing, deserializing or in
			' design mode, so that reading the property then never touches the database.
			If (Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				Dim newEntity As AccountEntity = New AccountEntity()
				If Me.ParticipatesInTransaction Then
					' The new entity is enlisted before the fetch so that it reads within this
					' entity's transaction.
					Me.Transaction.Add(newEntity)
				End If

				Dim success As Boolean = False
				If performLazyLoading Then
					success = newEntity.FetchUsingPK(StrAccountId)
				End If
				If success Then
					If Me.ActiveContext IsNot Nothing Then
						' If the context already tracks an account with the same PK, that instance
						' is used, so the context holds no duplicate.
						newEntity = CType(Me.ActiveContext.[Get](newEntity), AccountEntity)
					End If
					Me.Account = newEntity
				Else
					If Me._accountReturnsNewIfNotFound Then
						' If lazy loading was allowed but found no row, any account already in
						' memory is replaced by the empty new entity. If lazy loading was not
						' allowed, an existing in-memory account is kept, and the empty entity is
						' used only when there is none.
						If (performLazyLoading OrElse (Not performLazyLoading AndAlso Me._account Is Nothing)) Then
							Me.Account = newEntity
						End If
					Else
						Me.Account = Nothing
					End If
				End If
				' The flag follows the fetch result, so a missing row is looked up again on the
				' next access. This holds even when an empty placeholder was returned this time.
				Me._alreadyFetchedAccount = success
				If Me.ParticipatesInTransaction AndAlso Not success Then
					' The placeholder is taken out of the transaction again when nothing was
					' fetched.
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _account
		End Function

		''' <summary>Retrieves the entity object using a relation.
		''' If the related entity is already fetched, it is returned from memory instead of fetched again. If it
		''' isn't in memory and allowed to be fetched from the persistent storage, it is fetched and then returned.
		''' If it cannot be fetched and a new default entity is returned, the related entity field(s)
		''' of the related entity are filled with this entity's PK value(s), so a proper relation is automatically
		''' created. If the related entity couldn't be retrieved and a new default entity is returned but the entity
		''' is already in the datacontext, the new entity will be merged with the instance present in the datacontext so no
		''' duplicate instances are present in the datacontext. In other words, e.g. If the related entity could be fetched but isn't present
		''' in the datacontext, the fetched instance is looked for in the datacontext and if present, that instance is returned.
		''' </summary>
		''' <returns>CostCenterEntity</returns>
		Public Overridable Function GetSingleCostCenter() As CostCenterEntity
			Return GetSingleCostCenter(False)
		End Function

		''' <summary>Retrieves the entity object using a relation.
		''' If the related entity is already fetched, it is returned from memory instead of fetched again. If it
		''' isn't in memory and allowed to be fetched from the persistent storage, it is fetched and then returned.
		''' If it cannot be fetched and a new default entity is returned, the related entity field(s)
		''' of the related entity are filled with this entity's PK value(s), so a proper relation is automatically
		''' created. If the related entity couldn't be retrieved and a new default entity is returned but the entity
		''' is already in the datacontext, the new entity will be merged with the instance present in the datacontext so no
		''' duplicate instances are present in the datacontext. In other words, e.g. If the related entity could be fetched but isn't present
		''' in the datacontext, the fetched instance is looked for in the datacontext and if present, that instance is returned.
		''' </summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the entity.</param>
		''' <returns>CostCenterEntity</returns>
		Public Overridable Function GetSingleCostCenter(ByVal forceFetch As Boolean) As CostCenterEntity
			' The same gate as for Account: no database access during serialization,
			' deserialization or design mode.
			If (Not _alreadyFetchedCostCenter Or forceFetch Or _alwaysFetchCostCenter) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.CostCenterEntityUsingStrCostCenterId)
				Dim newEntity As CostCenterEntity = New CostCenterEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim success As Boolean = False
				If performLazyLoading Then
					success = newEntity.FetchUsingPK(StrCostCenterId)
				End If
				If success Then
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.[Get](newEntity), CostCenterEntity)
					End If
					Me.CostCenter = newEntity
				Else
					If Me._costCenterReturnsNewIfNotFound Then
						' Same rule as for Account. An existing cost center is replaced only when
						' a lookup actually ran and failed; without lazy loading, the empty entity
						' fills only an empty slot.
						If (performLazyLoading OrElse (Not performLazyLoading AndAlso Me._costCenter Is Nothing)) Then
							Me.CostCenter = newEntity
						End If
					Else
						Me.CostCenter = Nothing
					End If
				End If
				' The cost center is marked as fetched only on success, so a failed lookup is
				' retried on the next access.
				Me._alreadyFetchedCostCenter = success
				If Me.ParticipatesInTransaction AndAlso Not success Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _costCenter
		End Function

		''' <summary> Sets the ActiveContext of the internal members of this entity object to the ActiveContext of this entity.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The related entities join this entity's context, so lookups through it merge with
			' tracked instances.
			If Not Me._account Is Nothing Then
				Me._account.ActiveContext = Me.ActiveContext
			End If
			If Not Me._costCenter Is Nothing Then
				Me._costCenter.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Saves the current entity through the DAO. Called by the public SaveEntity methods. Commits the current entity to the persistent storage,
		''' if it's dirty or new, depending on the state of the entity. If the entity is new, it will be inserted, otherwise it's updated. When the entity
		''' is marked for deletion, the entity is deleted by directly calling the delete logic in the dao. If the call succeeded or was not needed, the method
		''' returns true. Otherwise it returns false. When updating, also optimistic concurrency checking takes place, which will fail an update action if 
		''' the row to update is updated by another party, so the original values read to perform the update are different than those in the persistent storage.
		''' The method doesn't recurse, it saves this entity and doesn't do anything with any of the related entities.</summary>
		''' <returns>true if save succeeded or was not needed, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As CostCenterAllocationDAO = CType(Me.CreateDAOInstance(), CostCenterAllocationDAO)
			' This inserts only this entity's fields. Related entities are not saved here.
			Return dao.AddNew(Me.Fields, Transaction)
		End Function

		''' <summary>Saves the current entity through the DAO. Called by the public SaveEntity methods. Commits the current entity to the persistent storage,
		''' if it's dirty or new, depending on the state of the entity. If the entity is new, it will be inserted, otherwise it's updated. When the entity
		''' is marked for deletion, the entity is deleted by directly calling the delete logic in the dao. If the call succeeded or was not needed, the method
		''' returns true. Otherwise it returns false. When updating, also optimistic concurrency checking takes place, which will fail an update action if 
		''' the row to update is updated by another party, so the original values read to perform the update are different than those in the persistent storage.
		''' The method doesn't recurse, it saves this entity and doesn't do anything with any of the related entities.</summary>
		''' <returns>true if save succeeded or was not needed, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CostCenterAllocationDAO = CType(Me.CreateDAOInstance(), CostCenterAllocationDAO)
			' This uses the optimistic-concurrency update, which fails if the row was changed
			' since it was read.
			Return dao.UpdateExisting(Me.Fields, Transaction)
		End Function

		''' <summary>Updates this entity using the DAO. Commits the changes already made in the entity fields, to the persistent storage, using the DAO's update 
		''' method. Doesn't recurse. The update is directly done using a primary key field based filter and any changes made in the fields are persisted.
		''' Optimistic concurrency control is not performed. The unique constraint violation where only 1 row should be affected is ignored.</summary>
		''' <returns>true if update succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CostCenterAllocationDAO = CType(Me.CreateDAOInstance(), CostCenterAllocationDAO)
			' The caller's predicate limits the update, and no concurrency check is made.
			Return dao.UpdateExisting(Me.Fields, Transaction, updateRestriction)
		End Function


		''' <summary>Empty initializer. Used for L2S like aggregate initialization.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' In the empty path the fields are created before InitClassMembers. Nothing is
			' fetched, so there is nothing for the reset to overwrite.
			Me.Fields = CreateFields()
			' A freshly constructed entity without a PK is always inserted on save.
			Me.IsNew = True
			Me.Validator = validatorToUse
			Me.InitClassMembers()

			OnInitialized()
		End Sub

		''' <summary>Creates the Fields object for this type.</summary>
		''' <remarks>Used in InitClassEmpty and EntityFactory.</remarks>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CostCenterAllocationEntity)
		End Function

		''' <summary>Creates a new Transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates the ITypeDefault instance used by this instance. </summary>
		''' <returns>ITypeDefault instance of the Dependency Injection set type</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>
		''' Implementation of the routine which gathers any contained entities inside this entity. Used by the 
		''' DataContext tracking code and the entity fetch logic.
		''' </summary>
		''' <returns></returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' Null related entities are still added under their names.
			toReturn.Add("Account", _account)
			toReturn.Add("CostCenter", _costCenter)
			Return toReturn
		End Function


#End Region


		''' <summary>Initializer method for fetch. Used for L2S like aggregate initialization.</summary>
		Protected Overridable Sub InitClassFetch(ByVal cntId As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			Me.InitClassMembers()
			Me.Fields = CreateFields()
			' The PK is fetched only after InitClassMembers has reset the related members. The
			' reverse order would wipe related entities loaded by the prefetch path during Fetch.
			Dim fetchSucceeded As Boolean = Fetch(cntId, prefetchPathToUse, Nothing, Nothing)
			' A PK that matches no row does not throw. The object is left as a new entity, and
			' saving it inserts it.
			Me.IsNew = Not fetchSucceeded

			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			Me._account = Nothing
			' By default a missing account yields an empty new AccountEntity, not Nothing. Set
			' AccountReturnsNewIfNotFound to False to get Nothing.
			Me._accountReturnsNewIfNotFound = True
			Me._alwaysFetchAccount = False
			Me._alreadyFetchedAccount = False
			Me._costCenter = Nothing
			' The same default applies to CostCenter: an empty entity instead of Nothing when no
			' row is found.
			Me._costCenterReturnsNewIfNotFound = True
			Me._alwaysFetchCostCenter = False
			Me._alreadyFetchedCostCenter = False


			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub


		''' <summary> Creates a new instance of the DAO class for the entity corresponding to this type. </summary>
		''' <returns> New DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCostCenterAllocationDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CostCenterAllocationEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns the RelationCollection with all relations this EntityType object has. Used for user code in predicate construction.</summary>
		Public Shared ReadOnly Property Relations() As CostCenterAllocationRelations
			Get
				' Each access returns a new relations object, so callers never share one instance.
				Return New CostCenterAllocationRelations()
			End Get
		End Property

		''' <summary>Returns the hashtable with custom properties for this Entity type</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement structure relating to member Account. </summary>
		''' <returns> Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' GetRelationsForField("Account") always holds exactly one relation, so index 0 is
				' valid.
				Return New PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.CostCenterAllocationEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement structure relating to member CostCenter. </summary>
		''' <returns> Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCostCenter() As IPrefetchPathElement
			Get
				' "CostCenter" also maps to exactly one relation, at index 0.
				Return New PrefetchPathElement(New CostCenterCollection(), CType(GetRelationsForField("CostCenter")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.CostCenterAllocationEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CostCenterEntity), 0, Nothing, Nothing, Nothing, "CostCenter", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CostCenterAllocationEntity"
			End Get
		End Property

		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with custom properties for the entity's fields. The outer hashtable has Field name as key, and the accompanying hashtable
		''' as value will have the custom property's key as key and the custom property's value as value</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity CostCenterAllocation<br/><br/></summary>
		''' <remarks></remarks>
		Public Overridable Property CntId() As System.Int32
			Get
				Return CType(GetValue(CInt(CostCenterAllocationFieldIndex.CntId), True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(CostCenterAllocationFieldIndex.CntId), value, True)
			End Set
		End Property

		''' <summary>The StrEntityType property of the Entity CostCenterAllocation<br/><br/></summary>
		''' <remarks></remarks>
		Public Overridable Property StrEntityType() As System.String
			Get
				Return CType(GetValue(CInt(CostCenterAllocationFieldIndex.StrEntityType), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(CostCenterAllocationFieldIndex.StrEntityType), value, True)
			End Set
		End Property

		''' <summary>The StrTransactionId property of the Entity CostCenterAllocation<br/><br/></summary>
		''' <remarks></remarks>
		Public Overridable Property StrTransactionId() As System.String
			Get
				Return CType(GetValue(CInt(CostCenterAllocationFieldIndex.StrTransactionId), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(CostCenterAllocationFieldIndex.StrTransactionId), value, True)
			End Set
		End Property

		''' <summary>The IntTransactionLineNo property of the Entity CostCenterAllocation<br/><br/></summary>
		''' <remarks></remarks>
		Public Overridable Property IntTransactionLineNo() As System.Nullable(Of System.Int32)
			Get
				' This is the only nullable field. A null value is returned as Nothing, which
				' becomes a Nullable with no value.
				Dim fieldValue As Object = GetValue(CInt(CostCenterAllocationFieldIndex.IntTransactionLineNo), False)
				If fieldValue Is Nothing Then
					Return Nothing
				End If
				Return CType(fieldValue, System.Nullable(Of System.Int32))
			End Get
			Set(ByVal value As System.Nullable(Of System.Int32))
				SetValue(CInt(CostCenterAllocationFieldIndex.IntTransactionLineNo), value, True)
			End Set
		End Property

		''' <summary>The StrCostCenterId property of the Entity CostCenterAllocation<br/><br/></summary>
		''' <remarks></remarks>
		Public Overridable Property StrCostCenterId() As System.String
			Get
				Return CType(GetValue(CInt(CostCenterAllocationFieldIndex.StrCostCenterId), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(CostCenterAllocationFieldIndex.StrCostCenterId), value, True)
			End Set
		End Property

		''' <summary>The StrAccountId property of the Entity CostCenterAllocation<br/><br/></summary>
		''' <remarks></remarks>
		Public Overridable Property StrAccountId() As System.String
			Get
				Return CType(GetValue(CInt(CostCenterAllocationFieldIndex.StrAccountId), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(CostCenterAllocationFieldIndex.StrAccountId), value, True)
			End Set
		End Property

		''' <summary>The DecAmount property of the Entity CostCenterAllocation<br/><br/></summary>
		''' <remarks></remarks>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CType(GetValue(CInt(CostCenterAllocationFieldIndex.DecAmount), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(CostCenterAllocationFieldIndex.DecAmount), value, True)
			End Set
		End Property

		''' <summary>The IntAmountType property of the Entity CostCenterAllocation<br/><br/></summary>
		''' <remarks></remarks>
		Public Overridable Property IntAmountType() As System.Byte
			Get
				' The value is a Byte, so it must lie in 0 to 255.
				Return CType(GetValue(CInt(CostCenterAllocationFieldIndex.IntAmountType), True), System.Byte)
			End Get
			Set(ByVal value As System.Byte)
				SetValue(CInt(CostCenterAllocationFieldIndex.IntAmountType), value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity CostCenterAllocation<br/><br/></summary>
		''' <remarks></remarks>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CType(GetValue(CInt(CostCenterAllocationFieldIndex.BlnVoid), True), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(CostCenterAllocationFieldIndex.BlnVoid), value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity CostCenterAllocation<br/><br/></summary>
		''' <remarks></remarks>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CType(GetValue(CInt(CostCenterAllocationFieldIndex.BlnPosted), True), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(CostCenterAllocationFieldIndex.BlnPosted), value, True)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'AccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing
		''' is returned.<br/></summary>
		<Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				Return GetSingleAccount(False)
			End Get
			Set(ByVal value As AccountEntity)
				' During deserialization the related entity is bound directly, without calling
				' into the account.
				If Me.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					' The setter does not assign _account directly. It asks the old or new account
					' to drop or take this entity, so both sides change through the sync methods.
					If value Is Nothing Then
						If Not _account Is Nothing Then
							_account.UnsetRelatedEntity(Me, "CostCenterAllocation")
						End If
					Else
						If Not Object.ReferenceEquals(_account, value) Then
							value.SetRelatedEntity(Me, "CostCenterAllocation")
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
			Set(ByVal value As Boolean)
				_alwaysFetchAccount = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return _alreadyFetchedAccount
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag also drops the cached account, so the next access loads it
				' again. Setting it to True loads nothing.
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
			Set(ByVal value As Boolean)
				_accountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CostCenterEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing
		''' is returned.<br/></summary>
		<Browsable(False)> _
		Public Overridable Property CostCenter() As CostCenterEntity
			Get
				Return GetSingleCostCenter(False)
			End Get
			Set(ByVal value As CostCenterEntity)
				' As for Account: bind directly while deserializing, otherwise go through the
				' related entity.
				If Me.IsDeserializing Then
					SetupSyncCostCenter(value)
				Else
					If value Is Nothing Then
						If Not _costCenter Is Nothing Then
							_costCenter.UnsetRelatedEntity(Me, "CostCenterAllocation")
						End If
					Else
						If Not Object.ReferenceEquals(_costCenter, value) Then
							value.SetRelatedEntity(Me, "CostCenterAllocation")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCostCenter() As Boolean
			Get
				Return _alwaysFetchCostCenter
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCostCenter = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCostCenter() As Boolean
			Get
				Return _alreadyFetchedCostCenter
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag drops the cached cost center, so the next access reloads it.
				If _alreadyFetchedCostCenter AndAlso Not value Then
					_costCenter = Nothing
				End If
				_alreadyFetchedCostCenter = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property CostCenterReturnsNewIfNotFound() As Boolean
			Get
				Return _costCenterReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_costCenterReturnsNewIfNotFound = value
			End Set
		End Property


		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This entity is not part of an inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As System.Int32
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.CostCenterAllocationEntity)
			End Get
		End Property

#End Region

		''' <summary>
		''' Names of the related members of the type 'CostCenterAllocation'.
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps this holder of name constants from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub

			''' <summary>
			''' These names must match the names used in GetRelationsForField and SetRelatedEntity.
			''' </summary>
			Public Shared ReadOnly Account As String = "Account"
			Public Shared ReadOnly CostCenter As String = "CostCenter"
		End Class

	End Class
End Namespace
