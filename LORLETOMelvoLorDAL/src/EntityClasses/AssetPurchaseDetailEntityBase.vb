Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the AssetPurchaseDetailEntity class.
	''' </summary>
	<Serializable()>
	Public MustInherit Class AssetPurchaseDetailEntityBase
		Inherits CommonEntityBase

#Region " Class Member Declarations "
		Private WithEvents _asset As AssetEntity
		Private _alwaysFetchAsset As Boolean, _alreadyFetchedAsset As Boolean, _assetReturnsNewIfNotFound As Boolean
		Private WithEvents _assetPurchase As AssetPurchaseEntity
		Private _alwaysFetchAssetPurchase As Boolean, _alreadyFetchedAssetPurchase As Boolean, _assetPurchaseReturnsNewIfNotFound As Boolean

#End Region

#Region "Custom Property Hashtable Setup"

		'''<summary>Dictionary with the custom property information, for the Entity this instance is for. Is shared over all instances of this type</summary>
		Private Shared _customProperties As Dictionary(Of String, String)

		''' <summary>Dictionary with per fieldname a dictionary of custom properties. Is shared over all instances of this type</summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region


		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class, AssetPurchaseDetailEntity, is constructed</summary>
		Shared Sub New()
			' Runs once per type, before any instance exists, so the shared dictionaries are never
			' Nothing for instance code.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>
		''' CTor. Initializes class with empty data, for a new entity.
		''' </summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary>
		''' CTor. Initializes class with PK. It will find the entity in the database with the PK specified.
		''' </summary>
		Public Sub New(ByVal strAssetPurchaseId As System.String, ByVal intLineNo As System.Int32)
			' A missing row raises no error. The entity comes back with IsNew True.
			Me.InitClassFetch(strAssetPurchaseId, intLineNo, Nothing, Nothing)
		End Sub


		''' <summary>
		'''  CTor. Initializes the class with the passed in PK. It will find the entity in the database with the PK specified, with a set prefetch path
		'''</summary>
		Public Sub New(ByVal strAssetPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strAssetPurchaseId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor. Initializes the class with the passed in PK. It will find the entity in the database with the PK specified and will use the 
		''' specified validator for the entity.
		''' </summary>
		Public Sub New(ByVal strAssetPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator)
			Me.InitClassFetch(strAssetPurchaseId, intLineNo, validator, Nothing)
		End Sub


		''' <summary>
		''' Private CTor for deserialization
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			'__LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			'__LLBLGENPRO_USER_CODE_REGION_END
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructorAdditionalCode
			' __LLBLGENPRO_USER_CODE_REGION_END

			Me._asset = CType(info.GetValue("_asset", GetType(AssetEntity)), AssetEntity)
			' A restored asset gets the AfterSave handler attached here, so a later save of the
			' asset still notifies this line.
			If (Not Me._asset Is Nothing) Then
				AddHandler Me._asset.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._assetReturnsNewIfNotFound = info.GetBoolean("_assetReturnsNewIfNotFound")
			Me._alwaysFetchAsset = info.GetBoolean("_alwaysFetchAsset")
			Me._alreadyFetchedAsset = info.GetBoolean("_alreadyFetchedAsset")

			Me._assetPurchase = CType(info.GetValue("_assetPurchase", GetType(AssetPurchaseEntity)), AssetPurchaseEntity)
			' The restored purchase gets the same AfterSave handler. Nothing is skipped.
			If (Not Me._assetPurchase Is Nothing) Then
				AddHandler Me._assetPurchase.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._assetPurchaseReturnsNewIfNotFound = info.GetBoolean("_assetPurchaseReturnsNewIfNotFound")
			Me._alwaysFetchAssetPurchase = info.GetBoolean("_alwaysFetchAssetPurchase")
			Me._alreadyFetchedAssetPurchase = info.GetBoolean("_alreadyFetchedAssetPurchase")

			' Field and persistence info is fixed up only after all link members are restored.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructorEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Performs the desync setup when a FK field has been changed. The related entity (if any) referenced by the FK field which changed
		''' will be dereferenced (or unset).</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed foreign key makes the cached related entity stale. It is unlinked with
			' signalRelatedEntity True so the other side drops this entity too.
			Select Case CType(fieldIndex, AssetPurchaseDetailFieldIndex)
				Case AssetPurchaseDetailFieldIndex.StrAssetPurchaseId
					' resetFKFields is False because the key field already holds the new value the
					' caller just set. Resetting it would undo that change.
					Me.DesetupSyncAssetPurchase(True, False)
					' Clearing the flag makes the next AssetPurchase read load the purchase for
					' the new StrAssetPurchaseId.
					Me._alreadyFetchedAssetPurchase = False
				Case AssetPurchaseDetailFieldIndex.StrAssetId
					Me.DesetupSyncAsset(True, False)
					' Clearing the flag makes the next Asset read load the asset for the new
					' StrAssetId.
					Me._alreadyFetchedAsset = False
				Case Else
					' Fields that are not foreign keys of this entity are handed on unchanged.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance for this hierarchy.</summary>
		''' <returns>ipr for hierarchies with more than one type in it</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			' __LLBLGENPRO_USER_CODE_REGION_START GetInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>Processes additional work which is necessary after the synchronization with a dataset, read from a persistent storage. For example,
		''' it's necessary to re-establish the relations to other entities, managed by Me. </summary>
		Protected Overrides Sub PostReadXmlFixups()
			' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixups
			' __LLBLGENPRO_USER_CODE_REGION_END

			Me._alreadyFetchedAsset = (Not (Me._asset Is Nothing))
			' After reading XML, a related entity that is present counts as fetched and is not
			' reloaded, and an absent one is loaded on first access.
			Me._alreadyFetchedAssetPurchase = (Not (Me._assetPurchase Is Nothing))
		End Sub

		''' <summary> Creates a <see cref="RelationCollection">RelationCollection</see> with the relations this entity has.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return Me.GetRelationsForField(fieldName)
		End Function

		''' <summary> Creates a <see cref="RelationCollection">RelationCollection</see> with the relations this entity has.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "Asset"
					toReturn.Add(Relations.AssetEntityUsingStrAssetId)
				Case "AssetPurchase"
					toReturn.Add(Relations.AssetPurchaseEntityUsingStrAssetPurchaseId)
				' An unknown field name returns an empty collection instead of throwing.
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>
		''' ISerializable member. Does custom serialization so related entities are only stored when this entity isn't marked for deletion.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim toSerialize As IEntity = Nothing
			Dim referredEntity As IEntityCollection = Nothing
			toSerialize = Nothing
			toSerialize = Nothing

			toSerialize = Nothing
			' A line marked for deletion writes Nothing for its related entities, so they are not
			' carried along with it. The key is still written because the deserializing
			' constructor reads every key unconditionally.
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._asset
			End If
			' The key names written here must match the ones read in the deserialization
			' constructor. A renamed or missing key makes GetValue or GetBoolean throw.
			info.AddValue("_asset", toSerialize)
			info.AddValue("_assetReturnsNewIfNotFound", Me._assetReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAsset", Me._alwaysFetchAsset)
			info.AddValue("_alreadyFetchedAsset", Me._alreadyFetchedAsset)

			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._assetPurchase
			End If
			' Same rule for the purchase: Nothing when marked for deletion, and the key names must
			' match the constructor.
			info.AddValue("_assetPurchase", toSerialize)
			info.AddValue("_assetPurchaseReturnsNewIfNotFound", Me._assetPurchaseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAssetPurchase", Me._alwaysFetchAssetPurchase)
			info.AddValue("_alreadyFetchedAssetPurchase", Me._alreadyFetchedAssetPurchase)

			' The base data is written after this entity's own keys, and the base deserializing
			' constructor reads its part first. Key names, not order, keep them apart.
			MyBase.GetObjectData(info, context)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfoEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>
		''' Sets the related entity property to the entity specified. If the propertyname specified is "Other", the related entity is set to the
		''' OtherElement of this object.
		''' </summary>
		''' <param name="propertyName">Name of the property for which the related entity should be set</param>
		''' <param name="entity">Entity to set as the related entity of this entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Asset"
					' The flag is set before the assignment, so a later Asset read returns the
					' given entity and does not lazy-load over it.
					Me._alreadyFetchedAsset = True
					Me.Asset = CType(entity, AssetEntity)
				Case "AssetPurchase"
					' Set first so a later AssetPurchase read does not replace the given purchase
					' with a fresh fetch.
					Me._alreadyFetchedAssetPurchase = True
					Me.AssetPurchase = CType(entity, AssetPurchaseEntity)
				Case Else

			End Select
		End Sub

		''' <summary>
		''' Sets the related entity property to the entity specified. If the propertyname specified is "Other", the related entity is set to the
		''' OtherElement of this object with a setting of 'signalRelatedEntityManyToOne' to false
		''' </summary>
		''' <param name="relatedEntity">Entity to set as the related entity of this entity</param>
		''' <param name="fieldName">Name of the fieldname to set the related entity for.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Asset"
					Me.SetupSyncAsset(relatedEntity)
				Case "AssetPurchase"
					Me.SetupSyncAssetPurchase(relatedEntity)
				Case Else

			End Select
		End Sub

		''' <summary>
		''' Unsets the related entity property to the entity specified. 
		''' If the propertyname specified is "Other", the related entity is set to the OtherElement of this object.
		''' </summary>
		''' <param name="relatedEntity">Entity to unset</param>
		''' <param name="fieldName">Name of the field to set the related entity to null for.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Asset"
					' This call comes from the related side, so it is not signalled back (False),
					' which would call that side again. The StrAssetId field is reset (True)
					' because the link is being removed.
					Me.DesetupSyncAsset(False, True)
				Case "AssetPurchase"
					' Same as for Asset: the other side started the unlink, so only the local
					' StrAssetPurchaseId field is reset.
					Me.DesetupSyncAssetPurchase(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>
		''' Gets a list of all entities this entity references, one-to-many (so those which won't raise events to this). Used for recursive saves.
		''' </summary>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' __LLBLGENPRO_USER_CODE_REGION_START GetIEntityDependingOnThis
			Dim toReturn As New List(Of IEntity)()
			' Empty because this entity has no one-to-many relations.
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Gets a list of all entities this entity references, many-to-one (so those which will raise events to this one). 
		''' Used for recursive saves.
		''' </summary>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' __LLBLGENPRO_USER_CODE_REGION_START GetDependentIEntities
			Dim toReturn As New List(Of IEntity)()
			' Only already-loaded related entities are listed. _asset is read directly, so no lazy
			' fetch happens here.
			If Not Me._asset Is Nothing Then
				toReturn.Add(Me._asset)
			End If
			If Not Me._assetPurchase Is Nothing Then
				toReturn.Add(Me._assetPurchase)
			End If
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Gets a list of all entity collections which contain entities which are related 
		''' to this entity.
		''' </summary>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' __LLBLGENPRO_USER_CODE_REGION_START GetMemberEntityCollections
			Dim toReturn As New List(Of IEntityCollection)()
			' Empty because this entity holds no related entity collections.
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>
		''' Fetches the contents of this entity from the persistent storage using the primary key field values.
		''' </summary>
		Public Function FetchUsingPK(ByVal strAssetPurchaseId As System.String, ByVal intLineNo As System.Int32) As Boolean
			Return Me.FetchUsingPK(strAssetPurchaseId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Fetches the contents of this entity from the persistent storage using the primary key field values.
		''' </summary>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		Public Function FetchUsingPK(ByVal strAssetPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strAssetPurchaseId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>
		''' Fetches the contents of this entity from the persistent storage using the primary key field values.
		''' </summary>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to read from, and enlist if it's a transacted context.</param>
		Public Function FetchUsingPK(ByVal strAssetPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Me.Fetch(strAssetPurchaseId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>
		''' Fetches the contents of this entity from the persistent storage using the primary key field values.
		''' </summary>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to read from, and enlist if it's a transacted context.</param>
		''' <param name="excludedIncludedFields">An ExcludeIncludeFieldsList instance which indicates which fields to specifically skip during the fetch operation or which to include in the fetch operation.</param>
		Public Function FetchUsingPK(ByVal strAssetPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strAssetPurchaseId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches this entity from the persistent storage</summary>
		''' <returns>true if Refetch succeeded or false when the refetch failed, which occurs when the entity doesn't exist anymore in the persistent storage.</returns>
		Public Overrides Function Refetch() As Boolean
			' The row is read again by the current StrAssetPurchaseId and IntLineNo. If those were
			' changed in memory, a different row, or none, is loaded.
			Return Me.Fetch(Me.StrAssetPurchaseId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Determines if the value of the field at the fieldIndex passed in, is null or not. This method can be used by inheriting classes to determine
		''' whether a field is null, when it has to be determined if that's The case, without using the Fields collection.
		''' </summary>
		''' <param name="fieldIndex">Index of the field to test if that's null or not.</param>
		''' <returns>true if the value of the field with the index passed in is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As AssetPurchaseDetailFieldIndex) As Boolean
			Return MyBase.Fields.Item(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Determines if the current value of the field at the fieldIndex passed in, is null or not. This method can be used by inheriting classes to determine
		''' whether a field is null, when it has to be determined if that's The case, without using the Fields collection.
		''' </summary>
		''' <param name="fieldIndex">Index of the field to test if that's null or not.</param>
		''' <returns>true if the current value of the field with the index passed in is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As AssetPurchaseDetailFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary> Gets a list of all relations this type of entity has to other entity types.</summary>
		''' <returns>A List with IEntityRelation objects, holding the relations this entity type has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' __LLBLGENPRO_USER_CODE_REGION_START GetAllRelations
			Return New AssetPurchaseDetailRelations().GetAllRelations()
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function


		'''<summary> Retrieves the related entity of type 'AssetEntity', using a relation of type 'm:1'. Contained in RelationClasses.EntityRelations.</summary>
		''' <returns>A fetched entity of type 'AssetEntity'</returns>
		Public Overridable Function GetSingleAsset() As AssetEntity
			Return Me.GetSingleAsset(False)
		End Function


		''' <summary>Retrieves the related entity of type 'AssetEntity', using a relation of type 'm:1'. Contained in RelationClasses.EntityRelations.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'AssetEntity'</returns>
		Public Overridable Function GetSingleAsset(ByVal forceFetch As Boolean) As AssetEntity
			' Lazy load runs only when the link was never loaded, when forceFetch is set, or when
			' AlwaysFetchAsset is on. It never runs while serializing, deserializing or in design
			' mode, so writing or reading this object cannot trigger a database query. In every
			' other case the cached _asset is returned as is.
			If ((Not Me._alreadyFetchedAsset) Or forceFetch Or Me._alwaysFetchAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AssetEntityUsingStrAssetId)
				Dim newEntity As AssetEntity = New AssetEntity()
				' The placeholder joins this entity's transaction before the fetch, so the fetch
				' reads inside that transaction. It is taken out again below when the fetch finds
				' nothing.
				If (Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If (shouldProcess) Then
					fetchResult = newEntity.FetchUsingPK(Me.StrAssetId)
				End If
				If fetchResult Then
					' With an active context, Get hands back the instance the context already
					' tracks for this row, so one row maps to one object within that context.
					If (Not Me.ActiveContext Is Nothing) Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), AssetEntity)
					End If
					' This assignment goes through the Asset setter, which passes the link to the
					' related entity instead of writing _asset directly.
					Me.Asset = newEntity
				Else
					' When nothing was found and ReturnsNewIfNotFound is on (it is True after
					' InitClassMembers), the caller gets a new empty AssetEntity instead of
					' Nothing.
					If (Me._assetReturnsNewIfNotFound) Then
						' If lazy loading was refused, an asset already linked is kept and the
						' placeholder is only used when none is linked. A refused load therefore
						' never replaces a link set in code.
						If (shouldProcess OrElse (Not shouldProcess AndAlso Me._asset Is Nothing)) Then
							Me.Asset = newEntity
						End If
					Else
						Me.Asset = Nothing
					End If
				End If
				' The flag takes the fetch result, not True. If the asset row is missing, or lazy
				' loading was refused, the next read of Asset queries again instead of keeping the
				' empty placeholder.
				Me._alreadyFetchedAsset = fetchResult
				If (Me.ParticipatesInTransaction AndAlso Not fetchResult) Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._asset
		End Function

		''' <summary>Retrieves the related entity of type 'AssetPurchaseEntity', using a relation of type 'm:1'. Contained in RelationClasses.EntityRelations.</summary>
		''' <returns>A fetched entity of type 'AssetPurchaseEntity'</returns>
		Public Overridable Function GetSingleAssetPurchase() As AssetPurchaseEntity
			Return Me.GetSingleAssetPurchase(False)
		End Function


		''' <summary>Retrieves the related entity of type 'AssetPurchaseEntity', using a relation of type 'm:1'. Contained in RelationClasses.EntityRelations.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'AssetPurchaseEntity'</returns>
		Public Overridable Function GetSingleAssetPurchase(ByVal forceFetch As Boolean) As AssetPurchaseEntity
			' Same lazy-load rules as GetSingleAsset: load only when not yet fetched, forced or
			' always-fetch, and never while serializing, deserializing or in design mode.
			If ((Not Me._alreadyFetchedAssetPurchase) Or forceFetch Or Me._alwaysFetchAssetPurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AssetPurchaseEntityUsingStrAssetPurchaseId)
				Dim newEntity As AssetPurchaseEntity = New AssetPurchaseEntity()
				' The placeholder is enlisted before the fetch and removed below if nothing was
				' found. On success it stays in the transaction.
				If (Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If (shouldProcess) Then
					fetchResult = newEntity.FetchUsingPK(Me.StrAssetPurchaseId)
				End If
				If fetchResult Then
					If (Not Me.ActiveContext Is Nothing) Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), AssetPurchaseEntity)
					End If
					Me.AssetPurchase = newEntity
				Else
					If (Me._assetPurchaseReturnsNewIfNotFound) Then
						' A refused load keeps an existing AssetPurchase link, and the empty
						' placeholder is only used when none is set.
						If (shouldProcess OrElse (Not shouldProcess AndAlso Me._assetPurchase Is Nothing)) Then
							Me.AssetPurchase = newEntity
						End If
					Else
						Me.AssetPurchase = Nothing
					End If
				End If
				' A not-found or refused load leaves the flag False, so the next AssetPurchase
				' read queries again.
				Me._alreadyFetchedAssetPurchase = fetchResult
				If (Me.ParticipatesInTransaction AndAlso Not fetchResult) Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._assetPurchase
		End Function

		''' <summary>
		''' Adds the internals to the active context, necessary for a proper and successful save of the entity.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			' Related entities that are loaded join this entity's context. Unloaded ones are
			' skipped.
			If Not Me._asset Is Nothing Then
				Me._asset.ActiveContext = Me.ActiveContext
			End If
			If Not Me._assetPurchase Is Nothing Then
				Me._assetPurchase.ActiveContext = Me.ActiveContext
			End If
		End Sub


		''' <summary>Inserts the entity in the persistent storage. No concurrency check is performed, the entity is saved in the persistent storage no matter what the current
		'''  value in the storage is. When the save action succeeded, the entity is made non-dirty.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As AssetPurchaseDetailDAO = CType(Me.CreateDAOInstance(), AssetPurchaseDetailDAO)
			' The insert runs in this entity's transaction when there is one.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function


		''' <summary>
		''' Updates the entity in the persistent storage. No concurrency check is performed, the entity will always be updated. When the update action succeeded, the entity is made non-dirty.
		''' </summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As AssetPurchaseDetailDAO = CType(Me.CreateDAOInstance(), AssetPurchaseDetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function


		''' <summary>
		''' Updates the entity in the persistent storage. No concurrency check is performed, the entity will always be updated. When the update action succeeded, the entity is made non-dirty.
		''' </summary>
		''' <param name="updateRestriction">Predicate expression which defines a filter condition for the update statement to be executed</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As AssetPurchaseDetailDAO = CType(Me.CreateDAOInstance(), AssetPurchaseDetailDAO)
			' The restriction is added to the update's filter, limiting which stored row is
			' updated.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function


		''' <summary>
		''' CTor, meant to be used by CTor's of this and subclasses. Initializes empty class with validator specified, for a new entity</summary>
		''' <param name="validatorToUse">validator to use for this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()
			Me.Fields = Me.CreateFields()
			' An empty entity is always new, so a save inserts it.
			Me.IsNew = True

			Me.Validator = validatorToUse
			Me.InitClassMembers()

			Me.OnInitialized()
		End Sub

		''' <summary>
		''' Creates a new IEntityFields object, ready to load data into.
		''' </summary>
		''' <returns>Fully prepared IEntityFields instance</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetPurchaseDetailEntity)
		End Function


		''' <summary>
		''' Creates a new transaction object
		''' </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function


		''' <summary> Creates a new instance of the factory related to this entity </summary>
		''' <returns>Fully constructed type default value provider specific to this entity</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function


		''' <summary>
		''' Gets all related data objects which are directly related to this entity. They will be returned mapped by field index.
		''' </summary>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' The fields are read directly, so no lazy load is triggered. Values may be Nothing.
			toReturn.Add("Asset", Me._asset)
			toReturn.Add("AssetPurchase", Me._assetPurchase)
			Return toReturn
		End Function


		''' <summary>Initializes the class with the passed in PK. It will find the entity in the database with the PK specified.
		''' If the entity specified isn't present in the database, the passed in field array (with PK fields containing the sought after PK elements)
		''' will be updated with the field values from this entity for the not-PK fields. This method is used for transaction supportive Fetch. </summary>
		''' <param name="strAssetPurchaseId">PK value for AssetPurchaseDetail which data should be fetched into this AssetPurchaseDetail object</param>
		''' <param name="intLineNo">PK value for AssetPurchaseDetail which data should be fetched into this AssetPurchaseDetail object</param>
		''' <param name="validator">The custom validator object for this AssetPurchaseDetailEntity</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strAssetPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.OnInitializing()

			Me.Validator = validator
			Me.InitClassMembers()
			' The fields are created after InitClassMembers here, unlike InitClassEmpty, but both
			' run before the fetch that fills them.
			Me.Fields = Me.CreateFields()

			Dim wasSuccesful As Boolean = Me.Fetch(strAssetPurchaseId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' If the row is not found, the entity is marked new while still holding the requested
			' key values, so a save would insert it with those keys.
			Me.IsNew = Not wasSuccesful
			Me.OnInitialized()
		End Sub

		''' <summary>
		'''  Initializes the members, after a clone or deserialization.
		''' </summary>
		Private Sub InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._asset = Nothing
			' Defaults to True, so lazy reads of a missing asset return an empty entity and not
			' Nothing.
			Me._assetReturnsNewIfNotFound = True
			Me._alwaysFetchAsset = False
			Me._alreadyFetchedAsset = False

			Me._assetPurchase = Nothing
			' Defaults to True, with the same effect for a missing purchase.
			Me._assetPurchaseReturnsNewIfNotFound = True
			Me._alwaysFetchAssetPurchase = False
			Me._alreadyFetchedAssetPurchase = False

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembersPost
			Me.PerformDependencyInjection()
			Me.OnInitClassMembersComplete()
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Fills the dictionaries for custom properties and field custom properties </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Shared over all instances and filled once by the static constructor. Changes made
			' through CustomProperties are seen by every instance.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each field gets its own empty dictionary. The keys must match the field names used
			' by the property declarations.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAssetPurchaseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrSerial", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAssetId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitAbbreviation", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecForeignCurrencyCost", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCost", fieldHashtable)
		End Sub
#End Region


		''' <summary> Removes the sync logic for member _asset</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAsset(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._asset, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAssetPropertyChanged), "Asset", AssetPurchaseDetailEntity.Relations.AssetEntityUsingStrAssetId, True, signalRelatedEntity, "AssetPurchaseDetail", resetFKFields, New Integer() {CInt(AssetPurchaseDetailFieldIndex.StrAssetId)})
			' The field is cleared only after PerformDesetupSyncRelatedEntity, which still needs
			' the old instance to detach the handler.
			Me._asset = Nothing
		End Sub

		''' <summary> setups the sync logic for member _asset</summary>
		''' <param name="relatedEntity">Related entity to sync to</param>
		Private Sub SetupSyncAsset(ByVal relatedEntity As IEntity)
			' Re-setting the same instance does nothing, so the link is not torn down and rebuilt
			' with its key field reset.
			If Not Me._asset Is relatedEntity Then
				' The old asset is released first, signalled and with its key field reset, before
				' the new one is stored. This keeps one asset per line.
				Me.DesetupSyncAsset(True, True)
				Me._asset = CType(relatedEntity, AssetEntity)
				' _alreadyFetchedAsset is passed in its current state. SetRelatedEntityProperty
				' sets it to True before it assigns.
				Me.PerformSetupSyncRelatedEntity(Me._asset, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAssetPropertyChanged), "Asset", Relations.AssetEntityUsingStrAssetId, True, Me._alreadyFetchedAsset, New String() {})
			End If
		End Sub

		''' <summary> Handles property changed events of an related entity of type 'AssetEntity'. These events are only handled if the propertyname matches a property from the related entity.</summary>
		Private Sub OnAssetPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' do nothing, base class will handle it.
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _assetPurchase</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAssetPurchase(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._assetPurchase, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAssetPurchasePropertyChanged), "AssetPurchase", AssetPurchaseDetailEntity.Relations.AssetPurchaseEntityUsingStrAssetPurchaseId, True, signalRelatedEntity, "AssetPurchaseDetail", resetFKFields, New Integer() {CInt(AssetPurchaseDetailFieldIndex.StrAssetPurchaseId)})
			' Cleared after the desync call, which still needs the old reference.
			Me._assetPurchase = Nothing
		End Sub

		''' <summary> setups the sync logic for member _assetPurchase</summary>
		''' <param name="relatedEntity">Related entity to sync to</param>
		Private Sub SetupSyncAssetPurchase(ByVal relatedEntity As IEntity)
			' The identity check prevents a rebuild, and with it a key reset, when the same
			' purchase is assigned again.
			If Not Me._assetPurchase Is relatedEntity Then
				' The previous purchase is released and its key field reset before the new one is
				' stored.
				Me.DesetupSyncAssetPurchase(True, True)
				Me._assetPurchase = CType(relatedEntity, AssetPurchaseEntity)
				Me.PerformSetupSyncRelatedEntity(Me._assetPurchase, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAssetPurchasePropertyChanged), "AssetPurchase", Relations.AssetPurchaseEntityUsingStrAssetPurchaseId, True, Me._alreadyFetchedAssetPurchase, New String() {})
			End If
		End Sub

		''' <summary> Handles property changed events of an related entity of type 'AssetPurchaseEntity'. These events are only handled if the propertyname matches a property from the related entity.</summary>
		Private Sub OnAssetPurchasePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' do nothing, base class will handle it.
			End Select
		End Sub

		''' <summary>
		''' Calls the Dao to perform the Fetch query over the persistent storage and stores the retrieved data in the fields of this object.
		''' </summary>
		''' <param name="strAssetPurchaseId">PK value for AssetPurchaseDetail which data should be fetched into this AssetPurchaseDetail object</param>
		''' <param name="intLineNo">PK value for AssetPurchaseDetail which data should be fetched into this AssetPurchaseDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for fetch. If specified, the fetched entity will become part of that context.</param>
		''' <param name="excludedIncludedFields">ExcludeIncludeFieldsList to use for this fetch.</param>
		''' <returns>true if the Fetch succeeded and the entity is found in the persistent storage, or false if the Fetch succeeded but the specified entity was not present in the storage.
		'''  </returns>
		''' <remarks>If the Dao reported that the Fetch failed (it threw an exception), this method will rethrow that exception. </remarks>
		Private Function Fetch(ByVal strAssetPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' Stays False if FetchExisting throws, though the exception then leaves the method
			' anyway.
			Dim wasSuccessful As Boolean
			Try
				' CntId is an identity field, so we don't set a value. It's value is set by the DB and will be retrieved by the fetch.
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' The key values are written into the fields before the query, because
				' FetchExisting reads the row by the values held in Fields. A forced write sets
				' them whatever the field's current state.
				Me.Fields(CInt(AssetPurchaseDetailFieldIndex.StrAssetPurchaseId)).ForcedCurrentValueWrite(strAssetPurchaseId)
				Me.Fields(CInt(AssetPurchaseDetailFieldIndex.IntLineNo)).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row is reported as False, not as an exception. Exceptions from the
				' data access object still propagate after OnFetchComplete runs in the Finally
				' block.
				wasSuccessful = (Me.Fields.State = EntityState.Fetched)
			Finally
				Me.OnFetchComplete()
			End Try
			Return wasSuccessful
		End Function

		''' <summary> Creates a new DAO instance so code can access the related data access object functionality. Might return Nothing in case a derived entity
		''' class is part of an inheritance hierarchy and is not the root of that inheritance hierarchy (and therefore doesn't know which concrete DAO to create)</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateAssetPurchaseDetailDAO()
		End Function

		''' <summary> Create a new entity factory so derived entities can request proper factory instances.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New AssetPurchaseDetailEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes. </summary>
		Public Shared ReadOnly Property Relations() As AssetPurchaseDetailRelations
			Get
				' A new relations object is built on every access.
				Return New AssetPurchaseDetailRelations()
			End Get
		End Property

		''' <summary> Dictionary with the custom property information, for the Entity this instance is for. Is shared over all instances of this type</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property


		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AssetEntity', using a relation of type 'm:1', for this entity. The returned prefetch path
		''' can be extended with an additional PrefetchPathElement, using the callee PrefetchPathElement's Add() method, so hierarchical structures of prefetch paths can be achieved. 
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAsset() As IPrefetchPathElement
			Get
				' Index 0 depends on "Asset" matching a Case label in GetRelationsForField. With
				' any other name the collection is empty and the index fails.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection(), CType(GetRelationsForField("Asset")(0), IEntityRelation), CInt(EntityType.AssetPurchaseDetailEntity), CInt(EntityType.AssetEntity), 0, Nothing, Nothing, Nothing, "Asset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property


		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AssetPurchaseEntity', using a relation of type 'm:1', for this entity. The returned prefetch path
		''' can be extended with an additional PrefetchPathElement, using the callee PrefetchPathElement's Add() method, so hierarchical structures of prefetch paths can be achieved. 
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAssetPurchase() As IPrefetchPathElement
			Get
				' Depends on "AssetPurchase" matching a Case label in GetRelationsForField, or
				' index 0 fails.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection(), CType(GetRelationsForField("AssetPurchase")(0), IEntityRelation), CInt(EntityType.AssetPurchaseDetailEntity), CInt(EntityType.AssetPurchaseEntity), 0, Nothing, Nothing, Nothing, "AssetPurchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As System.String
			Get
				Return "AssetPurchaseDetailEntity"
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As System.Collections.Generic.Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary> Dictionary with per fieldname a dictionary of custom properties. Is shared over all instances of this type</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As System.Collections.Generic.Dictionary(Of String, System.Collections.Generic.Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> The CntId property of the Entity AssetPurchaseDetail<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' No setter, because the database assigns this identity value on insert and the
				' fetch reads it back.
				Return CType(GetValue(AssetPurchaseDetailFieldIndex.CntId, True), System.Int32)
			End Get
		End Property

		''' <summary> The StrAssetPurchaseId property of the Entity AssetPurchaseDetail<br/><br/></summary>
		Public Overridable Property StrAssetPurchaseId() As System.String
			Get
				Return CType(GetValue(AssetPurchaseDetailFieldIndex.StrAssetPurchaseId, True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(AssetPurchaseDetailFieldIndex.StrAssetPurchaseId, value, True)
			End Set
		End Property

		''' <summary> The IntLineNo property of the Entity AssetPurchaseDetail<br/><br/></summary>
		Public Overridable Property IntLineNo() As System.Int32
			Get
				Return CType(GetValue(AssetPurchaseDetailFieldIndex.IntLineNo, True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				MyBase.SetValue(AssetPurchaseDetailFieldIndex.IntLineNo, value, True)
			End Set
		End Property

		''' <summary> The IntSort property of the Entity AssetPurchaseDetail<br/><br/></summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CType(GetValue(AssetPurchaseDetailFieldIndex.IntSort, True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				MyBase.SetValue(AssetPurchaseDetailFieldIndex.IntSort, value, True)
			End Set
		End Property

		''' <summary> The StrSerial property of the Entity AssetPurchaseDetail<br/><br/></summary>
		Public Overridable Property StrSerial() As System.String
			Get
				Return CType(GetValue(AssetPurchaseDetailFieldIndex.StrSerial, True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(AssetPurchaseDetailFieldIndex.StrSerial, value, True)
			End Set
		End Property

		''' <summary> The StrAssetId property of the Entity AssetPurchaseDetail<br/><br/></summary>
		Public Overridable Property StrAssetId() As System.String
			Get
				Return CType(GetValue(AssetPurchaseDetailFieldIndex.StrAssetId, True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(AssetPurchaseDetailFieldIndex.StrAssetId, value, True)
			End Set
		End Property

		''' <summary> The StrUnitAbbreviation property of the Entity AssetPurchaseDetail<br/><br/></summary>
		Public Overridable Property StrUnitAbbreviation() As System.String
			Get
				Return CType(GetValue(AssetPurchaseDetailFieldIndex.StrUnitAbbreviation, True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(AssetPurchaseDetailFieldIndex.StrUnitAbbreviation, value, True)
			End Set
		End Property

		''' <summary> The DecQty property of the Entity AssetPurchaseDetail<br/><br/></summary>
		Public Overridable Property DecQty() As System.Double
			Get
				Return CType(GetValue(AssetPurchaseDetailFieldIndex.DecQty, True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				MyBase.SetValue(AssetPurchaseDetailFieldIndex.DecQty, value, True)
			End Set
		End Property

		''' <summary> The DecForeignCurrencyCost property of the Entity AssetPurchaseDetail<br/><br/></summary>
		Public Overridable Property DecForeignCurrencyCost() As System.Double
			Get
				Return CType(GetValue(AssetPurchaseDetailFieldIndex.DecForeignCurrencyCost, True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				MyBase.SetValue(AssetPurchaseDetailFieldIndex.DecForeignCurrencyCost, value, True)
			End Set
		End Property

		''' <summary> The DecCost property of the Entity AssetPurchaseDetail<br/><br/></summary>
		Public Overridable Property DecCost() As System.Double
			Get
				Return CType(GetValue(AssetPurchaseDetailFieldIndex.DecCost, True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				MyBase.SetValue(AssetPurchaseDetailFieldIndex.DecCost, value, True)
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'AssetEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. 
		''' <br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property Asset() As AssetEntity
			Get
				Return Me.GetSingleAsset(False)
			End Get
			Set(ByVal value As AssetEntity)
				' While deserializing, the link is rebuilt locally through SetupSyncAsset without
				' going through the related entity, which may itself still be deserializing.
				If Me.IsDeserializing Then
					Me.SetupSyncAsset(value)
				Else
					' Setting Nothing with no asset linked does nothing. Otherwise the asset is
					' asked to unset this line.
					If value Is Nothing Then
						If Not Me._asset Is Nothing Then
							Me._asset.UnsetRelatedEntity(Me, "AssetPurchaseDetail")
						End If
					Else
						' Assigning the asset that is already linked sends no second
						' SetRelatedEntity call.
						If Not Me._asset Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "AssetPurchaseDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>
		''' Gets / sets whether the related entity property Asset should always be fetched from the database in subsequent requests,
		''' regardless of whether it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAsset() As Boolean
			Get
				Return Me._alwaysFetchAsset
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchAsset = value
			End Set
		End Property

		''' <summary>
		'''  Gets / sets whether the related entity Asset was already fetched from the persistent storage or not. If the property is set to False, but AlreadyFetchedAsset is set to true, it will set the
		''' related entity field to Nothing / null.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAsset() As Boolean
			Get
				Return Me._alreadyFetchedAsset
			End Get
			Set(ByVal value As Boolean)
				' Switching from True to False drops the cached asset, so the next Asset read
				' loads it from StrAssetId.
				If Me._alreadyFetchedAsset AndAlso Not value Then
					' reset object. 
					Me._asset = Nothing
				End If
				Me._alreadyFetchedAsset = value
			End Set
		End Property

		''' <summary>
		'''  Gets / sets whether the related entity Asset is returning a new entity if an existing entity wasn't found. 
		''' Not used for presistence with a database since related entities of type Asset 
		''' are fetched on a one-on-one basis but for query caching and resultset filling.
		''' it's also set to true.</summary>
		<Browsable(False)> _
		Public Property AssetReturnsNewIfNotFound() As Boolean
			Get
				Return Me._assetReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._assetReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'AssetPurchaseEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. 
		''' <br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property AssetPurchase() As AssetPurchaseEntity
			Get
				Return Me.GetSingleAssetPurchase(False)
			End Get
			Set(ByVal value As AssetPurchaseEntity)
				' During deserialization the purchase link is rebuilt locally, without calling the
				' purchase.
				If Me.IsDeserializing Then
					Me.SetupSyncAssetPurchase(value)
				Else
					If value Is Nothing Then
						' Setting Nothing only acts when a purchase is linked. The purchase is
						' asked to unset this line.
						If Not Me._assetPurchase Is Nothing Then
							Me._assetPurchase.UnsetRelatedEntity(Me, "AssetPurchaseDetail")
						End If
					Else
						' The same instance is not signalled twice.
						If Not Me._assetPurchase Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "AssetPurchaseDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>
		''' Gets / sets whether the related entity property AssetPurchase should always be fetched from the database in subsequent requests,
		''' regardless of whether it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAssetPurchase() As Boolean
			Get
				Return Me._alwaysFetchAssetPurchase
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchAssetPurchase = value
			End Set
		End Property

		''' <summary>
		'''  Gets / sets whether the related entity AssetPurchase was already fetched from the persistent storage or not. If the property is set to False, but AlreadyFetchedAssetPurchase is set to true, it will set the
		''' related entity field to Nothing / null.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAssetPurchase() As Boolean
			Get
				Return Me._alreadyFetchedAssetPurchase
			End Get
			Set(ByVal value As Boolean)
				' Switching from True to False drops the cached purchase, so the next read reloads
				' it.
				If Me._alreadyFetchedAssetPurchase AndAlso Not value Then
					' reset object. 
					Me._assetPurchase = Nothing
				End If
				Me._alreadyFetchedAssetPurchase = value
			End Set
		End Property

		''' <summary>
		'''  Gets / sets whether the related entity AssetPurchase is returning a new entity if an existing entity wasn't found. 
		''' Not used for presistence with a database since related entities of type AssetPurchase 
		''' are fetched on a one-on-one basis but for query caching and resultset filling.
		''' it's also set to true.</summary>
		<Browsable(False)> _
		Public Property AssetPurchaseReturnsNewIfNotFound() As Boolean
			Get
				Return Me._assetPurchaseReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._assetPurchaseReturnsNewIfNotFound = value
			End Set
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.AssetPurchaseDetailEntity)
			End Get
		End Property
#End Region


		''' <summary> Member names class which is used by DataSource controls to bind controls</summary>
		Public NotInheritable Class MemberNames

			''' <summary> Member name _asset</summary>
			Public Shared ReadOnly Asset As String = "Asset"
			''' <summary> Member name _assetPurchase</summary>
			Public Shared ReadOnly AssetPurchase As String = "AssetPurchase"

			''' <summary> Private constructor to prevent instantiation</summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
