Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents a single object of an ORM model of the 'AssetStatus' table.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class AssetStatusEntityBase
		Inherits CommonEntityBase

#Region "Private Members"

		Private WithEvents _asset As LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection
		Private _alwaysFetchAsset As Boolean
		Private _alreadyFetchedAsset As Boolean
		Private WithEvents _assetTypeCollectionViaAsset As LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection
		Private _alwaysFetchAssetTypeCollectionViaAsset As Boolean
		Private _alreadyFetchedAssetTypeCollectionViaAsset As Boolean
		Private WithEvents _locationCollectionViaAsset As LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection
		Private _alwaysFetchLocationCollectionViaAsset As Boolean
		Private _alreadyFetchedLocationCollectionViaAsset As Boolean
		Private WithEvents _manufacturerCollectionViaAsset As LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection
		Private _alwaysFetchManufacturerCollectionViaAsset As Boolean
		Private _alreadyFetchedManufacturerCollectionViaAsset As Boolean
		Private WithEvents _vendorCollectionViaAsset As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
		Private _alwaysFetchVendorCollectionViaAsset As Boolean
		Private _alreadyFetchedVendorCollectionViaAsset As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or a derived class is constructed. </summary>
		Shared Sub New()
			' This runs once, before the first use of this type or a subclass, so the static
			' dictionaries exist before any instance reads them.
			SetupCustomPropertyHashtables
		End Sub
		''' <summary> CTor</summary>
		Public Sub New()
			' No database access happens here; the entity starts empty and new.
			InitClassEmpty(Nothing)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="intAssetStatusId">PK value for AssetStatus which data should be fetched into this AssetStatus object</param>
		Public Sub New(intAssetStatusId As Integer)
			' This queries the database inside the constructor. When the PK matches no row, the
			' object is still created and IsNew stays True.
			InitClassFetch(intAssetStatusId, Nothing, Nothing)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="intAssetStatusId">PK value for AssetStatus which data should be fetched into this AssetStatus object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(intAssetStatusId As Integer, prefetchPathToUse As IPrefetchPath)
			InitClassFetch(intAssetStatusId, Nothing, prefetchPathToUse)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="intAssetStatusId">PK value for AssetStatus which data should be fetched into this AssetStatus object</param>
		''' <param name="validator">The custom validator object for this AssetStatusEntity</param>
		Public Sub New(intAssetStatusId As Integer, validator As IValidator)
			InitClassFetch(intAssetStatusId, validator, Nothing)
		End Sub
		''' <summary> Private CTor for deserialization</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)

			' The key strings must match those written in GetObjectData exactly. A renamed key
			' makes info.GetValue throw during deserialization.
			_asset = DirectCast(info.GetValue("_asset", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection)
			_alwaysFetchAsset = info.GetBoolean("_alwaysFetchAsset")
			_alreadyFetchedAsset = info.GetBoolean("_alreadyFetchedAsset")
			_assetTypeCollectionViaAsset = DirectCast(info.GetValue("_assetTypeCollectionViaAsset", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection)
			_alwaysFetchAssetTypeCollectionViaAsset = info.GetBoolean("_alwaysFetchAssetTypeCollectionViaAsset")
			_alreadyFetchedAssetTypeCollectionViaAsset = info.GetBoolean("_alreadyFetchedAssetTypeCollectionViaAsset")
			_locationCollectionViaAsset = DirectCast(info.GetValue("_locationCollectionViaAsset", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection)
			_alwaysFetchLocationCollectionViaAsset = info.GetBoolean("_alwaysFetchLocationCollectionViaAsset")
			_alreadyFetchedLocationCollectionViaAsset = info.GetBoolean("_alreadyFetchedLocationCollectionViaAsset")
			_manufacturerCollectionViaAsset = DirectCast(info.GetValue("_manufacturerCollectionViaAsset", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection)
			_alwaysFetchManufacturerCollectionViaAsset = info.GetBoolean("_alwaysFetchManufacturerCollectionViaAsset")
			_alreadyFetchedManufacturerCollectionViaAsset = info.GetBoolean("_alreadyFetchedManufacturerCollectionViaAsset")
			_vendorCollectionViaAsset = DirectCast(info.GetValue("_vendorCollectionViaAsset", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)
			_alwaysFetchVendorCollectionViaAsset = info.GetBoolean("_alwaysFetchVendorCollectionViaAsset")
			_alreadyFetchedVendorCollectionViaAsset = info.GetBoolean("_alreadyFetchedVendorCollectionViaAsset")


			' Runs only after all member fields are restored, so the fixup sees the deserialized
			' collections.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub
		''' <summary> Performs the desync setup when an FK field has been set. It will set up the object reference so the entity is directly available</summary>
		''' <param name="fieldIndex">Index of the field which objects are to be synced.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Dim fieldIndexValue As AssetStatusFieldIndex = CType(fieldIndex, AssetStatusFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Gets the IInheritanceInfoProvider instance which will provide inheritance information for this type of IEntity.</summary>
		''' <returns>The IInheritanceInfoProvider instance which will provide inheritance information for this type of IEntity.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider

			Return InheritanceInfoProviderSingleton.GetInstance()

		End Function

		''' <summary> Applies all post data reading fixups which are necessary for this entity pending deserialization, for example resync of FK fields to PK fields. Should be called from the constructor, as well as in the DeserializeInstance() routine in the DaoBase class. </summary>
		Protected Overrides Sub PostReadXmlFixups()


			' After an XML read, "already fetched" is inferred from content alone. A collection
			' that was read in empty counts as not fetched, so the next property access queries
			' the database.
			_alreadyFetchedAsset = (_asset.Count > 0)
			_alreadyFetchedAssetTypeCollectionViaAsset = (_assetTypeCollectionViaAsset.Count > 0)
			_alreadyFetchedLocationCollectionViaAsset = (_locationCollectionViaAsset.Count > 0)
			_alreadyFetchedManufacturerCollectionViaAsset = (_manufacturerCollectionViaAsset.Count > 0)
			_alreadyFetchedVendorCollectionViaAsset = (_vendorCollectionViaAsset.Count > 0)


		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			' A new collection is built on every call, so callers may add to or alter the result.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "Asset"
					toReturn.Add(Relations.AssetEntityUsingIntAssetStatusId)
				Case "AssetTypeCollectionViaAsset"
					' The Asset relation is reached under the alias "Asset_", with the status side
					' aliased "AssetStatusEntity__". The target entity gets String.Empty, so it
					' stays unaliased as the entity the collection fetches. The filter in
					' GetMultiAssetTypeCollectionViaAsset compares against "AssetStatusEntity__",
					' so renaming either alias here means changing that filter too.
					toReturn.Add(Relations.AssetEntityUsingIntAssetStatusId, "AssetStatusEntity__", "Asset_", JoinHint.None)
					toReturn.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", String.Empty, JoinHint.None)
				Case "LocationCollectionViaAsset"
					' The aliases follow the same scheme as the AssetTypeCollectionViaAsset case.
					' The filter in GetMultiLocationCollectionViaAsset depends on
					' "AssetStatusEntity__" staying as it is.
					toReturn.Add(Relations.AssetEntityUsingIntAssetStatusId, "AssetStatusEntity__", "Asset_", JoinHint.None)
					toReturn.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", String.Empty, JoinHint.None)
				Case "ManufacturerCollectionViaAsset"
					' The aliases follow the same scheme as the AssetTypeCollectionViaAsset case.
					' The filter in GetMultiManufacturerCollectionViaAsset depends on
					' "AssetStatusEntity__" staying as it is.
					toReturn.Add(Relations.AssetEntityUsingIntAssetStatusId, "AssetStatusEntity__", "Asset_", JoinHint.None)
					toReturn.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", String.Empty, JoinHint.None)
				Case "VendorCollectionViaAsset"
					' The aliases follow the same scheme as the AssetTypeCollectionViaAsset case.
					' The filter in GetMultiVendorCollectionViaAsset depends on
					' "AssetStatusEntity__" staying as it is.
					toReturn.Add(Relations.AssetEntityUsingIntAssetStatusId, "AssetStatusEntity__", "Asset_", JoinHint.None)
					toReturn.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)
				' An unknown field name returns an empty RelationCollection rather than throwing.
				Case Else
					'no code
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The info.</param>
		''' <param name="context">The context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			Dim relatedEntities As IEntityCollection = Nothing
			' A status marked for deletion is serialized without its related collections. Its
			' graph is therefore not carried along, and the deserializing constructor reads
			' Nothing for these members.
			If Not Me.MarkedForDeletion Then
				relatedEntities = _asset
			End If
			' The key names written here are the ones the deserializing constructor reads back.
			info.AddValue("_asset", relatedEntities)
			info.AddValue("_alwaysFetchAsset", _alwaysFetchAsset)
			info.AddValue("_alreadyFetchedAsset", _alreadyFetchedAsset)
			relatedEntities = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntities = _assetTypeCollectionViaAsset
			End If
			info.AddValue("_assetTypeCollectionViaAsset", relatedEntities)
			info.AddValue("_alwaysFetchAssetTypeCollectionViaAsset", _alwaysFetchAssetTypeCollectionViaAsset)
			info.AddValue("_alreadyFetchedAssetTypeCollectionViaAsset", _alreadyFetchedAssetTypeCollectionViaAsset)
			relatedEntities = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntities = _locationCollectionViaAsset
			End If
			info.AddValue("_locationCollectionViaAsset", relatedEntities)
			info.AddValue("_alwaysFetchLocationCollectionViaAsset", _alwaysFetchLocationCollectionViaAsset)
			info.AddValue("_alreadyFetchedLocationCollectionViaAsset", _alreadyFetchedLocationCollectionViaAsset)
			relatedEntities = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntities = _manufacturerCollectionViaAsset
			End If
			info.AddValue("_manufacturerCollectionViaAsset", relatedEntities)
			info.AddValue("_alwaysFetchManufacturerCollectionViaAsset", _alwaysFetchManufacturerCollectionViaAsset)
			info.AddValue("_alreadyFetchedManufacturerCollectionViaAsset", _alreadyFetchedManufacturerCollectionViaAsset)
			relatedEntities = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntities = _vendorCollectionViaAsset
			End If
			info.AddValue("_vendorCollectionViaAsset", relatedEntities)
			info.AddValue("_alwaysFetchVendorCollectionViaAsset", _alwaysFetchVendorCollectionViaAsset)
			info.AddValue("_alreadyFetchedVendorCollectionViaAsset", _alreadyFetchedVendorCollectionViaAsset)
			' Base data is written after the member collections, so the deserializing
			' constructor's call to MyBase.New reads the same SerializationInfo.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
			Select Case propertyName
				Case "Asset"
					' The flag is set before the Asset property is read on the next line. That way
					' the property returns the in-memory collection instead of lazily querying,
					' unless AlwaysFetchAsset is True. Passing Nothing still marks the collection
					' as loaded, which suppresses the lazy load.
					_alreadyFetchedAsset = True
					If Not entity Is Nothing Then
						Me.Asset.Add(CType(entity, AssetEntity))
					End If
				Case "AssetTypeCollectionViaAsset"
					' The flag is set first for the same reason as for Asset: it stops the
					' property access below from triggering a query.
					_alreadyFetchedAssetTypeCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.AssetTypeCollectionViaAsset.Add(CType(entity, AssetTypeEntity))
					End If
				Case "LocationCollectionViaAsset"
					_alreadyFetchedLocationCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.LocationCollectionViaAsset.Add(CType(entity, LocationEntity))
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

		''' <summary> Sets the internal parameter related to the fieldname passed to the instance relatedEntity. </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			Select Case fieldName
				Case "Asset"
					' Only "Asset" is a direct relation of this entity. The entity is added
					' straight to the field, with no lazy load and no change to the
					' already-fetched flag. Other names are ignored.
					_asset.Add(CType(relatedEntity, AssetEntity))
				Case Else
			End Select
		End Sub

		''' <summary> Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity() </summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Asset"
					' Removal is handed to the base class. The signal flag decides whether the
					' Asset side is told about the removal as well.
					MyBase.PerformRelatedEntityRemoval(_asset, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
			End Select
		End Sub

		''' <summary> Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary> Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary> Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the direct 1:n collection is listed. The ViaAsset collections are derived
			' through Asset and are left out.
			toReturn.Add(_asset)
			Return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Runs once from the shared constructor. Afterwards the dictionaries are only read, as
			' the CustomProperties remarks require.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			'Entity field custom properties
			fieldHashtable = New Dictionary(Of String, String)
			' Each field gets its own empty dictionary, so lookups for these three names find no
			' custom properties. The keys must match the property names; any other name makes the
			' Dictionary indexer throw KeyNotFoundException.
			_fieldsCustomProperties.Add("IntAssetStatusId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
		End Sub
#End Region

#Region "Custom Methods"
		''' <summary>
		''' Will fetch the entity data from the persistent storage, using the Primary Key value specified. The current Entity object is filled with this data. If the PK value doesn't exist, this method will throw an exception.
		''' </summary>
		''' <param name="intAssetStatusId">PK value for AssetStatus which data should be fetched into this AssetStatus object</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(intAssetStatusId As Integer) As Boolean
			' All FetchUsingPK overloads end in the private Fetch, with Nothing for each argument
			' not passed in.
			Return FetchUsingPK(intAssetStatusId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Will fetch the entity data from the persistent storage, using the Primary Key value specified. The current Entity object is filled with this data. If the PK value doesn't exist, this method will throw an exception.
		''' </summary>
		''' <param name="intAssetStatusId">PK value for AssetStatus which data should be fetched into this AssetStatus object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(intAssetStatusId As Integer, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(intAssetStatusId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>
		''' Will fetch the entity data from the persistent storage, using the Primary Key value specified. The current Entity object is filled with this data. If the PK value doesn't exist, this method will throw an exception.
		''' </summary>
		''' <param name="intAssetStatusId">PK value for AssetStatus which data should be fetched into this AssetStatus object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to add the entity to which this entity is part of. If Nothing, a new Context instance is created.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(intAssetStatusId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			' A Nothing context lets a new Context be created, as described above.
			Return Fetch(intAssetStatusId, prefetchPathToUse, contextToUse, Nothing)
		End Function
		''' <summary>
		''' Will fetch the entity data from the persistent storage, using the Primary Key value specified. The current Entity object is filled with this data. If the PK value doesn't exist, this method will throw an exception.
		''' </summary>
		''' <param name="intAssetStatusId">PK value for AssetStatus which data should be fetched into this AssetStatus object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to add the entity to which this entity is part of. If Nothing, a new Context instance is created.</param>
		''' <param name="excludedIncludedFields">The exclude/include in/ex field list with the fields to exclude or include as selection, otherwise all fields are selected</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(intAssetStatusId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields as ExcludeIncludeFieldsList) As Boolean
			Return Fetch(intAssetStatusId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>
		''' Will (re-)fetch the entity from the persistent storage (Refresh functionality). Only useful on subclasses which support type projection, otherwise there won't be any change.
		''' </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetches using the PK value currently in memory. If that value was changed, a
			' different row is loaded.
			Return Fetch(IntAssetStatusId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Checks if the original value of the field indicated by the passed in field index is null</summary>
		''' <param name="fieldIndex">Field to check original value for</param>
		''' <returns>True if null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As AssetStatusFieldIndex) As Boolean
			' Reads the field object's null state, separately from the current-value check in
			' TestCurrentFieldValueForNull.
			Return Fields(fieldIndex).IsNull
		End Function

		''' <summary> Checks if the current value for the field indicated by the passed in field index is null</summary>
		''' <param name="fieldIndex">Field to check value for</param>
		''' <returns>True if null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As AssetStatusFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

#End Region

#Region "Class Property Declarations"
		''' <summary> Returns all current related entities in all relations this entity has. Read-only collection.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New AssetStatusRelations().GetAllRelations()
		End Function

		''' <summary> Gets the collection of AssetEntity instances related to this entity using a relation of type '1:n' (one-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <returns>Collection with related entities</returns>
		Public Function GetMultiAsset(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection
			return GetMultiAsset(forceFetch, _asset.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets the collection of AssetEntity instances related to this entity using a relation of type '1:n' (one-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the contained entities.</param>
		''' <returns>Collection with related entities</returns>
		Public Function GetMultiAsset(forceFetch As Boolean, entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection
			return GetMultiAsset(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets the collection of AssetEntity instances related to this entity using a relation of type '1:n' (one-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <returns>Collection with related entities</returns>
		Public Function GetMultiAsset(forceFetch As Boolean, filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection
			Return GetMultiAsset(forceFetch, _asset.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets the collection of AssetEntity instances related to this entity using a relation of type '1:n' (one-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the contained entities.</param>
		''' <param name="filter">Extra filter to limit the resultset</param>
		''' <returns>Collection with related entities</returns>
		Public Overridable Function GetMultiAsset(forceFetch As Boolean, entityFactoryToUse as IEntityFactory, filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection
			' The database is queried only when the collection is not yet loaded, or forceFetch or
			' AlwaysFetchAsset is set. Even then it is skipped during serialization,
			' deserialization or design mode, and the current in-memory contents are returned.
			If ((Not _alreadyFetchedAsset) Or forceFetch Or _alwaysFetchAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode() Then
				' The collection is enlisted in this entity's transaction so that its query runs
				' on the same connection and transaction as the entity.
				If Me.ParticipatesInTransaction AndAlso Not _asset.ParticipatesInTransaction Then
					Me.Transaction.Add(_asset)
				End If
				' A lazy (non-forced) fetch keeps the entities already in the collection and
				' merges the results into them. A forced fetch clears the collection first, so
				' unsaved changes in it are discarded.
				_asset.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then _asset.EntityFactoryToUse = entityFactoryToUse
				' The collection is filled with the assets whose foreign key points to this
				' status, narrowed further by the optional filter.
				_asset.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, filter)
				' The flag is reset so that later GetMulti calls made directly on the collection
				' clear it as usual. If the fetch above throws, this line and the next are not
				' reached: the flag stays as set and the collection still counts as not fetched,
				' so the next access tries again.
				_asset.SuppressClearInGetMulti=False
				' The collection is marked loaded only after a fetch that did not throw. An empty
				' result still counts as loaded, so no new query runs until forceFetch,
				' AlwaysFetchAsset or AlreadyFetchedAsset = False.
				_alreadyFetchedAsset = True
			End If
			Return _asset
		End Function

		''' <summary>Sets the collection parameters for the collection for 'Asset'. These settings will be taken into account
		''' when the property Asset is requested or GetMultiAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return or 0 for no restriction</param>
		''' <param name="sortClauses">criteria specifying the sort order of the fetched related entities</param>
		Public Overridable Sub SetCollectionParametersAsset(maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression)
			' These settings stay on the collection and apply to every later fetch through
			' GetMultiAsset or the Asset property. A limit of 0 means no limit.
			_asset.SortClauses=sortClauses
			_asset.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets the collection of AssetTypeEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <returns>Collection with related entities</returns>
		Public Function GetMultiAssetTypeCollectionViaAsset(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection
			' Passing the collection's current factory leaves the factory unchanged on this path.
			Return GetMultiAssetTypeCollectionViaAsset(forceFetch, _assetTypeCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary> Gets the collection of AssetTypeEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the contained entities.</param>
		Public Overridable Function GetMultiAssetTypeCollectionViaAsset(forceFetch As Boolean, entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection
			If ((Not _alreadyFetchedAssetTypeCollectionViaAsset) Or forceFetch Or _alwaysFetchAssetTypeCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode() Then
				If Me.ParticipatesInTransaction AndAlso Not _assetTypeCollectionViaAsset.ParticipatesInTransaction Then
					Me.Transaction.Add(_assetTypeCollectionViaAsset)
				End If
				' The m:n collection has no direct foreign key to this entity. It is filtered on
				' this status's PK across the join path from GetRelationsForField.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The filter field carries the alias "AssetStatusEntity__", which must match the
				' start alias given in GetRelationsForField("AssetTypeCollectionViaAsset").
				' Without the match, the predicate would not bind to the joined status table.
				filter.Add(New FieldCompareValuePredicate(HelperClasses.AssetStatusFields.IntAssetStatusId, ComparisonOperator.Equal, Me.IntAssetStatusId, "AssetStatusEntity__"))
				_assetTypeCollectionViaAsset.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then _assetTypeCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				' The join runs through Asset, so a type used by several assets with this status
				' may arrive more than once. Whether duplicates are kept depends on the
				' collection.
				_assetTypeCollectionViaAsset.GetMulti(filter, GetRelationsForField("AssetTypeCollectionViaAsset"))
				_assetTypeCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedAssetTypeCollectionViaAsset = True
			End If
			Return _assetTypeCollectionViaAsset
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AssetTypeCollectionViaAsset'. These settings will be taken into account
		''' when the property AssetTypeCollectionViaAsset is requested or GetMultiAssetTypeCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return or 0 for no restriction</param>
		''' <param name="sortClauses">criteria specifying the sort order of the fetched related entities</param>
		Public Overridable Sub SetCollectionParametersAssetTypeCollectionViaAsset(maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression)
			' These settings persist for every later fetch of this collection. A limit of 0 means
			' no limit.
			_assetTypeCollectionViaAsset.SortClauses=sortClauses
			_assetTypeCollectionViaAsset.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets the collection of LocationEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <returns>Collection with related entities</returns>
		Public Function GetMultiLocationCollectionViaAsset(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection
			Return GetMultiLocationCollectionViaAsset(forceFetch, _locationCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary> Gets the collection of LocationEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the contained entities.</param>
		Public Overridable Function GetMultiLocationCollectionViaAsset(forceFetch As Boolean, entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection
			If ((Not _alreadyFetchedLocationCollectionViaAsset) Or forceFetch Or _alwaysFetchLocationCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode() Then
				If Me.ParticipatesInTransaction AndAlso Not _locationCollectionViaAsset.ParticipatesInTransaction Then
					Me.Transaction.Add(_locationCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(HelperClasses.AssetStatusFields.IntAssetStatusId, ComparisonOperator.Equal, Me.IntAssetStatusId, "AssetStatusEntity__"))
				_locationCollectionViaAsset.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then _locationCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				_locationCollectionViaAsset.GetMulti(filter, GetRelationsForField("LocationCollectionViaAsset"))
				_locationCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedLocationCollectionViaAsset = True
			End If
			Return _locationCollectionViaAsset
		End Function

		''' <summary>Sets the collection parameters for the collection for 'LocationCollectionViaAsset'. These settings will be taken into account
		''' when the property LocationCollectionViaAsset is requested or GetMultiLocationCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return or 0 for no restriction</param>
		''' <param name="sortClauses">criteria specifying the sort order of the fetched related entities</param>
		Public Overridable Sub SetCollectionParametersLocationCollectionViaAsset(maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression)
			_locationCollectionViaAsset.SortClauses=sortClauses
			_locationCollectionViaAsset.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets the collection of ManufacturerEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <returns>Collection with related entities</returns>
		Public Function GetMultiManufacturerCollectionViaAsset(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection
			Return GetMultiManufacturerCollectionViaAsset(forceFetch, _manufacturerCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary> Gets the collection of ManufacturerEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the contained entities.</param>
		Public Overridable Function GetMultiManufacturerCollectionViaAsset(forceFetch As Boolean, entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection
			If ((Not _alreadyFetchedManufacturerCollectionViaAsset) Or forceFetch Or _alwaysFetchManufacturerCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode() Then
				If Me.ParticipatesInTransaction AndAlso Not _manufacturerCollectionViaAsset.ParticipatesInTransaction Then
					Me.Transaction.Add(_manufacturerCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(HelperClasses.AssetStatusFields.IntAssetStatusId, ComparisonOperator.Equal, Me.IntAssetStatusId, "AssetStatusEntity__"))
				_manufacturerCollectionViaAsset.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then _manufacturerCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				_manufacturerCollectionViaAsset.GetMulti(filter, GetRelationsForField("ManufacturerCollectionViaAsset"))
				_manufacturerCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedManufacturerCollectionViaAsset = True
			End If
			Return _manufacturerCollectionViaAsset
		End Function

		''' <summary>Sets the collection parameters for the collection for 'ManufacturerCollectionViaAsset'. These settings will be taken into account
		''' when the property ManufacturerCollectionViaAsset is requested or GetMultiManufacturerCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return or 0 for no restriction</param>
		''' <param name="sortClauses">criteria specifying the sort order of the fetched related entities</param>
		Public Overridable Sub SetCollectionParametersManufacturerCollectionViaAsset(maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression)
			_manufacturerCollectionViaAsset.SortClauses=sortClauses
			_manufacturerCollectionViaAsset.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets the collection of VendorEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <returns>Collection with related entities</returns>
		Public Function GetMultiVendorCollectionViaAsset(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			Return GetMultiVendorCollectionViaAsset(forceFetch, _vendorCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary> Gets the collection of VendorEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched and forceFetch is false, the query is executed. The resultset is returned.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection object which might have to be saved, and will refetch from the database</param>
		''' <param name="entityFactoryToUse">The entity factory which should be used when creating the contained entities.</param>
		Public Overridable Function GetMultiVendorCollectionViaAsset(forceFetch As Boolean, entityFactoryToUse as IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			If ((Not _alreadyFetchedVendorCollectionViaAsset) Or forceFetch Or _alwaysFetchVendorCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode() Then
				If Me.ParticipatesInTransaction AndAlso Not _vendorCollectionViaAsset.ParticipatesInTransaction Then
					Me.Transaction.Add(_vendorCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(HelperClasses.AssetStatusFields.IntAssetStatusId, ComparisonOperator.Equal, Me.IntAssetStatusId, "AssetStatusEntity__"))
				_vendorCollectionViaAsset.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then _vendorCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				_vendorCollectionViaAsset.GetMulti(filter, GetRelationsForField("VendorCollectionViaAsset"))
				_vendorCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedVendorCollectionViaAsset = True
			End If
			Return _vendorCollectionViaAsset
		End Function

		''' <summary>Sets the collection parameters for the collection for 'VendorCollectionViaAsset'. These settings will be taken into account
		''' when the property VendorCollectionViaAsset is requested or GetMultiVendorCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">desired number of items to return or 0 for no restriction</param>
		''' <param name="sortClauses">criteria specifying the sort order of the fetched related entities</param>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaAsset(maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression)
			_vendorCollectionViaAsset.SortClauses=sortClauses
			_vendorCollectionViaAsset.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

#End Region

		''' <summary> Adds the member collections which need the family of this entity graph available in their context to the collection
		''' passed in. It adds itself, the member collections and it calls the same method on the sub-types of this entity</summary>
		Protected Overrides Sub AddInternalsToContext()
			' All five collections share this entity's context, so entities fetched through them
			' are resolved within the same context as this entity.
			_asset.ActiveContext = Me.ActiveContext
			_assetTypeCollectionViaAsset.ActiveContext = Me.ActiveContext
			_locationCollectionViaAsset.ActiveContext = Me.ActiveContext
			_manufacturerCollectionViaAsset.ActiveContext = Me.ActiveContext
			_vendorCollectionViaAsset.ActiveContext = Me.ActiveContext
		End Sub
		''' <summary> Saves the data of this instance (if applicable) into the database.  Used by other Entities in this model which have a relationship with this Entity.</summary>
		''' <remarks>Calling this method is NOT thread-safe!</remarks>
		Protected Overrides Function InsertEntity() as Boolean
			Dim dao As DaoClasses.AssetStatusDAO = CreateDAOInstance()
			' The insert runs in this entity's transaction, which is Nothing when the entity does
			' not participate in one.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Saves the data of this instance (if applicable) into the database.  Used by other Entities in this model which have a relationship with this Entity.</summary>
		''' <remarks>Calling this method is NOT thread-safe!</remarks>
		Protected Overrides Function UpdateEntity() as Boolean
			Dim dao As DaoClasses.AssetStatusDAO = CreateDAOInstance()
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Updates the data of this instance (if applicable) in the database which satisfy the filter specified.</summary>
		''' <param name="updateRestriction">Predicate expression containing the conditions which have to be met for the update to take place</param>
		''' <remarks>Calling this method is NOT thread-safe!</remarks>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) as Boolean
			Dim dao As DaoClasses.AssetStatusDAO = CreateDAOInstance()
			' The update applies only where updateRestriction holds, and it runs in this entity's
			' transaction.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary> Initializes this instance with empty fields and non-filled related entities.</summary>
		''' <param name="validatorToUse">The validator to use with this entity</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			' A freshly created entity is marked new, so saving it runs InsertEntity instead of
			' UpdateEntity.
			Me.IsNew = True

			Me.Validator = validatorToUse
			' Members are initialized after the validator is assigned, so dependency injection and
			' OnInitClassMembersComplete see the validator in place.
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary> Creates the entity fields object for this entity</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetStatusEntity)
		End Function
		''' <summary> Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			' Transactions for this entity use this DAL's Transaction class with the requested
			' isolation level.
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates the provider of default values for value types.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets an instance of the RelatedData property, containing related entities</summary>
		''' <returns>The  dictionary containing the related entities, for use with DataBinding</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, object)
			' A new dictionary is built on each call. Its keys must match the strings in
			' MemberNames and GetRelationsForField.
			Dim toReturn As Dictionary(Of String, object) = New Dictionary(Of String, object)()
			toReturn.Add("Asset", _asset)
			toReturn.Add("AssetTypeCollectionViaAsset", _assetTypeCollectionViaAsset)
			toReturn.Add("LocationCollectionViaAsset", _locationCollectionViaAsset)
			toReturn.Add("ManufacturerCollectionViaAsset", _manufacturerCollectionViaAsset)
			toReturn.Add("VendorCollectionViaAsset", _vendorCollectionViaAsset)
			Return toReturn
		End Function

		''' <summary> Initializes this instance with data of an entity found with the PK value specified. If the PK value is not found, no data is fetched.</summary>
		''' <param name="intAssetStatusId">PK value for AssetStatus which data should be fetched into this AssetStatus object</param>
		''' <param name="validator">The validator object for this AssetStatusEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use</param>
		Protected Overridable Sub InitClassFetch(intAssetStatusId As Integer, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' Here the member collections are created before the fields, the reverse of
			' InitClassEmpty. They must exist before Fetch, because a prefetch path may fill them.
			Me.InitClassMembers()
			' The fields must exist before Fetch, which writes the PK into Fields(0).
			Me.Fields = CreateFields()
			Dim success As Boolean = Fetch(intAssetStatusId, prefetchPathToUse, Nothing, Nothing)
			' When no row is found, the entity stays new, so a later save inserts instead of
			' updating.
			IsNew = not success

			Me.OnInitialized()

		End Sub

		''' <summary>Initializes the required member entity collections. Afterwards dependency injection is performed.</summary>
		Private Sub InitClassMembers()
			_asset = New LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetEntityFactory())
			' This links the collection to this entity under the name "AssetStatus". The ViaAsset
			' collections below get no such link.
			_asset.SetContainingEntityInfo(Me, "AssetStatus")
			_alwaysFetchAsset = False
			_alreadyFetchedAsset = False
			_assetTypeCollectionViaAsset = New LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetTypeEntityFactory())
			_alwaysFetchAssetTypeCollectionViaAsset = False
			_alreadyFetchedAssetTypeCollectionViaAsset = False
			_locationCollectionViaAsset = New LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.LocationEntityFactory())
			_alwaysFetchLocationCollectionViaAsset = False
			_alreadyFetchedLocationCollectionViaAsset = False
			_manufacturerCollectionViaAsset = New LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.ManufacturerEntityFactory())
			_alwaysFetchManufacturerCollectionViaAsset = False
			_alreadyFetchedManufacturerCollectionViaAsset = False
			_vendorCollectionViaAsset = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())
			_alwaysFetchVendorCollectionViaAsset = False
			_alreadyFetchedVendorCollectionViaAsset = False

			' Dependency injection runs only after every member collection exists, so injected
			' code never sees a Nothing collection.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>
		''' Fetches the contents of this entity from the persistent storage.
		''' </summary>
		''' <param name="intAssetStatusId">PK value for AssetStatus which data should be fetched into this AssetStatus object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		''' <param name="contextToUse">The context to add the entity to which this entity is part of. If Nothing, a new Context instance is created.</param>
		''' <param name="excludedIncludedFields">The exclude/include in/ex field list with the fields to exclude or include as selection, otherwise all fields are selected</param>
		''' <returns>True if fetch was successful, false otherwise.</returns>
		Private Overloads Function Fetch(intAssetStatusId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields as ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The PK value is written into field 0 before the DAO reads the fields to build
				' its query. The PK field must therefore stay first in the field order.
				DirectCast(Fields(0), EntityFieldCore).ForcedCurrentValueWrite(intAssetStatusId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields reached the Fetched state. A PK that matches no row
				' gives False, not an exception from this method.
				return (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO throws, so it stays paired with OnFetch.
				OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates the DAO instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateAssetStatusDAO
		End Function

		''' <summary> Creates a new instance of the EntityFactory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New AssetStatusEntityFactory()
		End Function


#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As AssetStatusRelations
			Get
				' A new relations object is returned on every access.
				return New AssetStatusRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement instance, set up to fetch the related entity Asset(s). </summary>
		Public Shared ReadOnly Property PrefetchPathAsset() As IPrefetchPathElement
			Get
				' Index 0 picks the single relation that GetRelationsForField adds for "Asset".
				return new PrefetchPathElement(new LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection(), DirectCast(GetRelationsForField("Asset")(0), IEntityRelation), CInt(EntityType.AssetStatusEntity), CInt(EntityType.AssetEntity), 0, Nothing, Nothing, Nothing, "Asset", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement instance, set up to fetch the related entity collection of AssetTypeCollectionViaAsset, via the entities of type Asset.</summary>
		Public Shared ReadOnly Property PrefetchPathAssetTypeCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relationObject as IEntityRelation = Relations.AssetEntityUsingIntAssetStatusId
				' The status side stays unaliased here, but the Asset side gets "Asset_". That
				' alias must match the one GetRelationsForField("AssetTypeCollectionViaAsset")
				' uses for Asset, because those relations are passed to the path element below.
				relationObject.SetAliases(string.Empty,"Asset_")
				Return new PrefetchPathElement(new LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection(), relationObject, CInt(EntityType.AssetStatusEntity), CInt(EntityType.AssetTypeEntity), 0, Nothing, Nothing, GetRelationsForField("AssetTypeCollectionViaAsset"), "AssetTypeCollectionViaAsset", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement instance, set up to fetch the related entity collection of LocationCollectionViaAsset, via the entities of type Asset.</summary>
		Public Shared ReadOnly Property PrefetchPathLocationCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relationObject as IEntityRelation = Relations.AssetEntityUsingIntAssetStatusId
				' The Asset side's alias must match "Asset_" in
				' GetRelationsForField("LocationCollectionViaAsset").
				relationObject.SetAliases(string.Empty,"Asset_")
				Return new PrefetchPathElement(new LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection(), relationObject, CInt(EntityType.AssetStatusEntity), CInt(EntityType.LocationEntity), 0, Nothing, Nothing, GetRelationsForField("LocationCollectionViaAsset"), "LocationCollectionViaAsset", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement instance, set up to fetch the related entity collection of ManufacturerCollectionViaAsset, via the entities of type Asset.</summary>
		Public Shared ReadOnly Property PrefetchPathManufacturerCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relationObject as IEntityRelation = Relations.AssetEntityUsingIntAssetStatusId
				' The Asset side's alias must match "Asset_" in
				' GetRelationsForField("ManufacturerCollectionViaAsset").
				relationObject.SetAliases(string.Empty,"Asset_")
				Return new PrefetchPathElement(new LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection(), relationObject, CInt(EntityType.AssetStatusEntity), CInt(EntityType.ManufacturerEntity), 0, Nothing, Nothing, GetRelationsForField("ManufacturerCollectionViaAsset"), "ManufacturerCollectionViaAsset", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement instance, set up to fetch the related entity collection of VendorCollectionViaAsset, via the entities of type Asset.</summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relationObject as IEntityRelation = Relations.AssetEntityUsingIntAssetStatusId
				' The Asset side's alias must match "Asset_" in
				' GetRelationsForField("VendorCollectionViaAsset").
				relationObject.SetAliases(string.Empty,"Asset_")
				Return new PrefetchPathElement(new LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), relationObject, CInt(EntityType.AssetStatusEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaAsset"), "VendorCollectionViaAsset", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Gets the name of the related entity, for use in databinding and serializaiton.</summary>
		''' <returns>related entity name</returns>
		<System.Xml.Serialization.XmlIgnore()>
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' This name is returned for databinding and serialization and must stay in step
				' with the entity's name elsewhere in the DAL.
				Return "AssetStatusEntity"
			End Get
		End Property
		''' <summary>The custom properties for this entity type</summary>
		<System.Xml.Serialization.XmlIgnore()>
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type.  The returned Dictionary is a Dictionary(Of propertyname, Dictionary(Of fieldname, value))</summary>
		<System.Xml.Serialization.XmlIgnore()>
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property


		''' <summary> The Id property of the Entity AssetStatus<br/><br/></summary>
		''' <remarks>Mapped on database field AssetStatus.IntAssetStatusId</remarks>
		Public Overridable Property IntAssetStatusId() As Integer
			Get
				Return CInt(GetValue(CInt(AssetStatusFieldIndex.IntAssetStatusId), True))
			End Get
			Set
				SetValue(CInt(AssetStatusFieldIndex.IntAssetStatusId), value, True)
			End Set
		End Property

		''' <summary> The English Description of the Entity AssetStatus<br/><br/></summary>
		''' <remarks>Mapped on database field AssetStatus.StrDescriptionEn</remarks>
		Public Overridable Property StrDescriptionEn() As String
			Get
				Return CStr(GetValue(CInt(AssetStatusFieldIndex.StrDescriptionEn), True))
			End Get
			Set
				SetValue(CInt(AssetStatusFieldIndex.StrDescriptionEn), value, True)
			End Set
		End Property

		''' <summary> The Arabic Description of the Entity AssetStatus<br/><br/></summary>
		''' <remarks>Mapped on database field AssetStatus.StrDescriptionAr</remarks>
		Public Overridable Property StrDescriptionAr() As String
			Get
				Return CStr(GetValue(CInt(AssetStatusFieldIndex.StrDescriptionAr), True))
			End Get
			Set
				SetValue(CInt(AssetStatusFieldIndex.StrDescriptionAr), value, True)
			End Set
		End Property

		''' <summary> Gets the collection of AssetEntity instances related to this entity using a relation of type '1:n' (one-to-many). If the collection hasn't been fetched yet, it will reside in Lazy Load.</summary>
		''' <returns>related Collection</returns>
		Public overridable ReadOnly Property Asset() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetCollection
			Get
				' Reading this property may query the database; see GetMultiAsset.
				Return GetMultiAsset(False)
			End Get
		End Property
		''' <summary> Controls the lazy loading behavior of the related collection of AssetEntity instances, accessible through the Asset property. If true, the related collection is retrieved with every fetch, regardless of forced fetch.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchAsset() As boolean
			Get
				return _alwaysFetchAsset
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAsset = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the related collection of AssetEntity instances is already loaded (relation 1:n)</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAsset() As boolean
			Get
				return _alreadyFetchedAsset
			End Get
			Set(ByVal value As Boolean)
				' Setting the flag from True to False empties the collection, so the next property
				' access refetches it. Setting it to True never fetches, and setting False when it
				' is already False leaves the contents alone.
				If _alreadyFetchedAsset AndAlso Not value AndAlso (_asset IsNot Nothing) Then
					_asset.Clear()
				End If
				_alreadyFetchedAsset = value
			End Set
		End Property
		''' <summary> Gets the collection of AssetTypeEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched yet, it will reside in Lazy Load.</summary>
		''' <returns>related Collection</returns>
		Public overridable ReadOnly Property AssetTypeCollectionViaAsset() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection
			Get
				' Reading this property may run a joined query through Asset.
				Return GetMultiAssetTypeCollectionViaAsset(False)
			End Get
		End Property
		''' <summary> Controls the lazy loading behavior of the related collection of AssetTypeEntity instances, accessible through the AssetTypeCollectionViaAsset property. If true, the related collection is retrieved with every fetch, regardless of forced fetch.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchAssetTypeCollectionViaAsset() As boolean
			Get
				return _alwaysFetchAssetTypeCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAssetTypeCollectionViaAsset = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the related collection of AssetTypeEntity instances is already loaded (relation m:n)</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAssetTypeCollectionViaAsset() As boolean
			Get
				return _alreadyFetchedAssetTypeCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				' Same rule as AlreadyFetchedAsset: going from True to False clears the
				' collection, and setting True never fetches.
				If _alreadyFetchedAssetTypeCollectionViaAsset AndAlso Not value AndAlso (_assetTypeCollectionViaAsset IsNot Nothing) Then
					_assetTypeCollectionViaAsset.Clear()
				End If
				_alreadyFetchedAssetTypeCollectionViaAsset = value
			End Set
		End Property
		''' <summary> Gets the collection of LocationEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched yet, it will reside in Lazy Load.</summary>
		''' <returns>related Collection</returns>
		Public overridable ReadOnly Property LocationCollectionViaAsset() As LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection
			Get
				Return GetMultiLocationCollectionViaAsset(False)
			End Get
		End Property
		''' <summary> Controls the lazy loading behavior of the related collection of LocationEntity instances, accessible through the LocationCollectionViaAsset property. If true, the related collection is retrieved with every fetch, regardless of forced fetch.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchLocationCollectionViaAsset() As boolean
			Get
				return _alwaysFetchLocationCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchLocationCollectionViaAsset = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the related collection of LocationEntity instances is already loaded (relation m:n)</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedLocationCollectionViaAsset() As boolean
			Get
				return _alreadyFetchedLocationCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedLocationCollectionViaAsset AndAlso Not value AndAlso (_locationCollectionViaAsset IsNot Nothing) Then
					_locationCollectionViaAsset.Clear()
				End If
				_alreadyFetchedLocationCollectionViaAsset = value
			End Set
		End Property
		''' <summary> Gets the collection of ManufacturerEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched yet, it will reside in Lazy Load.</summary>
		''' <returns>related Collection</returns>
		Public overridable ReadOnly Property ManufacturerCollectionViaAsset() As LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection
			Get
				Return GetMultiManufacturerCollectionViaAsset(False)
			End Get
		End Property
		''' <summary> Controls the lazy loading behavior of the related collection of ManufacturerEntity instances, accessible through the ManufacturerCollectionViaAsset property. If true, the related collection is retrieved with every fetch, regardless of forced fetch.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchManufacturerCollectionViaAsset() As boolean
			Get
				return _alwaysFetchManufacturerCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchManufacturerCollectionViaAsset = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the related collection of ManufacturerEntity instances is already loaded (relation m:n)</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedManufacturerCollectionViaAsset() As boolean
			Get
				return _alreadyFetchedManufacturerCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedManufacturerCollectionViaAsset AndAlso Not value AndAlso (_manufacturerCollectionViaAsset IsNot Nothing) Then
					_manufacturerCollectionViaAsset.Clear()
				End If
				_alreadyFetchedManufacturerCollectionViaAsset = value
			End Set
		End Property
		''' <summary> Gets the collection of VendorEntity instances related to this entity using a relation of type 'm:n' (many-to-many). If the collection hasn't been fetched yet, it will reside in Lazy Load.</summary>
		''' <returns>related Collection</returns>
		Public overridable ReadOnly Property VendorCollectionViaAsset() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			Get
				Return GetMultiVendorCollectionViaAsset(False)
			End Get
		End Property
		''' <summary> Controls the lazy loading behavior of the related collection of VendorEntity instances, accessible through the VendorCollectionViaAsset property. If true, the related collection is retrieved with every fetch, regardless of forced fetch.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchVendorCollectionViaAsset() As boolean
			Get
				return _alwaysFetchVendorCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchVendorCollectionViaAsset = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the related collection of VendorEntity instances is already loaded (relation m:n)</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaAsset() As boolean
			Get
				return _alreadyFetchedVendorCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedVendorCollectionViaAsset AndAlso Not value AndAlso (_vendorCollectionViaAsset IsNot Nothing) Then
					_vendorCollectionViaAsset.Clear()
				End If
				_alreadyFetchedVendorCollectionViaAsset = value
			End Set
		End Property


		''' <summary> Gets the type of the Level 2 Inheritance Hierarchy this entity type is in. The inheritance hierarchy is constructed on the concept of
		''' having a super/subtype relationship between two entities, or PK-FK 1:1 relationship. This property returns which type of the hierarchy this type is in
		''' which also defines which type is the root type of the hierarchy. </summary>
		<System.Xml.Serialization.XmlIgnore()>
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property
		''' <summary> Gets a value indicating whether this entity is a subtype in an inheritance hierarchy. This entity type is not.</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			end Get
		End Property
		''' <summary> Gets the integer value which represents the type of this entity.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.AssetStatusEntity)
			End Get
		End Property
#End Region

		''' <summary>
		''' Contains string constants for member (navigator) names which can be used as sortExpression
		''' in the sort parameter of a GetMulti() call, and a filter in combination with field names
		''' in a fieldCompareRangePredicate or relatedFieldCompareRangePredicate.
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the cases in GetRelationsForField, SetRelatedEntityProperty
			''' and GetRelatedData. A mismatch gives empty relations or silently ignored related
			''' entities.
			''' </summary>
			Public Shared ReadOnly Asset As String = "Asset"
			Public Shared ReadOnly AssetTypeCollectionViaAsset As String = "AssetTypeCollectionViaAsset"
			Public Shared ReadOnly LocationCollectionViaAsset As String = "LocationCollectionViaAsset"
			Public Shared ReadOnly ManufacturerCollectionViaAsset As String = "ManufacturerCollectionViaAsset"
			Public Shared ReadOnly VendorCollectionViaAsset As String = "VendorCollectionViaAsset"
			''' <summary>
			''' The private constructor prevents instances; only the shared fields are meant to be
			''' used.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
