Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the LocationEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class LocationEntityBase
		Inherits CommonEntityBase
#Region "Class Member Declarations"
		Private WithEvents _asset As AssetCollection
		''' <summary>
		''' When True, every access refetches the assets.
		''' </summary>
		Private _alwaysFetchAsset As Boolean
		''' <summary>
		''' This is set after the first fetch so that later accesses return the cached collection.
		''' </summary>
		Private _alreadyFetchedAsset As Boolean
		Private WithEvents _assetStatusCollectionViaAsset As AssetStatusCollection
		Private _alwaysFetchAssetStatusCollectionViaAsset As Boolean
		Private _alreadyFetchedAssetStatusCollectionViaAsset As Boolean
		Private WithEvents _assetTypeCollectionViaAsset As AssetTypeCollection
		Private _alwaysFetchAssetTypeCollectionViaAsset As Boolean
		Private _alreadyFetchedAssetTypeCollectionViaAsset As Boolean
		Private WithEvents _manufacturerCollectionViaAsset As ManufacturerCollection
		Private _alwaysFetchManufacturerCollectionViaAsset As Boolean
		Private _alreadyFetchedManufacturerCollectionViaAsset As Boolean
		Private WithEvents _vendorCollectionViaAsset As VendorCollection
		Private _alwaysFetchVendorCollectionViaAsset As Boolean
		Private _alreadyFetchedVendorCollectionViaAsset As Boolean

		''' <summary>
		''' These are shared by every instance, and are filled once by the static constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables.
		''' </summary>
		Shared Sub New()
			' This runs once per type, before the first instance or shared member is used, so the
			' shared dictionaries exist before any instance can read them.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary> CTor</summary>
		Public Sub New()

			' No validator is set. The entity starts as new, so a save inserts it.
			InitClassEmpty(Nothing)

		End Sub

		''' <summary> CTor</summary>
		''' <param name="strLocationId"></param>
		Public Sub New(ByVal strLocationId As String)

			' This fetches at once. If no row has the key, the instance stays new instead of
			' throwing.
			InitClassFetch(strLocationId, Nothing, Nothing)

		End Sub

		''' <summary> CTor</summary>
		''' <param name="strLocationId"></param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		Public Sub New(ByVal strLocationId As String, ByVal prefetchPathToUse As IPrefetchPath)

			InitClassFetch(strLocationId, Nothing, prefetchPathToUse)

		End Sub

		''' <summary> CTor</summary>
		''' <param name="strLocationId"></param>
		''' <param name="validator">The custom validator object for this LocationEntity</param>
		Public Sub New(ByVal strLocationId As String, ByVal validator As IValidator)

			InitClassFetch(strLocationId, validator, Nothing)

		End Sub

		''' <summary> CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base constructor restores the entity fields before the member collections are
			' read back.
			MyBase.New(info, context)
			' The key names read here must match those written in GetObjectData exactly. This
			' value is Nothing when the serialized entity was marked for deletion.
			_asset = CType(info.GetValue("_asset", GetType(AssetCollection)), AssetCollection)
			_alwaysFetchAsset = info.GetBoolean("_alwaysFetchAsset")
			_alreadyFetchedAsset = info.GetBoolean("_alreadyFetchedAsset")
			_assetStatusCollectionViaAsset = CType(info.GetValue("_assetStatusCollectionViaAsset", GetType(AssetStatusCollection)), AssetStatusCollection)
			_alwaysFetchAssetStatusCollectionViaAsset = info.GetBoolean("_alwaysFetchAssetStatusCollectionViaAsset")
			_alreadyFetchedAssetStatusCollectionViaAsset = info.GetBoolean("_alreadyFetchedAssetStatusCollectionViaAsset")
			_assetTypeCollectionViaAsset = CType(info.GetValue("_assetTypeCollectionViaAsset", GetType(AssetTypeCollection)), AssetTypeCollection)
			_alwaysFetchAssetTypeCollectionViaAsset = info.GetBoolean("_alwaysFetchAssetTypeCollectionViaAsset")
			_alreadyFetchedAssetTypeCollectionViaAsset = info.GetBoolean("_alreadyFetchedAssetTypeCollectionViaAsset")
			_manufacturerCollectionViaAsset = CType(info.GetValue("_manufacturerCollectionViaAsset", GetType(ManufacturerCollection)), ManufacturerCollection)
			_alwaysFetchManufacturerCollectionViaAsset = info.GetBoolean("_alwaysFetchManufacturerCollectionViaAsset")
			_alreadyFetchedManufacturerCollectionViaAsset = info.GetBoolean("_alreadyFetchedManufacturerCollectionViaAsset")
			_vendorCollectionViaAsset = CType(info.GetValue("_vendorCollectionViaAsset", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaAsset = info.GetBoolean("_alwaysFetchVendorCollectionViaAsset")
			_alreadyFetchedVendorCollectionViaAsset = info.GetBoolean("_alreadyFetchedVendorCollectionViaAsset")

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup of a foreign key relation when a field changes value. May be overridden to handle more complex FK setups.</summary>
		''' <remarks>Called from SetRelatedEntity and from SyncNavigatorRelationFieldMappings.</remarks>
		''' <param name="fieldIndex">Index of the field to synchronize.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As LocationFieldIndex = CType(fieldIndex, LocationFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub


		''' <summary>Returns the InheritanceInfoProviderBase instance for the inheritance hierarchy this entity is a part of.</summary>
		''' <returns>IInheritanceInfoProvider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


		''' <summary>Post read xml mapping fixup hook. Sub classes can override this to perform any action on the entity object needed to set it properly, for example
		''' set flags which indicate to the framework the entity was already fetched.</summary>
		Protected Overrides Sub PostReadXmlFixups()

			' After an XML read, a collection counts as fetched only if it holds at least one
			' entity. Example: a location read from XML with 3 assets keeps them and does not
			' query again, while one read with 0 assets fetches from storage on its next access.
			_alreadyFetchedAsset = (Me._asset.Count > 0)
			_alreadyFetchedAssetStatusCollectionViaAsset = (Me._assetStatusCollectionViaAsset.Count > 0)
			_alreadyFetchedAssetTypeCollectionViaAsset = (Me._assetTypeCollectionViaAsset.Count > 0)
			_alreadyFetchedManufacturerCollectionViaAsset = (Me._manufacturerCollectionViaAsset.Count > 0)
			_alreadyFetchedVendorCollectionViaAsset = (Me._vendorCollectionViaAsset.Count > 0)
		End Sub


		''' <summary>Returns a list of RelationCollection which are valid for an entity field of the given field name</summary>
		''' <param name="fieldName">The name of the field to get all relations for</param>
		''' <returns>A list of RelationCollection objects with relation collection which are valid for the field, or Nothing if the field
		'''  isn't mapped onto a single field or the entity field is not one mapped as a complex foreign key.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' The instance form simply forwards to the shared GetRelationsForField.
			Return GetRelationsForField(fieldName)
		End Function


		''' <summary>Returns a list of RelationCollection which are valid for an entity field of the given field name</summary>
		''' <param name="fieldName">The name of the field to get all relations for</param>
		''' <returns>A list of RelationCollection objects with relation collection which are valid for the field, or Nothing if the field
		'''  isn't mapped onto a single field or the entity field is not one mapped as a complex foreign key.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' The name is matched case-sensitively against the member names listed in MemberNames.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "Asset"
					toReturn.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId)
				Case "AssetStatusCollectionViaAsset"
					' Each multi-hop path aliases Location as "LocationEntity__" and Asset as
					' "Asset_", and leaves the target entity unaliased. The fetch filters and the
					' prefetch path properties depend on these exact alias strings, so they have
					' to change together.
					toReturn.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "LocationEntity__", "Asset_", JoinHint.None)
					toReturn.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", String.Empty, JoinHint.None)
				Case "AssetTypeCollectionViaAsset"
					toReturn.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "LocationEntity__", "Asset_", JoinHint.None)
					toReturn.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", String.Empty, JoinHint.None)
				Case "ManufacturerCollectionViaAsset"
					toReturn.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "LocationEntity__", "Asset_", JoinHint.None)
					toReturn.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", String.Empty, JoinHint.None)
				Case "VendorCollectionViaAsset"
					toReturn.Add(LocationEntityBase.Relations.AssetEntityUsingStrLocationId, "LocationEntity__", "Asset_", JoinHint.None)
					toReturn.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)
				' Any other name, including Nothing, gets an empty RelationCollection rather than
				' Nothing.
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The info.</param>
		''' <param name="context">The context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toSerialize As IEntityCollection = Nothing
			toSerialize = Nothing
			' When the entity is marked for deletion, each collection is written as Nothing and
			' its entities are not serialized. Both flags are still written either way.
			If Not MarkedForDeletion Then
				toSerialize = _asset
			End If
			info.AddValue("_asset", toSerialize)
			info.AddValue("_alwaysFetchAsset", _alwaysFetchAsset)
			info.AddValue("_alreadyFetchedAsset", _alreadyFetchedAsset)
			toSerialize = Nothing
			If Not MarkedForDeletion Then
				toSerialize = _assetStatusCollectionViaAsset
			End If
			info.AddValue("_assetStatusCollectionViaAsset", toSerialize)
			info.AddValue("_alwaysFetchAssetStatusCollectionViaAsset", _alwaysFetchAssetStatusCollectionViaAsset)
			info.AddValue("_alreadyFetchedAssetStatusCollectionViaAsset", _alreadyFetchedAssetStatusCollectionViaAsset)
			toSerialize = Nothing
			If Not MarkedForDeletion Then
				toSerialize = _assetTypeCollectionViaAsset
			End If
			info.AddValue("_assetTypeCollectionViaAsset", toSerialize)
			info.AddValue("_alwaysFetchAssetTypeCollectionViaAsset", _alwaysFetchAssetTypeCollectionViaAsset)
			info.AddValue("_alreadyFetchedAssetTypeCollectionViaAsset", _alreadyFetchedAssetTypeCollectionViaAsset)
			toSerialize = Nothing
			If Not MarkedForDeletion Then
				toSerialize = _manufacturerCollectionViaAsset
			End If
			info.AddValue("_manufacturerCollectionViaAsset", toSerialize)
			info.AddValue("_alwaysFetchManufacturerCollectionViaAsset", _alwaysFetchManufacturerCollectionViaAsset)
			info.AddValue("_alreadyFetchedManufacturerCollectionViaAsset", _alreadyFetchedManufacturerCollectionViaAsset)
			toSerialize = Nothing
			If Not MarkedForDeletion Then
				toSerialize = _vendorCollectionViaAsset
			End If
			info.AddValue("_vendorCollectionViaAsset", toSerialize)
			info.AddValue("_alwaysFetchVendorCollectionViaAsset", _alwaysFetchVendorCollectionViaAsset)
			info.AddValue("_alreadyFetchedVendorCollectionViaAsset", _alreadyFetchedVendorCollectionViaAsset)
			' Base data is added after this class's members. The deserialization constructor reads
			' its own keys by name, so this order does not affect it.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Asset"
					' The flag is set before Me.Asset is read. Otherwise the property getter would
					' see the collection as not fetched and start a lazy database fetch while a
					' prefetch is still filling it. A Nothing entity still marks the collection as
					' fetched, so an empty prefetch result does not trigger a later query.
					_alreadyFetchedAsset = True
					If Not entity Is Nothing Then
						Me.Asset.Add(CType(entity, AssetEntity))
					End If
				Case "AssetStatusCollectionViaAsset"
					' Same ordering as for Asset: the flag is set first so that reading the
					' property does not start a fetch.
					_alreadyFetchedAssetStatusCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.AssetStatusCollectionViaAsset.Add(CType(entity, AssetStatusEntity))
					End If
				Case "AssetTypeCollectionViaAsset"
					_alreadyFetchedAssetTypeCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.AssetTypeCollectionViaAsset.Add(CType(entity, AssetTypeEntity))
					End If
				Case "ManufacturerCollectionViaAsset"
					_alreadyFetchedManufacturerCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.ManufacturerCollectionViaAsset.Add(CType(entity, ManufacturerEntity))
					End If
				Case "VendorCollectionViaAsset"
					_alreadyFetchedVendorCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.VendorCollectionViaAsset.Add(CType(entity, VendorEntity))
					End If
				Case Else
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Asset"
					' Only "Asset" is handled. The four ViaAsset collections are never changed
					' here, so they only change through their own fetches or through
					' SetRelatedEntityProperty.
					_asset.Add(CType(relatedEntity, AssetEntity))
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Asset"
					' Only the Asset collection takes part in removal; other names are ignored.
					MyBase.PerformRelatedEntityRemoval(_asset, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always empty. The related assets are exposed through GetMemberEntityCollections
			' instead.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Always empty; this class holds no single related entity that it depends on.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only _asset is listed. The four ViaAsset collections are not included.
			toReturn.Add(_asset)
			Return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field name gets its own empty dictionary. The Add calls throw if a name appears
			' twice, and any field added to the entity needs its own entry here so that lookups by
			' name find it.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String)

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrLocationId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntIndent", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrParentLocationId", fieldHashtable)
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

