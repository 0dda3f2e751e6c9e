Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Linq.Expressions
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports Microsoft.VisualBasic
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>Base class for the AssetDepreciationEntity class.</summary>
	<System.Serializable()> _
	Public MustInherit Class AssetDepreciationEntityBase
		Inherits CommonEntityBase


		Private WithEvents _asset As AssetEntity
		Private _alwaysFetchAsset, _alreadyFetchedAsset, _assetReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is constructed.</summary>
		Shared Sub New()
			' This runs once per type, before the first instance, so the shared dictionaries exist
			' for every instance.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' The entity starts with no validator.
			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strAssetDepreciationId As System.String)
			Me.InitClassFetch(strAssetDepreciationId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strAssetDepreciationId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strAssetDepreciationId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strAssetDepreciationId As System.String, ByVal validator As IValidator)
			Me.InitClassFetch(strAssetDepreciationId, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)


			' These key names must match the ones written in GetObjectData, or deserialization
			' fails.
			_asset = DirectCast(info.GetValue("_asset", GetType(AssetEntity)), AssetEntity)
			' The AfterSave handler is attached again to the deserialized asset.
			If (Not _asset Is Nothing) Then
				AddHandler _asset.AfterSave, AddressOf OnEntityAfterSave
			End If
			_assetReturnsNewIfNotFound = info.GetBoolean("_assetReturnsNewIfNotFound")
			_alwaysFetchAsset = info.GetBoolean("_alwaysFetchAsset")
			_alreadyFetchedAsset = info.GetBoolean("_alreadyFetchedAsset")

			' ----- Forward to FixupDeserialization ----- 
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		End Sub


		''' <summary>Performs the desync actions for the related entity when the FK field with the index specified changes.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Changing the StrAssetId FK makes the held asset stale. It is detached with a signal
			' to the asset, but the FK is left as just set. The fetched flag is cleared so the
			' next read of Asset loads the asset for the new id.
			Select Case CType(fieldIndex, AssetDepreciationFieldIndex)
				Case AssetDepreciationFieldIndex.StrAssetId
					DesetupSyncAsset(True, False)
					_alreadyFetchedAsset = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary>Creates and returns a new object which implements the IInheritanceInfoProvider interface. The IInheritanceInfoProvider in this context is known to be an InheritanceInfoProvider instance.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


		Protected Overrides Sub PostReadXmlFixups()
			' An asset read from XML counts as fetched, so the Asset getter does not go to the
			' database for it.
			_alreadyFetchedAsset = (Not _asset Is Nothing)

		End Sub

		''' <summary>Gets the relations of this entity for the field specified.</summary>
		''' <param name="fieldName">Name of the field to get the relations for</param>
		''' <returns>A collection of entity relations.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection

			Return GetRelationsForField(fieldName)

		End Function


		''' <summary>
		''' Only "Asset" has a relation here; any other field name returns an empty collection.
		''' </summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				Case "Asset"
					toReturn.Add(Relations.AssetEntityUsingStrAssetId)
			End Select

			Return toReturn
		End Function


		''' <summary>ISerializable member. Does custom serialization of the related entity and the fetch flags.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim _relatedEntity As IEntity


			_relatedEntity = Nothing
			_relatedEntity = Nothing
			' An entity marked for deletion serializes Nothing for its asset, so the deserialized
			' copy holds no related asset.
			If Not Me.MarkedForDeletion Then
				_relatedEntity = _asset
			End If
			info.AddValue("_asset", _relatedEntity)
			info.AddValue("_assetReturnsNewIfNotFound", _assetReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAsset", _alwaysFetchAsset)
			info.AddValue("_alreadyFetchedAsset", _alreadyFetchedAsset)


			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Sets the related entity property to the entity specified.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Related entity.</param>

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Asset"
					' The flag is set before the assignment so a later read of Asset does not
					' replace the assigned entity with a fetched one.
					_alreadyFetchedAsset = True
					Me.Asset = DirectCast(entity, AssetEntity)
			End Select

		End Sub


		''' <summary>Sets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity">The related entity.</param>
		''' <param name="fieldName">Name of the field.</param>

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Asset"
					' Called from the related asset's side; SetupSyncAsset ignores a repeat of the
					' same instance.
					SetupSyncAsset(relatedEntity)
			End Select

		End Sub


		''' <summary>Unsets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity">The related entity.</param>
		''' <param name="fieldName">Name of the field.</param>
		''' <param name="signalRelatedEntityManyToOne">signalRelatedEntityManyToOne</param>

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Asset"
					' The asset is not signalled back, since the call comes from its side. The FK
					' fields are reset.
					DesetupSyncAsset(False, True)
			End Select

		End Sub


		''' <summary>Gets an array of all Entities this Entity has a reference too, which have to be saved first, /because this entity is depending on them /by means of a persistent FK in this entity pointing to the PK of the referenced entity. </summary>
		''' <returns>Array with entities to save before this entity can be saved.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This list is always empty, so nothing is saved before this entity.
			Dim toReturn As New List(Of IEntity)

			Return toReturn
		End Function


		''' <summary>Gets an array of all Entities this Entity has a reference too, which have to be saved after this entity is saved, /because those entities depend on the PK of this entity. These entities hold a persistent FK pointing to the 
		''' PK of this entity.</summary>
		''' <returns>Array with entities to save after this entity is saved.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)

			If Not Me._asset Is Nothing Then
				toReturn.Add(Me._asset)
			End If

			Return toReturn
		End Function


		''' <summary>Gets a List of all entity collections stored as member variables in this entity (not the ones in the fields collection)</summary>
		''' <returns>Collection with 0 or more IEntityCollections</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)

			Return toReturn
		End Function


		''' <summary>Fetches the entity from the persistent storage</summary>
		''' <returns>true is succeeded, false otherwise</returns>
		''' <remarks>For framework usage.</remarks>
		Public Function FetchUsingPK(ByVal strAssetDepreciationId As System.String) As Boolean

			Return FetchUsingPK(strAssetDepreciationId, Nothing, Nothing, Nothing)

		End Function


		''' <summary>Fetches the entity from the persistent storage</summary>
		''' <returns>true is succeeded, false otherwise</returns>
		''' <remarks>For framework usage.</remarks>
		Public Function FetchUsingPK(ByVal strAssetDepreciationId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return FetchUsingPK(strAssetDepreciationId, prefetchPathToUse, Nothing, Nothing)

		End Function


		''' <summary>Fetches the entity from the persistent storage</summary>
		''' <returns>true is succeeded, false otherwise</returns>
		''' <remarks>For framework usage.</remarks>
		Public Function FetchUsingPK(ByVal strAssetDepreciationId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean

			Return Fetch(strAssetDepreciationId, prefetchPathToUse, contextToUse, Nothing)

		End Function


		''' <summary>Fetches the entity from the persistent storage</summary>
		''' <returns>true is succeeded, false otherwise</returns>
		''' <remarks>For framework usage.</remarks>
		Public Function FetchUsingPK(ByVal strAssetDepreciationId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

			Return Fetch(strAssetDepreciationId, prefetchPathToUse, contextToUse, excludedIncludedFields)

		End Function


		''' <summary>Refetches this entity from the persistent storage</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean

			' This refetches using the current value of StrAssetDepreciationId, read through the
			' property.
			Return Fetch(Me.StrAssetDepreciationId, Nothing, Nothing, Nothing)

		End Function


		''' <summary>Returns true if the original value of the field indicated by the field index specified is null</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As AssetDepreciationFieldIndex) As Boolean
			' This tests the field's IsNull flag, not its current value.
			Return DirectCast(Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function


		''' <summary>Returns true if the current value of the field indicated by the field index specified is null</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As AssetDepreciationFieldIndex) As Boolean
			' This tests the current value, which may differ from the original after a set.
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Gets all relations of the AssetDepreciationEntity.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New AssetDepreciationRelations().GetAllRelations()
		End Function


		''' <summary>Retrieves the related entity of type 'AssetEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'AssetEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAsset() As AssetEntity

			Return GetSingleAsset(False)

		End Function

		''' <summary>Retrieves the related entity of type 'AssetEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'AssetEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAsset(ByVal forceFetch As Boolean) As AssetEntity

			' The fetch runs when the asset was not yet fetched, when forceFetch is set, or when
			' AlwaysFetchAsset is set. It never runs during serialization, deserialization or
			' design mode; those paths only see the asset already held in _asset.
			If ((Not Me._alreadyFetchedAsset) Or forceFetch Or Me._alwaysFetchAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' When lazy loading is not allowed for this relation, no database read happens and
				' wasSuccesful stays False, so the not-found branch below decides what Asset
				' returns.
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AssetEntityUsingStrAssetId)
				Dim newEntity As AssetEntity = New AssetEntity()

				' The new entity joins the running transaction so its fetch reads inside it. It is
				' removed again further down if the fetch fails.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim wasSuccesful As Boolean = False
				If performLazyLoading Then
					wasSuccesful = newEntity.FetchUsingPK(Me.StrAssetId)
				End If
				If wasSuccesful Then
					' With an active context, the context's instance replaces the freshly fetched
					' one, so each asset is one object per context.
					If Not Me.ActiveContext Is Nothing Then
						newEntity = DirectCast(Me.ActiveContext.[Get](newEntity), AssetEntity)
					End If
					Me.Asset = newEntity
				Else
					' The flag defaults to True (see InitClassMembers). An empty new AssetEntity
					' is assigned when a lookup actually ran, or when none ran and no asset is
					' held. An asset already held is kept when lazy loading was skipped.
					If Me._assetReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._asset Is Nothing) Then
							Me.Asset = newEntity
						End If
					Else
						Me.Asset = Nothing
					End If
				End If
				' The flag follows success only. After a failed lookup the next read tries again,
				' even if an empty new entity was assigned above.
				Me._alreadyFetchedAsset = wasSuccesful

				If Me.ParticipatesInTransaction AndAlso Not wasSuccesful Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			' This can be Nothing when AssetReturnsNewIfNotFound is False and no asset was found.
			Return _asset
		End Function


		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only an asset already held gets the context; nothing is loaded here.
			If Not (_asset Is Nothing) Then
				_asset.ActiveContext = Me.ActiveContext
			End If
		End Sub


		''' <summary>Performs the insert action of a new entity to the persistent storage.</summary>
		''' <returns>true if the entity could be inserted succesfully to the persistent storage, otherwise false</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' Each save creates a new DAO and passes the current transaction, which is Nothing
			' outside one.
			Dim dao As AssetDepreciationDAO = DirectCast(Me.CreateDAOInstance(), AssetDepreciationDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function


		''' <summary>Performs the update action of an existing entity to the persistent storage.</summary>
		''' <returns>true if the entity could be saved succesfully to the persistent storage, otherwise false</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As AssetDepreciationDAO = DirectCast(Me.CreateDAOInstance(), AssetDepreciationDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function


		''' <summary>Updates the entity into the persistent storage using a filter.</summary>
		''' <param name="updateRestriction">Filter in predicate form, to limit the elements to update</param>
		''' <returns>true if the entity could be saved succesfully to the persistent storage, otherwise false</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As AssetDepreciationDAO = DirectCast(Me.CreateDAOInstance(), AssetDepreciationDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function


		''' <summary>Sets the fields and IsNew property to their initial state. Used by all constructors</summary>
		''' <param name="validatorToUse">The validator object for this AssetDepreciationEntity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()

			Me.Fields = Me.CreateFields()
			' A new entity is inserted, not updated, when saved.
			Me.IsNew = True

			Me.Validator = validatorToUse

			InitClassMembers()

			OnInitialized()
		End Sub


		''' <summary>Creates the Field objects of this Entity type, stores them in the fields collection, so the Entity Fields can be used in code.</summary>
		''' <remarks>Is called by code in constructors or after deserialization</remarks>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetDepreciationEntity)
		End Function


		''' <summary>Creates a new transaction object with the name specified</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new ITypeDefaultValue object, responsible for returning the default values for fields.</summary>
		''' <returns>the ITypeDefaultValue implementation to use.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Returns a dictionary list of the current related data, so related entities and related entity collections.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)


			' This reads the field, not the Asset property, so no lazy load is started. The
			' "Asset" key is always present and its value may be Nothing.
			toReturn.Add("Asset", _asset)

			Return toReturn
		End Function


		''' <summary>Initializes the class and fetches the data of the entity with the PK specified.</summary>
		''' <param name="strAssetDepreciationId">PK value of the entity to fetch</param>
		''' <param name="validator">The validator object for this AssetDepreciationEntity.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Protected Overridable Sub InitClassFetch(ByVal strAssetDepreciationId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()

			Me.Validator = validator
			' Here the members are initialized before the fields are created, which is the reverse
			' of the order in InitClassEmpty.
			InitClassMembers()
			Me.Fields = Me.CreateFields()

			' Fetch returns False when no row has that id. IsNew then stays True, so a later save
			' inserts instead of updating.
			Dim fetchResult As Boolean = Fetch(strAssetDepreciationId, prefetchPathToUse, Nothing, Nothing)
			Me.IsNew = (Not fetchResult)

			OnInitialized()
		End Sub


		''' <summary>Initializes the member variables of this entity, using defaults.</summary>
		Private Sub InitClassMembers()
			_asset = Nothing
			' By default a missing asset yields an empty new AssetEntity rather than Nothing.
			_assetReturnsNewIfNotFound = True
			_alwaysFetchAsset = False
			_alreadyFetchedAsset = False

			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub


		''' <summary>Sets up the custom properties hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' One empty dictionary is kept per field, keyed by property name. A field added to the
			' entity needs its own entry here.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAssetDepreciationId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAssetId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDepreciateUntil", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecDepreciationValue", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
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


		''' <summary>Removes the sync logic for member _asset</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAsset(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' This unhooks the property-changed handler from the old asset. When resetFKFields is
			' set, it also resets StrAssetId. "AssetDepreciation" is the same role name the Asset
			' setter passes to the asset.
			Me.PerformDesetupSyncRelatedEntity(_asset, New PropertyChangedEventHandler(AddressOf OnAssetPropertyChanged), "Asset", Relations.AssetEntityUsingStrAssetId, True, signalRelatedEntity, "AssetDepreciation", resetFKFields, New Integer() {(CInt(AssetDepreciationFieldIndex.StrAssetId))})
			_asset = Nothing
		End Sub

		''' <summary>setups the sync logic for member _asset</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAsset(ByVal relatedEntity As IEntity)
			' Assigning the instance already held returns early, so the old asset is not desynced
			' and synced again.
			If _asset Is relatedEntity Then
				Return
			End If

			' The old asset is detached, signalled and its FK reset before the new one is
			' attached.
			DesetupSyncAsset(True, True)
			_asset = DirectCast(relatedEntity, AssetEntity)
			' The current fetched flag is handed on to the sync.
			Me.PerformSetupSyncRelatedEntity(_asset, New PropertyChangedEventHandler(AddressOf OnAssetPropertyChanged), "Asset", Relations.AssetEntityUsingStrAssetId, True, _alreadyFetchedAsset, New String() {})


		End Sub

		''' <summary>Handles property changed events of related entities and sets its own fields accordingly, to keep the PK/FK relationship in sync.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnAssetPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select

		End Sub

		''' <summary>Fetches the entity from the persistent storage. FOR INTERNAL USE only!</summary>
		''' <param name="strAssetDepreciationId">PK value for AssetDepreciation which data should be fetched into this AssetDepreciation object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, if specified.</param>
		''' <param name="contextToUse">The context to use, if specified.</param>
		''' <param name="excludedIncludedFields">The optional column filter specification.</param>
		Private Function Fetch(ByVal strAssetDepreciationId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

			' OnFetchComplete always runs, even when the DAO throws.
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' The id is written straight into the field, without the property setter, so the
				' DAO fetch can key on it.
				DirectCast(Me.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strAssetDepreciationId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' True only when the DAO left the fields in the Fetched state; a missing row
				' returns False.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
		End Function


		''' <summary>Creates a new instance of the DAO class for this entity</summary>
		''' <returns>the requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateAssetDepreciationDAO()
		End Function


		''' <summary>Creates a new instance of the related FactoryClasses.EntityFactory for this entity</summary>
		''' <returns>The EntityFactory instance to produce entities of type AssetDepreciationEntity</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New AssetDepreciationEntityFactory()
		End Function


		''' <summary>Creates a new relations object for this entity.</summary>
		Public Shared ReadOnly Property Relations() As AssetDepreciationRelations
			Get
				' A new relations object is built on every call.
				Return New AssetDepreciationRelations()
			End Get
		End Property

		''' <summary>Gets the custom properties of this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets the related entity(s) of type 'AssetEntity' using a relation of type 'many-to-one'</summary>
		''' <returns>A prefetch path element object, which facilitates adding nested prefetch paths for underlying related entities as well.</returns>
		Public Shared ReadOnly Property PrefetchPathAsset() As IPrefetchPathElement
			Get
				' GetRelationsForField("Asset") returns exactly one relation, so index 0 is that
				' relation.
				Return New PrefetchPathElement(CType(New AssetCollection(), IEntityCollection), CType(GetRelationsForField("Asset")(0), IEntityRelation), CInt(EntityType.AssetDepreciationEntity), CInt(EntityType.AssetEntity), 0, Nothing, Nothing, Nothing, "Asset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property


#Region "Custom Properties"
		''' <summary>Returns the full name of this entity.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "AssetDepreciationEntity"
			End Get
		End Property

		''' <summary>Returns the custom properties for this entity stored in its FieldInfo object
		''' Which were defined in this entity's definition in the ORM designer.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable per field. Only used in entity fetches, which adds the elements of the hashtable to the resultset as well. Is especially handy
		''' in views when you're using formulas</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable per field. which were defined in this entity's definition in the ORM designer.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property


#End Region


#Region "Class Property Declarations"
		''' <summary>Maps to field of type: System.Int32</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' CntId has no setter, so it can only be filled by a fetch.
				Return CType(GetValue(AssetDepreciationFieldIndex.CntId, True), System.Int32)
			End Get
		End Property

		''' <summary>Maps to field of type: System.String</summary>
		Public Overridable Property StrAssetDepreciationId() As System.String
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.StrAssetDepreciationId, True), System.String)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.StrAssetDepreciationId, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.DateTime</summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.DtmDate, True), System.DateTime)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.DtmDate, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.String</summary>
		Public Overridable Property StrAssetId() As System.String
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.StrAssetId, True), System.String)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.StrAssetId, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.DateTime</summary>
		Public Overridable Property DtmDepreciateUntil() As System.DateTime
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.DtmDepreciateUntil, True), System.DateTime)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.DtmDepreciateUntil, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.Double</summary>
		Public Overridable Property DecDepreciationValue() As System.Double
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.DecDepreciationValue, True), System.Double)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.DecDepreciationValue, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.String</summary>
		Public Overridable Property StrOriginalDocument() As System.String
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.StrOriginalDocument, True), System.String)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.StrOriginalDocument, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.String</summary>
		Public Overridable Property StrOriginalDocumentType() As System.String
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.StrOriginalDocumentType, True), System.String)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.StrOriginalDocumentType, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.String</summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.StrRemarks, True), System.String)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.StrRemarks, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.Boolean</summary>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.BlnPosted, True), System.Boolean)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.DateTime, is nullable: True</summary>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of System.DateTime)
			Get
				' GetValue is called with False here, and a Nothing result becomes an empty
				' Nullable instead of being cast.
				Dim _value As Object = GetValue(AssetDepreciationFieldIndex.DtmPostedDate, False)
				If _value Is Nothing Then
					Return Nothing
				End If
				Return CType(_value, System.Nullable(Of System.DateTime))
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.String</summary>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.StrGeneralLedgerId, True), System.String)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.Boolean</summary>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.BlnVoid, True), System.Boolean)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.Int16</summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.SintRecVer, True), System.Int16)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.DateTime</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.DtmDateEntered, True), System.DateTime)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.String</summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.StrUserName, True), System.String)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.String</summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.StrTerminalName, True), System.String)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary>Maps to field of type: System.String</summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(GetValue(AssetDepreciationFieldIndex.StrVer, True), System.String)
			End Get
			Set
				SetValue(AssetDepreciationFieldIndex.StrVer, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the related AssetEntity instance. The getter will automatically fetch the entity if no instance is present.
		''' Setting this property will synchronize the FK value exposed by this entity to the PK value of the assigned entity or, in case of a deletion, 
		''' reset the field value exposed by this entity. If there was an entity assigned before the set operation to this parent entity, the 
		''' entity will be unset/desynchronized by calling its UnsetRelatedEntity method.</summary>
		<Browsable(False)> _
		Public Overridable Property Asset() As AssetEntity
			Get
				Return Me.GetSingleAsset(False)
			End Get
			Set
				' While deserializing, the sync is set up directly. Otherwise the asset's own
				' SetRelatedEntity or UnsetRelatedEntity is called, and that call leads back into
				' this entity.
				If Me.IsDeserializing Then
					SetupSyncAsset(value)
				Else
					' Assigning Nothing when no asset is held does nothing.
					If value Is Nothing Then
						If _asset IsNot Nothing Then
							_asset.UnsetRelatedEntity(Me, "AssetDepreciation")
						End If
					ElseIf _asset IsNot value Then
						value.SetRelatedEntity(Me, "AssetDepreciation")
					End If
				End If

			End Set
		End Property


		<Browsable(False)> _
		Public Property AlwaysFetchAsset() As Boolean
			Get
				Return _alwaysFetchAsset
			End Get
			Set
				_alwaysFetchAsset = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAsset() As Boolean
			Get
				Return _alreadyFetchedAsset
			End Get
			Set
				' Going from True to False drops the cached asset so the next read fetches again.
				' Setting True loads nothing.
				If _alreadyFetchedAsset AndAlso Not value Then
					_asset = Nothing
				End If
				_alreadyFetchedAsset = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AssetReturnsNewIfNotFound() As Boolean
			Get
				Return _assetReturnsNewIfNotFound
			End Get
			Set
				_assetReturnsNewIfNotFound = value
			End Set
		End Property

#End Region


#Region "LLBLGenProEntityTypeValue"
		''' <summary>Gets the type of the inheritance hierarchy this entity is in.</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property
		''' <summary>Property which returns true if this object is a subtype.</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property
		''' <summary>Property which returns the Enum value of the enumeration this Entity represents.</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.AssetDepreciationEntity)
			End Get
		End Property
#End Region

		''' <summary>Member names</summary>
		Public NotInheritable Class MemberNames

			''' <summary>Member name Asset</summary>
			Public Shared ReadOnly Asset As String = "Asset"

			''' <summary>
			''' The private constructor keeps MemberNames from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