#Region "Custom Methods"
		''' <summary> Fetches the entity from the persistent storage. </summary>
		''' <param name="strLocationId">PK value for Location which data should be fetched into this Location object</param>
		Public Function FetchUsingPK(ByVal strLocationId As String) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START FetchUsingPK
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return FetchUsingPK(strLocationId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the entity from the persistent storage. </summary>
		''' <param name="strLocationId">PK value for Location which data should be fetched into this Location object</param>
		''' <param name="prefetchPathToUse">The pre-fetch path to use for this fetch</param>
		Public Function FetchUsingPK(ByVal strLocationId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START FetchUsingPK
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return FetchUsingPK(strLocationId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the entity from the persistent storage. </summary>
		''' <param name="strLocationId">PK value for Location which data should be fetched into this Location object</param>
		''' <param name="prefetchPathToUse">The pre-fetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to be used for this query</param>
		Public Function FetchUsingPK(ByVal strLocationId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START FetchUsingPK
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Fetch(strLocationId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the entity from the persistent storage. </summary>
		''' <param name="strLocationId">PK value for Location which data should be fetched into this Location object</param>
		''' <param name="prefetchPathToUse">The pre-fetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to be used for this query</param>
		''' <param name="excludedIncludedFields">The Fields which should be excluded or included from/into the fetch. The default value results in retrieving all fields.</param>
		Public Function FetchUsingPK(ByVal strLocationId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START FetchUsingPK
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Fetch(strLocationId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary> Refetches this entity from the persistent storage</summary>
		Public Overrides Function Refetch() As Boolean
			' This reloads using the current StrLocationId. If the key was changed in memory, it
			' loads that other row, and it uses no prefetch path or context.
			Return Fetch(Me.StrLocationId, Nothing, Nothing, Nothing)
		End Function
		''' <summary> Determines whether the specified field's original value is NULL. </summary>
		''' <param name="fieldIndex">Index of the field to test.</param>
		''' <returns>true if the field's original value is NULL.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As LocationFieldIndex) As Boolean
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Determines whether the specified field's current value is NULL. </summary>
		''' <param name="fieldIndex">Index of the field to test.</param>
		''' <returns>true if the field's current value is NULL.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As LocationFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New LocationRelations().GetAllRelations()
		End Function

		''' <summary>Returns all related entities of type 'AssetEntity' using relation 'FK_dbo.Asset_dbo.Location_StrLocationId'</summary>
		''' <param name="forceFetch">when forceFetch is true, a fetch from the persistent storage is done and refreshed with the results. When false, the results can be coming from the Context instance or the persistent storage, depending on the current state of this collection.</param>
		''' <returns>Filled collection if successful.</returns>
		Public Function GetMultiAsset(ByVal forceFetch As Boolean) As AssetCollection
			' This reuses the collection's current factory, so a factory set by an earlier call
			' stays in effect.
			Return GetMultiAsset(forceFetch, _asset.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns all related entities of type 'AssetEntity' using relation 'FK_dbo.Asset_dbo.Location_StrLocationId'</summary>
		''' <remarks>The optional PredicateExpression which should be used to fetch entities related</remarks>
		Public Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetCollection
			Return GetMultiAsset(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns all related entities of type 'AssetEntity' using relation 'FK_dbo.Asset_dbo.Location_StrLocationId'</summary>
		''' <remarks> When Filter is applied then with forceFetch true, always a fetch is done.</remarks>
		Public Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As AssetCollection
			Return GetMultiAsset(forceFetch, _asset.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Returns all related entities of type 'AssetEntity' using relation 'FK_dbo.Asset_dbo.Location_StrLocationId'</summary>
		''' <remarks> When Filter is applied then with forceFetch true, always a fetch is done.</remarks>
		Public Overridable Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As AssetCollection
			' A fetch runs when the collection was never fetched, when forceFetch is True, or when
			' AlwaysFetchAsset is set. It never runs while the entity is being serialized or
			' deserialized or in design mode, so those paths never reach the database. Example:
			' with _alreadyFetchedAsset True, forceFetch False and AlwaysFetch False, the cached
			' collection is returned as is.
			If ( Not _alreadyFetchedAsset Or forceFetch Or _alwaysFetchAsset) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' The collection is enlisted once in this entity's transaction, so the fetch
				' shares that transaction. Without this step it would run outside the transaction
				' and might not see uncommitted changes made through it.
				If ParticipatesInTransaction AndAlso Not _asset.ParticipatesInTransaction Then
					Transaction.Add(_asset)
				End If
				' prevent that the complete collection is erased when a predicate expression is used. 
				_asset.SuppressClearInGetMulti = Not ForceFetch
				' A Nothing factory leaves the collection's current factory unchanged. A
				' non-Nothing one replaces it for this fetch and every later one.
				If entityFactoryToUse IsNot Nothing Then
					_asset.EntityFactoryToUse = entityFactoryToUse
				End If
				' Passing Me in this position limits the result to assets whose location key
				' equals this entity's StrLocationId. Filter may be Nothing, in which case all of
				' this location's assets are fetched.
				_asset.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Filter)
				' This is reset right after the fetch, so later GetMulti calls made directly on
				' the collection clear it as usual.
				_asset.SuppressClearInGetMulti=False
				' The flag is only set once GetMultiManyToOne returns. If the fetch throws, the
				' flag stays False and the next access tries again.
				_alreadyFetchedAsset = True
			End If
			Return _asset
		End Function

		''' <summary> Sets the collection parameters for the collection for 'Asset'. These settings will be taken into account
		''' when the property Asset is requested or GetMultiAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of Top items to return when a Sorting is défined.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any.</param>
		Public Overridable Sub SetCollectionParametersAsset(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_asset.SortClauses=sortClauses
			' The sort and limit only apply to later fetches. A collection already fetched keeps
			' its contents until forceFetch is used or AlreadyFetchedAsset is reset.
			_asset.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a Multi-Hop the related entities of type 'AssetStatusEntity' which are related to this entity via a relation of type 'm:n'. If _assetStatusCollectionViaAsset is not yet initialized, it will be so by this method. (hence DefaultAssetStatusCollectionViaAsset)</summary>
		''' <param name="forceFetch">when forceFetch is true, a fetch from the persistent storage is done and refreshed with the results. When false, the results can be coming from the Context instance or the persistent storage, depending on the current state of this collection.</param>
		''' <returns>Filled collection.</returns>
		Public Function GetMultiAssetStatusCollectionViaAsset(ByVal forceFetch As Boolean) As AssetStatusCollection
			' Defaults to the collection's current factory.
			Return GetMultiAssetStatusCollectionViaAsset(forceFetch, _assetStatusCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a Multi-Hop the related entities of type 'AssetStatusEntity' which are related to this entity via a relation of type 'm:n'. If _assetStatusCollectionViaAsset is not yet initialized, it will be so by this method. (hence DefaultAssetStatusCollectionViaAsset)</summary>
		''' <remarks> When forceFetch is true, always a fetch is done.</remarks>
		''' <param name="entityFactoryToUse">The actual factory to use throughout this method, not the DefaultAssetStatusCollectionViaAsset is. Only when not set, the DefaultAssetStatusCollectionViaAsset is used. </param>
		Public Overridable Function GetMultiAssetStatusCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetStatusCollection
			If ( Not _alreadyFetchedAssetStatusCollectionViaAsset Or forceFetch Or _alwaysFetchAssetStatusCollectionViaAsset) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _assetStatusCollectionViaAsset.ParticipatesInTransaction Then
					Transaction.Add(_assetStatusCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "LocationEntity__" must match the start alias that
				' GetRelationsForField gives this relation path. Otherwise the predicate would
				' point at a table that is not part of the join.
				filter.Add(New FieldCompareValuePredicate(LocationFields.StrLocationId, ComparisonOperator.Equal, Me.StrLocationId, "LocationEntity__"))

				' prevent that the complete collection is erased when a predicate expression is used. 
				_assetStatusCollectionViaAsset.SuppressClearInGetMulti = Not ForceFetch
				' A Nothing factory keeps the current one; any other value replaces it for this
				' fetch and later ones.
				If entityFactoryToUse IsNot Nothing Then
					_assetStatusCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				' The query joins Location to Asset to AssetStatus and keeps only rows for this
				' location's key, so it returns the statuses of the assets stored here.
				_assetStatusCollectionViaAsset.GetMulti(filter, GetRelationsForField("AssetStatusCollectionViaAsset"))
				_assetStatusCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedAssetStatusCollectionViaAsset = True
			End If
			Return _assetStatusCollectionViaAsset
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AssetStatusCollectionViaAsset'. These settings will be taken into account
		''' when the property AssetStatusCollectionViaAsset is requested or GetMultiAssetStatusCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of Top items to return when a Sorting is défined.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any.</param>
		Public Overridable Sub SetCollectionParametersAssetStatusCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_assetStatusCollectionViaAsset.SortClauses=sortClauses
			' These only affect later fetches; current contents are not re-sorted or trimmed.
			_assetStatusCollectionViaAsset.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a Multi-Hop the related entities of type 'AssetTypeEntity' which are related to this entity via a relation of type 'm:n'. If _assetTypeCollectionViaAsset is not yet initialized, it will be so by this method. (hence DefaultAssetTypeCollectionViaAsset)</summary>
		''' <param name="forceFetch">when forceFetch is true, a fetch from the persistent storage is done and refreshed with the results. When false, the results can be coming from the Context instance or the persistent storage, depending on the current state of this collection.</param>
		''' <returns>Filled collection.</returns>
		Public Function GetMultiAssetTypeCollectionViaAsset(ByVal forceFetch As Boolean) As AssetTypeCollection
			Return GetMultiAssetTypeCollectionViaAsset(forceFetch, _assetTypeCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a Multi-Hop the related entities of type 'AssetTypeEntity' which are related to this entity via a relation of type 'm:n'. If _assetTypeCollectionViaAsset is not yet initialized, it will be so by this method. (hence DefaultAssetTypeCollectionViaAsset)</summary>
		''' <remarks> When forceFetch is true, always a fetch is done.</remarks>
		''' <param name="entityFactoryToUse">The actual factory to use throughout this method, not the DefaultAssetTypeCollectionViaAsset is. Only when not set, the DefaultAssetTypeCollectionViaAsset is used. </param>
		Public Overridable Function GetMultiAssetTypeCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetTypeCollection
			If ( Not _alreadyFetchedAssetTypeCollectionViaAsset Or forceFetch Or _alwaysFetchAssetTypeCollectionViaAsset) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _assetTypeCollectionViaAsset.ParticipatesInTransaction Then
					Transaction.Add(_assetTypeCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Same alias rule as for the status collection: "LocationEntity__" must match the
				' alias used in GetRelationsForField("AssetTypeCollectionViaAsset").
				filter.Add(New FieldCompareValuePredicate(LocationFields.StrLocationId, ComparisonOperator.Equal, Me.StrLocationId, "LocationEntity__"))

				' prevent that the complete collection is erased when a predicate expression is used. 
				_assetTypeCollectionViaAsset.SuppressClearInGetMulti = Not ForceFetch
				If entityFactoryToUse IsNot Nothing Then
					_assetTypeCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_assetTypeCollectionViaAsset.GetMulti(filter, GetRelationsForField("AssetTypeCollectionViaAsset"))
				_assetTypeCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedAssetTypeCollectionViaAsset = True
			End If
			Return _assetTypeCollectionViaAsset
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AssetTypeCollectionViaAsset'. These settings will be taken into account
		''' when the property AssetTypeCollectionViaAsset is requested or GetMultiAssetTypeCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of Top items to return when a Sorting is défined.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any.</param>
		Public Overridable Sub SetCollectionParametersAssetTypeCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_assetTypeCollectionViaAsset.SortClauses=sortClauses
			_assetTypeCollectionViaAsset.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a Multi-Hop the related entities of type 'ManufacturerEntity' which are related to this entity via a relation of type 'm:n'. If _manufacturerCollectionViaAsset is not yet initialized, it will be so by this method. (hence DefaultManufacturerCollectionViaAsset)</summary>
		''' <param name="forceFetch">when forceFetch is true, a fetch from the persistent storage is done and refreshed with the results. When false, the results can be coming from the Context instance or the persistent storage, depending on the current state of this collection.</param>
		''' <returns>Filled collection.</returns>
		Public Function GetMultiManufacturerCollectionViaAsset(ByVal forceFetch As Boolean) As ManufacturerCollection
			Return GetMultiManufacturerCollectionViaAsset(forceFetch, _manufacturerCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a Multi-Hop the related entities of type 'ManufacturerEntity' which are related to this entity via a relation of type 'm:n'. If _manufacturerCollectionViaAsset is not yet initialized, it will be so by this method. (hence DefaultManufacturerCollectionViaAsset)</summary>
		''' <remarks> When forceFetch is true, always a fetch is done.</remarks>
		''' <param name="entityFactoryToUse">The actual factory to use throughout this method, not the DefaultManufacturerCollectionViaAsset is. Only when not set, the DefaultManufacturerCollectionViaAsset is used. </param>
		Public Overridable Function GetMultiManufacturerCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As ManufacturerCollection
			If ( Not _alreadyFetchedManufacturerCollectionViaAsset Or forceFetch Or _alwaysFetchManufacturerCollectionViaAsset) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _manufacturerCollectionViaAsset.ParticipatesInTransaction Then
					Transaction.Add(_manufacturerCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate alias must match the start alias in
				' GetRelationsForField("ManufacturerCollectionViaAsset").
				filter.Add(New FieldCompareValuePredicate(LocationFields.StrLocationId, ComparisonOperator.Equal, Me.StrLocationId, "LocationEntity__"))

				' prevent that the complete collection is erased when a predicate expression is used. 
				_manufacturerCollectionViaAsset.SuppressClearInGetMulti = Not ForceFetch
				If entityFactoryToUse IsNot Nothing Then
					_manufacturerCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_manufacturerCollectionViaAsset.GetMulti(filter, GetRelationsForField("ManufacturerCollectionViaAsset"))
				_manufacturerCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedManufacturerCollectionViaAsset = True
			End If
			Return _manufacturerCollectionViaAsset
		End Function

		''' <summary> Sets the collection parameters for the collection for 'ManufacturerCollectionViaAsset'. These settings will be taken into account
		''' when the property ManufacturerCollectionViaAsset is requested or GetMultiManufacturerCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of Top items to return when a Sorting is défined.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any.</param>
		Public Overridable Sub SetCollectionParametersManufacturerCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_manufacturerCollectionViaAsset.SortClauses=sortClauses
			_manufacturerCollectionViaAsset.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a Multi-Hop the related entities of type 'VendorEntity' which are related to this entity via a relation of type 'm:n'. If _vendorCollectionViaAsset is not yet initialized, it will be so by this method. (hence DefaultVendorCollectionViaAsset)</summary>
		''' <param name="forceFetch">when forceFetch is true, a fetch from the persistent storage is done and refreshed with the results. When false, the results can be coming from the Context instance or the persistent storage, depending on the current state of this collection.</param>
		''' <returns>Filled collection.</returns>
		Public Function GetMultiVendorCollectionViaAsset(ByVal forceFetch As Boolean) As VendorCollection
			Return GetMultiVendorCollectionViaAsset(forceFetch, _vendorCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a Multi-Hop the related entities of type 'VendorEntity' which are related to this entity via a relation of type 'm:n'. If _vendorCollectionViaAsset is not yet initialized, it will be so by this method. (hence DefaultVendorCollectionViaAsset)</summary>
		''' <remarks> When forceFetch is true, always a fetch is done.</remarks>
		''' <param name="entityFactoryToUse">The actual factory to use throughout this method, not the DefaultVendorCollectionViaAsset is. Only when not set, the DefaultVendorCollectionViaAsset is used. </param>
		Public Overridable Function GetMultiVendorCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCollection
			If ( Not _alreadyFetchedVendorCollectionViaAsset Or forceFetch Or _alwaysFetchVendorCollectionViaAsset) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _vendorCollectionViaAsset.ParticipatesInTransaction Then
					Transaction.Add(_vendorCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate alias must match the start alias in
				' GetRelationsForField("VendorCollectionViaAsset").
				filter.Add(New FieldCompareValuePredicate(LocationFields.StrLocationId, ComparisonOperator.Equal, Me.StrLocationId, "LocationEntity__"))

				' prevent that the complete collection is erased when a predicate expression is used. 
				_vendorCollectionViaAsset.SuppressClearInGetMulti = Not ForceFetch
				If entityFactoryToUse IsNot Nothing Then
					_vendorCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_vendorCollectionViaAsset.GetMulti(filter, GetRelationsForField("VendorCollectionViaAsset"))
				_vendorCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedVendorCollectionViaAsset = True
			End If
			Return _vendorCollectionViaAsset
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaAsset'. These settings will be taken into account
		''' when the property VendorCollectionViaAsset is requested or GetMultiVendorCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of Top items to return when a Sorting is défined.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any.</param>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_vendorCollectionViaAsset.SortClauses=sortClauses
			_vendorCollectionViaAsset.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Every member collection shares the entity's context, so entities fetched into them
			' go through the same context. Nothing is set when ActiveContext is Nothing.
			_asset.ActiveContext = Me.ActiveContext
			_assetStatusCollectionViaAsset.ActiveContext = Me.ActiveContext
			_assetTypeCollectionViaAsset.ActiveContext = Me.ActiveContext
			_manufacturerCollectionViaAsset.ActiveContext = Me.ActiveContext
			_vendorCollectionViaAsset.ActiveContext = Me.ActiveContext
		End Sub

		''' <summary>Saves an entity of this type to the database.</summary>
		''' <returns>True if save succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As LocationDAO = CType(CreateDAOInstance(), LocationDAO)
			' Fields are inserted inside the entity's transaction, if it has one.
			Return dao.AddNew(Fields, Transaction)
		End Function

		''' <summary>Updates an entity to the database.</summary>
		''' <returns>True if update succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As LocationDAO = CType(CreateDAOInstance(), LocationDAO)
			' The update is keyed by the entity's fields and runs in its transaction.
			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>Updates an entity to the database, but using the specified filter.</summary>
		''' <param name="updateRestriction">The filter when performing the update</param>
		''' <returns>True if update succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As LocationDAO = CType(CreateDAOInstance(), LocationDAO)
			' updateRestriction is applied in addition to the key, so when it matches no row
			' nothing is updated.
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		''' <summary>Initializes an empty entity. Should be overriden in case a re-used Entity is to be refetched with a new
		''' primary key.</summary>
		''' <param name="validatorToUse">The validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_Start
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitializing()
			' Fields are created before InitClassMembers here, and IsNew is set so that the first
			' save inserts.
			Fields = CreateFields()
			IsNew = True

			Validator = validatorToUse
			InitClassMembers()


			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_End
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub
		''' <summary>Creates from scratch the Entity Fields Object. </summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LocationEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">IsolationLevel to use</param>
		''' <param name="name">Name for transaction</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new ITypeDefaultValue object, which is used by contained fields which are of type System.Object.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Returns a dictionary with the name of a referenced collection or entity as the key and the instance as its value. Used for the datasource property.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The keys match the property names and the MemberNames constants.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Asset", _asset)
			toReturn.Add("AssetStatusCollectionViaAsset", _assetStatusCollectionViaAsset)
			toReturn.Add("AssetTypeCollectionViaAsset", _assetTypeCollectionViaAsset)
			toReturn.Add("ManufacturerCollectionViaAsset", _manufacturerCollectionViaAsset)
			toReturn.Add("VendorCollectionViaAsset", _vendorCollectionViaAsset)
			Return toReturn
		End Function


		''' <summary>Initializes the entity and fetches it using the primary key.</summary>
		''' <param name="strLocationId"></param>
		''' <param name="validator">The Validator instance the entity will use to validate the object with.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		Protected Overridable Sub InitClassFetch(ByVal strLocationId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' InitClassMembers runs before Fetch because a prefetch path given to Fetch fills the
			' member collections through SetRelatedEntityProperty. Those collections must already
			' exist at that point.
			InitClassMembers()
			Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strLocationId, prefetchPathToUse, Nothing, Nothing)
			' A missing row does not make the constructor throw. The entity just stays IsNew with
			' the requested key set, so saving it later inserts a row under that key rather than
			' updating one.
			IsNew = Not wasSuccesful

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' This registers this entity as the owner of the asset collection under "Location".
			' None of the ViaAsset collections gets an owner.
			_asset = New AssetCollection(New AssetEntityFactory())
			_asset.SetContainingEntityInfo(Me, "Location")
			_alwaysFetchAsset = False
			_alreadyFetchedAsset = False
			_assetStatusCollectionViaAsset = New AssetStatusCollection(New AssetStatusEntityFactory())
			_alwaysFetchAssetStatusCollectionViaAsset = False
			_alreadyFetchedAssetStatusCollectionViaAsset = False
			_assetTypeCollectionViaAsset = New AssetTypeCollection(New AssetTypeEntityFactory())
			_alwaysFetchAssetTypeCollectionViaAsset = False
			_alreadyFetchedAssetTypeCollectionViaAsset = False
			_manufacturerCollectionViaAsset = New ManufacturerCollection(New ManufacturerEntityFactory())
			_alwaysFetchManufacturerCollectionViaAsset = False
			_alreadyFetchedManufacturerCollectionViaAsset = False
			_vendorCollectionViaAsset = New VendorCollection(New VendorEntityFactory())
			_alwaysFetchVendorCollectionViaAsset = False
			_alreadyFetchedVendorCollectionViaAsset = False

			' This runs only after every member collection and flag has been set, so injected code
			' sees a fully built entity.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub
		''' <summary>Fetches the entity from the persistent storage. Should be overriden in case a re-used entity is to be refetched with a new
		'''  primary key.</summary>
		''' <param name="strLocationId">PK value for Location which data should be fetched into this Location object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, or Nothing if no path is used.</param>
		''' <param name="contextToUse">Context to be used for this query</param>
		''' <param name="excludedIncludedFields">The Fields which should be excluded or included from/into the fetch. The default value results in retrieving all fields.</param>
		''' <returns>True if the entity was found and loaded, false otherwise.</returns>
		Private Function Fetch(ByVal strLocationId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START Fetch_Start
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim toReturn As Boolean
			' The Finally makes OnFetchComplete run even when the DAO throws. The exception still
			' propagates, so toReturn is never returned in that case.
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The key goes straight into field slot 1, which has to be the StrLocationId
				' field, because FetchExisting builds its query from this entity's own fields.
				' ForcedCurrentValueWrite is used rather than the StrLocationId setter, so no
				' normal SetValue path runs while the key is loaded.
				CType(Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strLocationId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Only a row actually read from storage yields True. When no row matches, the
				' method returns False and the entity keeps the requested key in field slot 1,
				' with whatever other values it had before.
				toReturn = (Me.Fields.State = EntityState.Fetched)
				' __LLBLGENPRO_USER_CODE_REGION_START Fetch_End
				' __LLBLGENPRO_USER_CODE_REGION_END
			Finally
				OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates a new instance of the DAO class for this entity</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' __LLBLGENPRO_USER_CODE_REGION_START DAOInstantiation
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return DAOFactory.CreateLocationDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' __LLBLGENPRO_USER_CODE_REGION_START CreateEntityFactory
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return New LocationEntityFactory()
		End Function
#End Region


#Region "Class Property Declarations"
		''' <summary> Returns a new LocationRelations object which contains all relations of which LocationEntity is part.</summary>
		Public Shared ReadOnly Property Relations() As LocationRelations
			Get
				Return New LocationRelations()
			End Get
		End Property

		''' <summary> Returns the Dictionary with custom properties for this entity-type: a set of tuples .
		''' Entries in here are considered IMapping related elements, not field related elements</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Asset'.</summary>
		Public Shared ReadOnly Property PrefetchPathAsset() As IPrefetchPathElement
			Get
				' Index 0 is the single relation that the "Asset" case adds. This breaks if that
				' case ever adds more relations or reorders them.
				Return New PrefetchPathElement(New AssetCollection(), _
					GetRelationsForField("Asset")(0), CType(LORLETO.MelvoLor.DAL.EntityType.LocationEntity, Integer), CType(LORLETO.MelvoLor.DAL.EntityType.AssetEntity, Integer), 0, Nothing, Nothing, Nothing, "Asset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AssetStatus' via Asset.</summary>
		Public Shared ReadOnly Property PrefetchPathAssetStatusCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = LocationEntityBase.Relations.AssetEntityUsingStrLocationId
				' "Asset_" matches the intermediate alias in GetRelationsForField, so the first
				' hop of the prefetch joins the same aliased Asset set as the rest of the path.
				relation.SetAliases(String.Empty, "Asset_")
				' A many-to-many element gets both the aliased first hop and the full two-hop
				' relation path, which ends at AssetStatus.
				Return New PrefetchPathElement(New AssetStatusCollection(), _
					relation, CType(LORLETO.MelvoLor.DAL.EntityType.LocationEntity, Integer), CType(LORLETO.MelvoLor.DAL.EntityType.AssetStatusEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("AssetStatusCollectionViaAsset"), "AssetStatusCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AssetType' via Asset.</summary>
		Public Shared ReadOnly Property PrefetchPathAssetTypeCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = LocationEntityBase.Relations.AssetEntityUsingStrLocationId
				relation.SetAliases(String.Empty, "Asset_")
				Return New PrefetchPathElement(New AssetTypeCollection(), _
					relation, CType(LORLETO.MelvoLor.DAL.EntityType.LocationEntity, Integer), CType(LORLETO.MelvoLor.DAL.EntityType.AssetTypeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("AssetTypeCollectionViaAsset"), "AssetTypeCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Manufacturer' via Asset.</summary>
		Public Shared ReadOnly Property PrefetchPathManufacturerCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = LocationEntityBase.Relations.AssetEntityUsingStrLocationId
				relation.SetAliases(String.Empty, "Asset_")
				Return New PrefetchPathElement(New ManufacturerCollection(), _
					relation, CType(LORLETO.MelvoLor.DAL.EntityType.LocationEntity, Integer), CType(LORLETO.MelvoLor.DAL.EntityType.ManufacturerEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("ManufacturerCollectionViaAsset"), "ManufacturerCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Vendor' via Asset.</summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = LocationEntityBase.Relations.AssetEntityUsingStrLocationId
				relation.SetAliases(String.Empty, "Asset_")
				Return New PrefetchPathElement(New VendorCollection(), _
					relation, CType(LORLETO.MelvoLor.DAL.EntityType.LocationEntity, Integer), CType(LORLETO.MelvoLor.DAL.EntityType.VendorEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaAsset"), "VendorCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> The name of this entity</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "LocationEntity"
			End Get
		End Property

		''' <summary> Returns the Dictionary with custom properties for this entity-type: a set of tuples (fieldname, propertyname).
		''' Entries here should be considered IMapping related elements, related to the field with the name "fieldname". </summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property


		''' <summary> Returns the Dictionary with per field a Dictionary with Custom Properties </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> Returns the Dictionary with per field a Dictionary with field related CustomProperties, meaning properties which are related
		''' to the only field of this element</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property


		''' <summary> The CntId property of the Entity Location<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field: Location.cntId<br/>
		''' Entity field type: Integer (containing type: int)<br/>
		''' </remarks>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Read-only; no setter is exposed, so code outside the framework cannot assign
				' CntId.
				Return CType(GetValue(LocationFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary> The StrLocationId property of the Entity Location<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field: Location.strLocationId<br/>
		''' Entity field type: String (containing type: nvarchar)<br/>
		''' </remarks>
		Public Overridable Property StrLocationId() As String
			Get
				Return CType(GetValue(LocationFieldIndex.StrLocationId, True), String)
			End Get
			Set
				SetValue(LocationFieldIndex.StrLocationId, value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionEn property of the Entity Location<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field: Location.strDescriptionEn<br/>
		''' Entity field type: String (containing type: nvarchar)<br/>
		''' </remarks>
		Public Overridable Property StrDescriptionEn() As String
			Get
				Return CType(GetValue(LocationFieldIndex.StrDescriptionEn, True), String)
			End Get
			Set
				SetValue(LocationFieldIndex.StrDescriptionEn, value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionAr property of the Entity Location<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field: Location.strDescriptionAr<br/>
		''' Entity field type: String (containing type: nvarchar)<br/>
		''' </remarks>
		Public Overridable Property StrDescriptionAr() As String
			Get
				Return CType(GetValue(LocationFieldIndex.StrDescriptionAr, True), String)
			End Get
			Set
				SetValue(LocationFieldIndex.StrDescriptionAr, value, True)
			End Set
		End Property

		''' <summary> The IntIndent property of the Entity Location<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field: Location.intIndent<br/>
		''' Entity field type: Integer (containing type: int)<br/>
		''' </remarks>
		Public Overridable Property IntIndent() As Integer
			Get
				Return CType(GetValue(LocationFieldIndex.IntIndent, True), Integer)
			End Get
			Set
				SetValue(LocationFieldIndex.IntIndent, value, True)
			End Set
		End Property

		''' <summary> The StrParentLocationId property of the Entity Location<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field: Location.strParentLocationId<br/>
		''' Entity field type: String (containing type: nvarchar)<br/>
		''' </remarks>
		Public Overridable Property StrParentLocationId() As String
			Get
				Return CType(GetValue(LocationFieldIndex.StrParentLocationId, True), String)
			End Get
			Set
				SetValue(LocationFieldIndex.StrParentLocationId, value, True)
			End Set
		End Property

		''' <summary> The SintRecVer property of the Entity Location<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field: Location.sintRecVer<br/>
		''' Entity field type: Short (containing type: smallint)<br/>
		''' </remarks>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue(LocationFieldIndex.SintRecVer, True), Short)
			End Get
			Set
				SetValue(LocationFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary> The DtmDateEntered property of the Entity Location<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field: Location.dtmDateEntered<br/>
		''' Entity field type: DateTime (containing type: datetime)<br/>
		''' </remarks>
		Public Overridable Property DtmDateEntered() As Date
			Get
				Return CType(GetValue(LocationFieldIndex.DtmDateEntered, True), Date)
			End Get
			Set
				SetValue(LocationFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary> The StrUserName property of the Entity Location<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field: Location.strUserName<br/>
		''' Entity field type: String (containing type: nvarchar)<br/>
		''' </remarks>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(LocationFieldIndex.StrUserName, True), String)
			End Get
			Set
				SetValue(LocationFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary> The StrTerminalName property of the Entity Location<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field: Location.strTerminalName<br/>
		''' Entity field type: String (containing type: nvarchar)<br/>
		''' </remarks>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(LocationFieldIndex.StrTerminalName, True), String)
			End Get
			Set
				SetValue(LocationFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary> The StrVer property of the Entity Location<br/><br/>
		''' </summary>
		''' <remarks>Mapped on database field: Location.strVer<br/>
		''' Entity field type: String (containing type: nvarchar)<br/>
		''' </remarks>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(LocationFieldIndex.StrVer, True), String)
			End Get
			Set
				SetValue(LocationFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary> Gets the Asset collection and will execute a fetch of the collection when the collection wasn't populated yet. Use the Always or Already Fetched flags to determine if a refresh is called for.</summary>
		Public Overridable ReadOnly Property Asset() As AssetCollection
			Get
				' Each read can query the database. It always does so while AlwaysFetchAsset is
				' True, and it does so on the first read otherwise.
				Return GetMultiAsset(False)
			End Get
		End Property
		''' <summary>Gets / sets the 'AlwaysFetch' flag for the referenced entity collection 'Asset'. When this flag is set to true, the referenced entities are refetched from the database each time they're requested.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAsset() As Boolean
			Get
				Return _alwaysFetchAsset
			End Get
			Set
				' When this is True, every read of Asset refetches, whatever AlreadyFetchedAsset
				' says.
				_alwaysFetchAsset=value
			End Set
		End Property
		''' <summary>Gets / sets the 'AlreadyFetched' flag for the referenced entity collection 'Asset'. When this flag is set to true, the referenced entities will not be fetched again from the db.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAsset() As Boolean
			Get
				Return _alreadyFetchedAsset
			End Get
			Set
				' Switching the flag from True to False empties the collection, so the next access
				' refetches into an empty collection instead of adding rows to stale ones. Setting
				' it to True never fetches. Example: set it to False after 5 assets were loaded,
				' and Count becomes 0 until the next read of Asset.
				IF _alreadyFetchedAsset AndAlso Not value AndAlso (Not _asset Is Nothing) Then
					_asset.Clear()
				End If
				_alreadyFetchedAsset = value
			End Set
		End Property

		''' <summary> Gets the AssetStatusCollection collection (via Asset) and will execute a fetch of the collection when the collection wasn't populated yet. Use the Always or Already Fetched flags to determine if a refresh is called for.</summary>
		Public Overridable ReadOnly Property AssetStatusCollectionViaAsset() As AssetStatusCollection
			Get
				Return GetMultiAssetStatusCollectionViaAsset(False)
			End Get
		End Property
		''' <summary>Gets / sets the 'AlwaysFetch' flag for the referenced entity collection 'AssetStatusCollectionViaAsset'. When this flag is set to true, the referenced entities are refetched from the database each time they're requested.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAssetStatusCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchAssetStatusCollectionViaAsset
			End Get
			Set
				_alwaysFetchAssetStatusCollectionViaAsset=value
			End Set
		End Property
		''' <summary>Gets / sets the 'AlreadyFetched' flag for the referenced entity collection 'AssetStatusCollectionViaAsset'. When this flag is set to true, the referenced entities will not be fetched again from the db.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAssetStatusCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedAssetStatusCollectionViaAsset
			End Get
			Set
				' Same as for Asset: resetting the flag to False clears the cached statuses.
				IF _alreadyFetchedAssetStatusCollectionViaAsset AndAlso Not value AndAlso (Not _assetStatusCollectionViaAsset Is Nothing) Then
					_assetStatusCollectionViaAsset.Clear()
				End If
				_alreadyFetchedAssetStatusCollectionViaAsset = value
			End Set
		End Property

		''' <summary> Gets the AssetTypeCollection collection (via Asset) and will execute a fetch of the collection when the collection wasn't populated yet. Use the Always or Already Fetched flags to determine if a refresh is called for.</summary>
		Public Overridable ReadOnly Property AssetTypeCollectionViaAsset() As AssetTypeCollection
			Get
				Return GetMultiAssetTypeCollectionViaAsset(False)
			End Get
		End Property
		''' <summary>Gets / sets the 'AlwaysFetch' flag for the referenced entity collection 'AssetTypeCollectionViaAsset'. When this flag is set to true, the referenced entities are refetched from the database each time they're requested.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAssetTypeCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchAssetTypeCollectionViaAsset
			End Get
			Set
				_alwaysFetchAssetTypeCollectionViaAsset=value
			End Set
		End Property
		''' <summary>Gets / sets the 'AlreadyFetched' flag for the referenced entity collection 'AssetTypeCollectionViaAsset'. When this flag is set to true, the referenced entities will not be fetched again from the db.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAssetTypeCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedAssetTypeCollectionViaAsset
			End Get
			Set
				' Resetting the flag to False clears the cached asset types.
				IF _alreadyFetchedAssetTypeCollectionViaAsset AndAlso Not value AndAlso (Not _assetTypeCollectionViaAsset Is Nothing) Then
					_assetTypeCollectionViaAsset.Clear()
				End If
				_alreadyFetchedAssetTypeCollectionViaAsset = value
			End Set
		End Property

		''' <summary> Gets the ManufacturerCollection collection (via Asset) and will execute a fetch of the collection when the collection wasn't populated yet. Use the Always or Already Fetched flags to determine if a refresh is called for.</summary>
		Public Overridable ReadOnly Property ManufacturerCollectionViaAsset() As ManufacturerCollection
			Get
				Return GetMultiManufacturerCollectionViaAsset(False)
			End Get
		End Property
		''' <summary>Gets / sets the 'AlwaysFetch' flag for the referenced entity collection 'ManufacturerCollectionViaAsset'. When this flag is set to true, the referenced entities are refetched from the database each time they're requested.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchManufacturerCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchManufacturerCollectionViaAsset
			End Get
			Set
				_alwaysFetchManufacturerCollectionViaAsset=value
			End Set
		End Property
		''' <summary>Gets / sets the 'AlreadyFetched' flag for the referenced entity collection 'ManufacturerCollectionViaAsset'. When this flag is set to true, the referenced entities will not be fetched again from the db.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedManufacturerCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedManufacturerCollectionViaAsset
			End Get
			Set
				' Resetting the flag to False clears the cached manufacturers.
				IF _alreadyFetchedManufacturerCollectionViaAsset AndAlso Not value AndAlso (Not _manufacturerCollectionViaAsset Is Nothing) Then
					_manufacturerCollectionViaAsset.Clear()
				End If
				_alreadyFetchedManufacturerCollectionViaAsset = value
			End Set
		End Property

		''' <summary> Gets the VendorCollection collection (via Asset) and will execute a fetch of the collection when the collection wasn't populated yet. Use the Always or Already Fetched flags to determine if a refresh is called for.</summary>
		Public Overridable ReadOnly Property VendorCollectionViaAsset() As VendorCollection
			Get
				Return GetMultiVendorCollectionViaAsset(False)
			End Get
		End Property
		''' <summary>Gets / sets the 'AlwaysFetch' flag for the referenced entity collection 'VendorCollectionViaAsset'. When this flag is set to true, the referenced entities are refetched from the database each time they're requested.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaAsset
			End Get
			Set
				_alwaysFetchVendorCollectionViaAsset=value
			End Set
		End Property
		''' <summary>Gets / sets the 'AlreadyFetched' flag for the referenced entity collection 'VendorCollectionViaAsset'. When this flag is set to true, the referenced entities will not be fetched again from the db.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaAsset
			End Get
			Set
				' Resetting the flag to False clears the cached vendors.
				IF _alreadyFetchedVendorCollectionViaAsset AndAlso Not value AndAlso (Not _vendorCollectionViaAsset Is Nothing) Then
					_vendorCollectionViaAsset.Clear()
				End If
				_alreadyFetchedVendorCollectionViaAsset = value
			End Set
		End Property




		''' <summary> Returns the type of inheritance hierarchy this entity is in. </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property




		''' <summary>Returns false, this type is not a subtype.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary> Returns an EntityType enum value which matches the type of this entity, or EntityType.LocationEntity if
		''' the type of this entity doesn't have an enum equivalent.</summary>
		''' <returns>An enum value from enum EntityType.</returns>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CType(EntityType.LocationEntity, Integer)
			End Get
		End Property

		'__LLBLGENPRO_USER_CODE_REGION_START PropertyDeclarations
		'__LLBLGENPRO_USER_CODE_REGION_END
#End Region

#Region "Member Names class"
		''' <summary> Class used to get field names and properties names type safe. </summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps this holder of name constants from being instantiated.
			''' </summary>
			Private Sub New()

			End Sub
			' fields
			''' <summary>Member name Asset</summary>
			Public Shared ReadOnly Asset As String = "Asset"
			''' <summary>Member name AssetStatusCollectionViaAsset</summary>
			Public Shared ReadOnly AssetStatusCollectionViaAsset As String = "AssetStatusCollectionViaAsset"
			''' <summary>Member name AssetTypeCollectionViaAsset</summary>
			Public Shared ReadOnly AssetTypeCollectionViaAsset As String = "AssetTypeCollectionViaAsset"
			''' <summary>Member name ManufacturerCollectionViaAsset</summary>
			Public Shared ReadOnly ManufacturerCollectionViaAsset As String = "ManufacturerCollectionViaAsset"
			''' <summary>Member name VendorCollectionViaAsset</summary>
			Public Shared ReadOnly VendorCollectionViaAsset As String = "VendorCollectionViaAsset"
		End Class
#End Region

#Region "Custom Entity Code"
		'__LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		'__LLBLGENPRO_USER_CODE_REGION_END
#End Region

	End Class
End Namespace
