Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'AssetType'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class AssetTypeEntityBase
		Inherits CommonEntityBase
#Region "Private Members"
		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembers 
		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

#Region "Class Property Declarations"
        Private WithEvents _asset As AssetCollection
        Private _alwaysFetchAsset As Boolean, _alreadyFetchedAsset As Boolean
        Private WithEvents _assetStatusCollectionViaAsset As AssetStatusCollection
        Private _alwaysFetchAssetStatusCollectionViaAsset As Boolean, _alreadyFetchedAssetStatusCollectionViaAsset as Boolean
        Private WithEvents _locationCollectionViaAsset As LocationCollection
        Private _alwaysFetchLocationCollectionViaAsset As Boolean, _alreadyFetchedLocationCollectionViaAsset as Boolean
        Private WithEvents _manufacturerCollectionViaAsset As ManufacturerCollection
        Private _alwaysFetchManufacturerCollectionViaAsset As Boolean, _alreadyFetchedManufacturerCollectionViaAsset as Boolean
        Private WithEvents _vendorCollectionViaAsset As VendorCollection
        Private _alwaysFetchVendorCollectionViaAsset As Boolean, _alreadyFetchedVendorCollectionViaAsset as Boolean

        ''' <summary>
        ''' Shared by all instances and subclasses. The same dictionaries are returned for every
        ''' entity, so a change made through one is seen by all.
        ''' </summary>
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or deriving classes is constructed.</summary>
		Shared Sub New()
			' Runs once before the first instance of this class or any subclass, so the shared
			' dictionaries exist before any property reads them.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary>CTor</summary>
		Public Sub New()
			' Starts empty with no validator; the entity stays new until it is saved.
			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="strAssetTypeId">PK value for AssetType which data should be fetched into this AssetType object</param>
		Public Sub New(ByVal strAssetTypeId As String)
			' Queries the database in the constructor. If no row has this key, the entity stays
			' new.
			Me.InitClassFetch(strAssetTypeId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strAssetTypeId">PK value for AssetType which data should be fetched into this AssetType object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strAssetTypeId As String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strAssetTypeId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strAssetTypeId">PK value for AssetType which data should be fetched into this AssetType object</param>
		''' <param name="validator">The custom validator object for this AssetTypeEntity</param>
		Public Sub New(ByVal strAssetTypeId As String, ByVal validator As IValidator)
			Me.InitClassFetch(strAssetTypeId, validator, Nothing)
		End Sub


		''' <summary>Private CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

#If Not CF Then
			' Each key read here must match the key written in GetObjectData exactly. Renaming
			' only one side makes GetValue or GetBoolean throw a SerializationException on read.
			Me._asset = CType(info.GetValue("_asset", GetType(AssetCollection)), AssetCollection)
			Me._alwaysFetchAsset = info.GetBoolean("_alwaysFetchAsset")
			Me._alreadyFetchedAsset = info.GetBoolean("_alreadyFetchedAsset")

			Me._assetStatusCollectionViaAsset = CType(info.GetValue("_assetStatusCollectionViaAsset", GetType(AssetStatusCollection)), AssetStatusCollection)
			Me._alwaysFetchAssetStatusCollectionViaAsset = info.GetBoolean("_alwaysFetchAssetStatusCollectionViaAsset")
			Me._alreadyFetchedAssetStatusCollectionViaAsset = info.GetBoolean("_alreadyFetchedAssetStatusCollectionViaAsset")

			Me._locationCollectionViaAsset = CType(info.GetValue("_locationCollectionViaAsset", GetType(LocationCollection)), LocationCollection)
			Me._alwaysFetchLocationCollectionViaAsset = info.GetBoolean("_alwaysFetchLocationCollectionViaAsset")
			Me._alreadyFetchedLocationCollectionViaAsset = info.GetBoolean("_alreadyFetchedLocationCollectionViaAsset")

			Me._manufacturerCollectionViaAsset = CType(info.GetValue("_manufacturerCollectionViaAsset", GetType(ManufacturerCollection)), ManufacturerCollection)
			Me._alwaysFetchManufacturerCollectionViaAsset = info.GetBoolean("_alwaysFetchManufacturerCollectionViaAsset")
			Me._alreadyFetchedManufacturerCollectionViaAsset = info.GetBoolean("_alreadyFetchedManufacturerCollectionViaAsset")

			Me._vendorCollectionViaAsset = CType(info.GetValue("_vendorCollectionViaAsset", GetType(VendorCollection)), VendorCollection)
			Me._alwaysFetchVendorCollectionViaAsset = info.GetBoolean("_alwaysFetchVendorCollectionViaAsset")
			Me._alreadyFetchedVendorCollectionViaAsset = info.GetBoolean("_alreadyFetchedVendorCollectionViaAsset")

			' Runs after every member has been read, so the fixup works on the restored
			' collections.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
		
			' __LLBLGENPRO_USER_CODE_REGION_END
#End If

		End Sub

		''' <summary> Performs the desync setup when an FK field is changed. Different in subclasses. Will set the fields on the opposite side of the relation related to the PK fields passed in to the corresponding value in relatedEntity </summary>
		''' <param name="fieldIndex">FieldIndex of field of which a PK field value has changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim typedEnumValue As AssetTypeFieldIndex = CType(fieldIndex, AssetTypeFieldIndex)
			' The base call runs first for every field index. This entity has no FK fields of its
			' own, so the Select does nothing further.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)	' this will be done always, even for subclasses
			Select Case typedEnumValue
				Case Else
					' nop
			End Select
		End Sub

		''' <summary>returns the InheritanceInfoProviderSingleton instance</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


		''' <summary>Performs post-read (de)serialization logic. In this entity this is setting all alreadyFetchedXYZ members to true for members which are set to an empty collection.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, only a non-empty collection counts as fetched; an empty one stays
			' unfetched, so the first access queries the database. Example: three assets read from
			' XML mark Asset as fetched and no query runs. Zero assets leave it unfetched, and the
			' next read of Asset loads from the database.
			Me._alreadyFetchedAsset = (Me._asset.Count > 0)
			Me._alreadyFetchedAssetStatusCollectionViaAsset = (Me._assetStatusCollectionViaAsset.Count > 0)
			Me._alreadyFetchedLocationCollectionViaAsset = (Me._locationCollectionViaAsset.Count > 0)
			Me._alreadyFetchedManufacturerCollectionViaAsset = (Me._manufacturerCollectionViaAsset.Count > 0)
			Me._alreadyFetchedVendorCollectionViaAsset = (Me._vendorCollectionViaAsset.Count > 0)
		End Sub

		''' <summary>Gets the set of related entities for the given fieldname</summary>
		''' <param name="fieldName">Name of the field we want to look up relations for</param>
		''' <returns>RelationCollection with the relations, or an empty collection if nothing was found.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' Delegates to the shared version, so the instance and shared calls return the same
			' relation sets.
			Return AssetTypeEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the RelationCollection with the set of related entities relevant for this entity, related to the field with the name specified </summary>
		''' <param name="fieldName">Name of the field, related to which the active relations have to be updated in a related fetch.</param>
		''' <returns>RelationCollection</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()

			Select Case fieldName
                ' For the direct 1:n relation a single relation is added, with no aliases.
                ' PrefetchPathAsset reads it back as element 0, so adding another relation before
                ' it would change what that property uses.
                Case "Asset"
                    toReturn.Add(Relations.AssetEntityUsingStrAssetTypeId)
                Case "AssetStatusCollectionViaAsset"
                    ' The join runs from AssetType (alias "AssetTypeEntity__") to Asset (alias
                    ' "Asset_") and on to the target. The target keeps an empty alias because it
                    ' is the entity being fetched. These aliases must match the filter in the
                    ' GetMulti...ViaAsset methods and the "Asset_" alias set in the prefetch path
                    ' properties.
                    toReturn.Add(Relations.AssetEntityUsingStrAssetTypeId, "AssetTypeEntity__", "Asset_", JoinHint.None)
                    toReturn.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", String.Empty, JoinHint.None)
                Case "LocationCollectionViaAsset"
                    toReturn.Add(Relations.AssetEntityUsingStrAssetTypeId, "AssetTypeEntity__", "Asset_", JoinHint.None)
                    toReturn.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", String.Empty, JoinHint.None)
                Case "ManufacturerCollectionViaAsset"
                    toReturn.Add(Relations.AssetEntityUsingStrAssetTypeId, "AssetTypeEntity__", "Asset_", JoinHint.None)
                    toReturn.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", String.Empty, JoinHint.None)
                Case "VendorCollectionViaAsset"
                    toReturn.Add(Relations.AssetEntityUsingStrAssetTypeId, "AssetTypeEntity__", "Asset_", JoinHint.None)
                    toReturn.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)
				' An unknown field name is not an error; the caller gets an empty collection.
				Case Else
					' this will for example happen with fields on entities which are in an inheritance hierarchy and the entity isn't the root of that hierarchy and the fieldname
					' isn't found in the subset of fields of the actual entity, but in a subset on a higher level in the hierarchy. So we ignore it and will return an empty set. 
			End Select

			Return toReturn
		End Function

#Region "Custom Entity code"

		' __LLBLGENPRO_USER_CODE_REGION_START 
		' __LLBLGENPRO_USER_CODE_REGION_END

#End Region


		''' <summary>The GetObjectData method is called when serialization of this object is needed. It will serialize all non-transient fields into the passed in SerializationInfo object.</summary>
		''' <param name="info">The SerializationInfo instance to write serializable fields to</param>
		''' <param name="context">The StreamingContext applicable to the serialization process</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END

			' init local vars to invoke base class method first
			Dim entityPointer As IEntity = Nothing
			Dim collectionPointer As IEntityCollection = Nothing
			entityPointer = Nothing
			collectionPointer = Nothing

#If Not CF Then
			' An entity marked for deletion writes Nothing in place of each related collection.
			' The AlwaysFetch and AlreadyFetched flags are written either way.
			If Not MarkedForDeletion Then
				collectionPointer = Me._asset
			End If
			info.AddValue("_asset", collectionPointer)
			info.AddValue("_alwaysFetchAsset", Me._alwaysFetchAsset)
			info.AddValue("_alreadyFetchedAsset", Me._alreadyFetchedAsset)

			collectionPointer = Nothing
			If Not MarkedForDeletion Then
				collectionPointer = Me._assetStatusCollectionViaAsset
			End If
			info.AddValue("_assetStatusCollectionViaAsset", collectionPointer)
			info.AddValue("_alwaysFetchAssetStatusCollectionViaAsset", Me._alwaysFetchAssetStatusCollectionViaAsset)
			info.AddValue("_alreadyFetchedAssetStatusCollectionViaAsset", Me._alreadyFetchedAssetStatusCollectionViaAsset)

			collectionPointer = Nothing
			If Not MarkedForDeletion Then
				collectionPointer = Me._locationCollectionViaAsset
			End If
			info.AddValue("_locationCollectionViaAsset", collectionPointer)
			info.AddValue("_alwaysFetchLocationCollectionViaAsset", Me._alwaysFetchLocationCollectionViaAsset)
			info.AddValue("_alreadyFetchedLocationCollectionViaAsset", Me._alreadyFetchedLocationCollectionViaAsset)

			collectionPointer = Nothing
			If Not MarkedForDeletion Then
				collectionPointer = Me._manufacturerCollectionViaAsset
			End If
			info.AddValue("_manufacturerCollectionViaAsset", collectionPointer)
			info.AddValue("_alwaysFetchManufacturerCollectionViaAsset", Me._alwaysFetchManufacturerCollectionViaAsset)
			info.AddValue("_alreadyFetchedManufacturerCollectionViaAsset", Me._alreadyFetchedManufacturerCollectionViaAsset)

			collectionPointer = Nothing
			If Not MarkedForDeletion Then
				collectionPointer = Me._vendorCollectionViaAsset
			End If
			info.AddValue("_vendorCollectionViaAsset", collectionPointer)
			info.AddValue("_alwaysFetchVendorCollectionViaAsset", Me._alwaysFetchVendorCollectionViaAsset)
			info.AddValue("_alreadyFetchedVendorCollectionViaAsset", Me._alreadyFetchedVendorCollectionViaAsset)
#End If

			' invoke base class method
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Sets the member with the entity name passed in to the entity passed in. </summary>
		''' <param name="propertyName">Name of the member to set</param>
		''' <param name="entity">Entity to set as a member.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Asset"
					' The flag is set before the entity is added through the Asset property,
					' because that property calls GetMultiAsset(False). With the flag still False,
					' that call would query the database in the middle of the merge. The flag is
					' set even when entity is Nothing, so a prefetch that found no rows still
					' counts as fetched, and the next read does not query again.
					Me._alreadyFetchedAsset = True
					If Not entity Is Nothing Then
                    Me.Asset.Add(CType(entity, AssetEntity))
					End If
				Case "AssetStatusCollectionViaAsset"
					Me._alreadyFetchedAssetStatusCollectionViaAsset = True
					If Not entity Is Nothing Then
                    Me.AssetStatusCollectionViaAsset.Add(CType(entity, AssetStatusEntity))
					End If
				Case "LocationCollectionViaAsset"
					Me._alreadyFetchedLocationCollectionViaAsset = True
					If Not entity Is Nothing Then
                    Me.LocationCollectionViaAsset.Add(CType(entity, LocationEntity))
					End If
				Case "ManufacturerCollectionViaAsset"
					Me._alreadyFetchedManufacturerCollectionViaAsset = True
					If Not entity Is Nothing Then
                    Me.ManufacturerCollectionViaAsset.Add(CType(entity, ManufacturerEntity))
					End If
				Case "VendorCollectionViaAsset"
					Me._alreadyFetchedVendorCollectionViaAsset = True
					If Not entity Is Nothing Then
                    Me.VendorCollectionViaAsset.Add(CType(entity, VendorEntity))
					End If
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of the field mapped onto the property name, pointing to the property to set.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Asset"
					' Only Asset is a direct relation. The four via-Asset collections are reached
					' through Asset and are filled by their own fetches, so they are ignored here.
					Me._asset.Add(CType(relatedEntity, AssetEntity))
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified. If the property is a collection, it will remove the entity from that collection.</summary>
		''' <param name="relatedEntity">Entity to unset as a related entity</param>
		''' <param name="fieldName">Name of the field mapped onto the property name, pointing to the property to unset.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Asset"
					' Removal is left to the base class; signalRelatedEntityManyToOne is passed
					' through unchanged.
					MyBase.PerformRelatedEntityRemoval(Me._asset, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Gets a list of all entities related to this instance through 1:1 or m:1 relations, which depend on this entity being present.</summary>
		''' <returns>List with IEntity instances</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This class has no 1:1 or m:1 relations, so the list is always empty.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			' return them
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities related to this instance through 1:1 or 1:m relations, which depend on this entity.</summary>
		''' <returns>List with IEntity instances</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Always empty here, even when assets are loaded. The Asset collection is reported
			' through GetMemberEntityCollections instead.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			' return them
			Return toReturn
		End Function

		''' <summary>Gets a list of all instantiated 1:n / m:n related entity collections, which point to this entity.</summary>
		''' <returns>List with IEntityCollection instances</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			' Only the Asset collection is reported; the four via-Asset collections are not
			' listed.
			toReturn.Add(Me._asset)
			' return them
			Return toReturn
		End Function


		''' <summary>Fetches the entity using its PK. If not all PK fields have a proper value, an ORMQueryConstructionException is thrown</summary>
		''' <param name="strAssetTypeId">PK value for AssetType which data should be fetched into this AssetType object</param>
		''' <returns>True if the entity was successfully fetched, false if not.</returns>
		Public Function FetchUsingPK(ByVal strAssetTypeId As System.String) As Boolean
			Return FetchUsingPK(strAssetTypeId, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Fetches the entity using its PK. If not all PK fields have a proper value, an ORMQueryConstructionException is thrown</summary>
		''' <param name="strAssetTypeId">PK value for AssetType which data should be fetched into this AssetType object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if the entity was successfully fetched, false if not.</returns>
		Public Function FetchUsingPK(ByVal strAssetTypeId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strAssetTypeId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity using its PK. If not all PK fields have a proper value, an ORMQueryConstructionException is thrown</summary>
		''' <param name="strAssetTypeId">PK value for AssetType which data should be fetched into this AssetType object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch action</param>
		''' <returns>True if the entity was successfully fetched, false if not.</returns>
		Public Function FetchUsingPK(ByVal strAssetTypeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strAssetTypeId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the entity using its PK. If not all PK fields have a proper value, an ORMQueryConstructionException is thrown</summary>
		''' <param name="strAssetTypeId">PK value for AssetType which data should be fetched into this AssetType object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch action</param>
		''' <param name="excludedIncludedFields">The exclude/include field list to use for this fetch</param>
		''' <returns>True if the entity was successfully fetched, false if not.</returns>
		Public Function FetchUsingPK(ByVal strAssetTypeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strAssetTypeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary>Retrieves the entity using a persistent storage point. Currently, this means fetching the entity using its PK.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the key currently held in StrAssetTypeId. If it was changed in memory, the row
			' for the new value is loaded.
			Return Fetch(Me.StrAssetTypeId, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Tests the original field value of the field indicated by the passed in enum value for null</summary>
		''' <returns>True if the original value is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As AssetTypeFieldIndex) As Boolean
			' Fields(i).IsNull describes the value as read from the database, not later edits;
			' TestCurrentFieldValueForNull covers those.
			Return Me.Fields(fieldIndex).IsNull
		End Function

		''' <summary>Tests the current field value of the field indicated by the passed in enum value for null</summary>
		''' <returns>True if the current value is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As AssetTypeFieldIndex) As Boolean
			' Reflects the value as it stands now, including unsaved edits.
			Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary>returns all relations of this type</summary>
		''' <returns>List of relations, empty list if there aren't any</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New AssetTypeRelations()).GetAllRelations()
		End Function

		''' <summary>Retrieves in a collection all the related elements to this entity, stored in 1:n relations, and if not found, retrieves them from the persistent storage. If they are found, they are not refreshed.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
		''' <returns>Filled AssetCollection.</returns>
        Public Function GetMultiAsset(ByVal forceFetch As Boolean) As AssetCollection
            ' Passes the collection's own factory, so the factory stays as it is.
            Return GetMultiAsset(forceFetch, _asset.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves in a collection all the related elements to this entity, stored in 1:n relations, and if not found, retrieves them from the persistent storage. If they are found, they are not refreshed.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
        ''' <param name="entityFactoryToUse">Factory to use when instantiating the entities for this related entity collection</param>
        ''' <returns>Filled AssetCollection.</returns>
        Public Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetCollection
            Return GetMultiAsset(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves in a collection all the related elements to this entity, stored in 1:n relations, and if not found, retrieves them from the persistent storage. If they are found, they are not refreshed.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
        ''' <param name="Filter">Extra filter to limit the amount of items fetched into the resultset fetched.</param>
        ''' <returns>Filled AssetCollection.</returns>
        Public Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As AssetCollection
            Return GetMultiAsset(forceFetch, _asset.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>Retrieves in a collection all the related elements to this entity, stored in 1:n relations, and if not found, retrieves them from the persistent storage. If they are found, they are not refreshed.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
        ''' <param name="entityFactoryToUse">Factory to use when instantiating the entities for this related entity collection</param>
        ''' <param name="Filter">Extra filter to limit the amount of items fetched into the resultset fetched.</param>
        ''' <returns>Filled AssetCollection.</returns>
        Public Overridable Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As AssetCollection
            ' Fetches only when the collection was never loaded, when a refresh is forced, or when
            ' AlwaysFetchAsset is on; otherwise the cached collection is returned as is. No query
            ' runs while the entity is being serialized or deserialized or is in design mode, so
            ' in those states the caller gets whatever the collection already holds, which may be
            ' empty.
            If ( Not _alreadyFetchedAsset Or forceFetch Or _alwaysFetchAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Enlists the collection in this entity's transaction so the fetch runs inside the
                ' same transaction as the entity. The ParticipatesInTransaction check keeps the
                ' collection from being added twice.
                If Me.ParticipatesInTransaction AndAlso Not _asset.ParticipatesInTransaction Then
                    Me.Transaction.Add(_asset)
                End If
                ' No need to set the Asset.ActiveContext, is set in EntityCollection.GetMulti already
                _asset.SuppressClearInGetMulti = Not forceFetch
                ' Nothing keeps the factory the collection already has.
                If Not entityFactoryToUse Is Nothing Then
                    _asset.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Passing Me as the AssetType side limits the fetch to assets whose StrAssetTypeId
                ' equals this entity's key. Filter, when given, narrows that set further.
                _asset.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Filter)
                ' Reset right after the fetch so that a later GetMulti called directly on the
                ' collection clears it as usual.
                _asset.SuppressClearInGetMulti = False
                ' Set only after the fetch returns. If GetMultiManyToOne throws, the flag stays
                ' False and the next read tries again.
                _alreadyFetchedAsset = True
            End If
            Return _asset
        End Function

		''' <summary>Sets the collection parameters for the collection for 'Asset'. These settings will be taken into account
		''' when the property Asset is requested or GetMultiAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this  fetch action. When set to zero, no limit is used.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, when the items returned by this fetch action are sorted. When not specified, the default sorting is applied (PK)</param>
		''' <remarks>Multiple Target Filter Relations available: AssetEntityUsingStrAssetTypeId; </remarks>
		Public Overridable Sub SetCollectionParametersAsset(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._asset.SortClauses = sortClauses
			' set the pagesize
			Me._asset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a collection all the related elements to this entity, stored in m:n relations. This is done using the relations which go from the entity in which this collection is gotten from to the entity which is in the collection.
		''' <br/><br/>The m:n relation goes from (this) entity to entity: Asset via PK: StrAssetTypeId on the Asset entity. If there was no relation defined for which the filter could be applied in a target filter relations, the 1:n relation existing between this entity and Asset, will be used as the filter. Due to possible circular filter references, the m:n relation FK filter will not be applied. </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
		''' <returns>Filled AssetStatusCollection.</returns>
		Public Function GetMultiAssetStatusCollectionViaAsset(ByVal forceFetch As Boolean) As AssetStatusCollection
			' Passes the collection's own factory, so the factory stays as it is.
			Return GetMultiAssetStatusCollectionViaAsset(forceFetch, Me._assetStatusCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a collection all the related elements to this entity, stored in m:n relations. This is done using the relations which go from the entity in which this collection is gotten from to the entity which is in the collection.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
		''' <param name="entityFactoryToUse">Factory to use when instantiating the entities for this related entity collection</param>
		''' <returns>Filled AssetStatusCollection.</returns>
		Public Overridable Function GetMultiAssetStatusCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetStatusCollection
			' Same rules as GetMultiAsset: fetch when never loaded, forced or always-fetch, and
			' never during serialization, deserialization or design mode.
			If (Not _alreadyFetchedAssetStatusCollectionViaAsset Or forceFetch Or _alwaysFetchAssetStatusCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _assetStatusCollectionViaAsset.ParticipatesInTransaction Then
					Me.Transaction.Add(_assetStatusCollectionViaAsset)
				End If
				' get a collection of related entities of the other side of the m:n relation
				Dim myFilter As IPredicateExpression = New PredicateExpression() 
				' The key filter is aliased "AssetTypeEntity__", the same alias
				' GetRelationsForField gives the AssetType side of the join. If the two aliases
				' differ, the predicate names a table that is not in the query. Example: for key
				' "VEH" this returns the AssetStatus rows reached from assets whose type is "VEH".
				myFilter.Add(New FieldCompareValuePredicate(AssetTypeFields.StrAssetTypeId, ComparisonOperator.Equal, Me.StrAssetTypeId, "AssetTypeEntity__"))
				' Not forcing merges fetched rows into the current contents; forceFetch clears
				' them first.
				_assetStatusCollectionViaAsset.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_assetStatusCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_assetStatusCollectionViaAsset.GetMulti(myFilter, GetRelationsForField("AssetStatusCollectionViaAsset"))
				_assetStatusCollectionViaAsset.SuppressClearInGetMulti=False
				' Set only after GetMulti returns, so a failed fetch is tried again on the next
				' read.
				_alreadyFetchedAssetStatusCollectionViaAsset = true
			End If
			return _assetStatusCollectionViaAsset
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AssetStatusCollectionViaAsset'. These settings will be taken into account
		''' when the property AssetStatusCollectionViaAsset is requested or GetMultiAssetStatusCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this  fetch action. When set to zero, no limit is used.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, when the items returned by this fetch action are sorted. When not specified, the default sorting is applied (PK)</param>
		''' <remarks>Target Filter Relations available: AssetEntityUsingStrAssetTypeId; </remarks>
		Public Overridable Sub SetCollectionParametersAssetStatusCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._assetStatusCollectionViaAsset.SortClauses=sortClauses
			' set the pagesize
			Me._assetStatusCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a collection all the related elements to this entity, stored in m:n relations. This is done using the relations which go from the entity in which this collection is gotten from to the entity which is in the collection.
		''' <br/><br/>The m:n relation goes from (this) entity to entity: Asset via PK: StrAssetTypeId on the Asset entity. If there was no relation defined for which the filter could be applied in a target filter relations, the 1:n relation existing between this entity and Asset, will be used as the filter. Due to possible circular filter references, the m:n relation FK filter will not be applied. </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
		''' <returns>Filled LocationCollection.</returns>
		Public Function GetMultiLocationCollectionViaAsset(ByVal forceFetch As Boolean) As LocationCollection
			Return GetMultiLocationCollectionViaAsset(forceFetch, Me._locationCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a collection all the related elements to this entity, stored in m:n relations. This is done using the relations which go from the entity in which this collection is gotten from to the entity which is in the collection.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
		''' <param name="entityFactoryToUse">Factory to use when instantiating the entities for this related entity collection</param>
		''' <returns>Filled LocationCollection.</returns>
		Public Overridable Function GetMultiLocationCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LocationCollection
			If (Not _alreadyFetchedLocationCollectionViaAsset Or forceFetch Or _alwaysFetchLocationCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _locationCollectionViaAsset.ParticipatesInTransaction Then
					Me.Transaction.Add(_locationCollectionViaAsset)
				End If
				' get a collection of related entities of the other side of the m:n relation
				Dim myFilter As IPredicateExpression = New PredicateExpression() 
				myFilter.Add(New FieldCompareValuePredicate(AssetTypeFields.StrAssetTypeId, ComparisonOperator.Equal, Me.StrAssetTypeId, "AssetTypeEntity__"))
				_locationCollectionViaAsset.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_locationCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_locationCollectionViaAsset.GetMulti(myFilter, GetRelationsForField("LocationCollectionViaAsset"))
				_locationCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedLocationCollectionViaAsset = true
			End If
			return _locationCollectionViaAsset
		End Function

		''' <summary>Sets the collection parameters for the collection for 'LocationCollectionViaAsset'. These settings will be taken into account
		''' when the property LocationCollectionViaAsset is requested or GetMultiLocationCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this  fetch action. When set to zero, no limit is used.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, when the items returned by this fetch action are sorted. When not specified, the default sorting is applied (PK)</param>
		''' <remarks>Target Filter Relations available: AssetEntityUsingStrAssetTypeId; </remarks>
		Public Overridable Sub SetCollectionParametersLocationCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._locationCollectionViaAsset.SortClauses=sortClauses
			' set the pagesize
			Me._locationCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a collection all the related elements to this entity, stored in m:n relations. This is done using the relations which go from the entity in which this collection is gotten from to the entity which is in the collection.
		''' <br/><br/>The m:n relation goes from (this) entity to entity: Asset via PK: StrAssetTypeId on the Asset entity. If there was no relation defined for which the filter could be applied in a target filter relations, the 1:n relation existing between this entity and Asset, will be used as the filter. Due to possible circular filter references, the m:n relation FK filter will not be applied. </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
		''' <returns>Filled ManufacturerCollection.</returns>
		Public Function GetMultiManufacturerCollectionViaAsset(ByVal forceFetch As Boolean) As ManufacturerCollection
			Return GetMultiManufacturerCollectionViaAsset(forceFetch, Me._manufacturerCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a collection all the related elements to this entity, stored in m:n relations. This is done using the relations which go from the entity in which this collection is gotten from to the entity which is in the collection.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
		''' <param name="entityFactoryToUse">Factory to use when instantiating the entities for this related entity collection</param>
		''' <returns>Filled ManufacturerCollection.</returns>
		Public Overridable Function GetMultiManufacturerCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As ManufacturerCollection
			If (Not _alreadyFetchedManufacturerCollectionViaAsset Or forceFetch Or _alwaysFetchManufacturerCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _manufacturerCollectionViaAsset.ParticipatesInTransaction Then
					Me.Transaction.Add(_manufacturerCollectionViaAsset)
				End If
				' get a collection of related entities of the other side of the m:n relation
				Dim myFilter As IPredicateExpression = New PredicateExpression() 
				myFilter.Add(New FieldCompareValuePredicate(AssetTypeFields.StrAssetTypeId, ComparisonOperator.Equal, Me.StrAssetTypeId, "AssetTypeEntity__"))
				_manufacturerCollectionViaAsset.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_manufacturerCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_manufacturerCollectionViaAsset.GetMulti(myFilter, GetRelationsForField("ManufacturerCollectionViaAsset"))
				_manufacturerCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedManufacturerCollectionViaAsset = true
			End If
			return _manufacturerCollectionViaAsset
		End Function

		''' <summary>Sets the collection parameters for the collection for 'ManufacturerCollectionViaAsset'. These settings will be taken into account
		''' when the property ManufacturerCollectionViaAsset is requested or GetMultiManufacturerCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this  fetch action. When set to zero, no limit is used.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, when the items returned by this fetch action are sorted. When not specified, the default sorting is applied (PK)</param>
		''' <remarks>Target Filter Relations available: AssetEntityUsingStrAssetTypeId; </remarks>
		Public Overridable Sub SetCollectionParametersManufacturerCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._manufacturerCollectionViaAsset.SortClauses=sortClauses
			' set the pagesize
			Me._manufacturerCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a collection all the related elements to this entity, stored in m:n relations. This is done using the relations which go from the entity in which this collection is gotten from to the entity which is in the collection.
		''' <br/><br/>The m:n relation goes from (this) entity to entity: Asset via PK: StrAssetTypeId on the Asset entity. If there was no relation defined for which the filter could be applied in a target filter relations, the 1:n relation existing between this entity and Asset, will be used as the filter. Due to possible circular filter references, the m:n relation FK filter will not be applied. </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
		''' <returns>Filled VendorCollection.</returns>
		Public Function GetMultiVendorCollectionViaAsset(ByVal forceFetch As Boolean) As VendorCollection
			Return GetMultiVendorCollectionViaAsset(forceFetch, Me._vendorCollectionViaAsset.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a collection all the related elements to this entity, stored in m:n relations. This is done using the relations which go from the entity in which this collection is gotten from to the entity which is in the collection.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities it will refetch them.</param>
		''' <param name="entityFactoryToUse">Factory to use when instantiating the entities for this related entity collection</param>
		''' <returns>Filled VendorCollection.</returns>
		Public Overridable Function GetMultiVendorCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCollection
			If (Not _alreadyFetchedVendorCollectionViaAsset Or forceFetch Or _alwaysFetchVendorCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _vendorCollectionViaAsset.ParticipatesInTransaction Then
					Me.Transaction.Add(_vendorCollectionViaAsset)
				End If
				' get a collection of related entities of the other side of the m:n relation
				Dim myFilter As IPredicateExpression = New PredicateExpression() 
				myFilter.Add(New FieldCompareValuePredicate(AssetTypeFields.StrAssetTypeId, ComparisonOperator.Equal, Me.StrAssetTypeId, "AssetTypeEntity__"))
				_vendorCollectionViaAsset.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_vendorCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_vendorCollectionViaAsset.GetMulti(myFilter, GetRelationsForField("VendorCollectionViaAsset"))
				_vendorCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedVendorCollectionViaAsset = true
			End If
			return _vendorCollectionViaAsset
		End Function

		''' <summary>Sets the collection parameters for the collection for 'VendorCollectionViaAsset'. These settings will be taken into account
		''' when the property VendorCollectionViaAsset is requested or GetMultiVendorCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this  fetch action. When set to zero, no limit is used.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, when the items returned by this fetch action are sorted. When not specified, the default sorting is applied (PK)</param>
		''' <remarks>Target Filter Relations available: AssetEntityUsingStrAssetTypeId; </remarks>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._vendorCollectionViaAsset.SortClauses=sortClauses
			' set the pagesize
			Me._vendorCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Protected Overrides Sub AddInternalsToContext()
			' The related collections share the entity's context, so entities they fetch are
			' matched against those already in that context.
			Me._asset.ActiveContext = Me.ActiveContext
			Me._assetStatusCollectionViaAsset.ActiveContext = Me.ActiveContext
			Me._locationCollectionViaAsset.ActiveContext = Me.ActiveContext
			Me._manufacturerCollectionViaAsset.ActiveContext = Me.ActiveContext
			Me._vendorCollectionViaAsset.ActiveContext = Me.ActiveContext
		End Sub

		Protected Overrides Function InsertEntity() As Boolean
			' A new DAO per call. The entity's Transaction is passed so the insert runs inside it
			' when one is active.
			Dim dao As AssetTypeDAO = CType(Me.CreateDAOInstance(), AssetTypeDAO)
			' no need to set fields in dao, inserter will do that.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As AssetTypeDAO = CType(Me.CreateDAOInstance(), AssetTypeDAO)
			' no need to set fields in dao, updater will do that.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>
		''' updateRestriction is added to the update as an extra predicate, so the row is changed
		''' only when it still matches.
		''' </summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As AssetTypeDAO = CType(Me.CreateDAOInstance(), AssetTypeDAO)
			' no need to set fields in dao, updater will do that.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function


		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()
			' Set the DB-appropriate Default Values
			Me.Fields = Me.CreateFields()
			' Marked new so that a save inserts a row.
			Me.IsNew = True

			Me.Validator = validatorToUse
			Me.InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.OnInitialized()
		End Sub

		''' <summary>Creates the Fields object for this type.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetTypeEntity)
		End Function

		''' <summary>Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation">IsolationLevel to use</param>
		''' <param name="name">Name for transaction</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new TypeDefaultValue object which doubles as factory for the actual implementation.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function


		''' <summary> Gets the data inside the managed Queues directly, bypassing state checks. For databinding.</summary>
		''' <returns>Dictionary with per Queue the data inside that queue, or and empty dictionary if no data is present in the queues.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' Reads the fields directly, so no fetch is triggered while data binding collects the
			' queues.
			toReturn.Add("Asset", Me._asset)
            toReturn.Add("AssetStatusCollectionViaAsset", Me._assetStatusCollectionViaAsset)
            toReturn.Add("LocationCollectionViaAsset", Me._locationCollectionViaAsset)
            toReturn.Add("ManufacturerCollectionViaAsset", Me._manufacturerCollectionViaAsset)
            toReturn.Add("VendorCollectionViaAsset", Me._vendorCollectionViaAsset)
			Return toReturn
		End Function


		''' <summary>Initializes the class members, using the passed in PK values. Verifies if a row with these value is present in the database. If so, the entity is initialized with this data. If not found, the entity is initialized using empty data.</summary>
		''' <param name="strAssetTypeId">PK value for AssetType which data should be fetched into this AssetType object</param>
		''' <param name="validator">The custom validator implementation for this AssetTypeEntity</param>
		Protected Overridable Sub InitClassFetch(ByVal strAssetTypeId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()
			Me.Validator = validator
			Me.InitClassMembers()
			Me.Fields = Me.CreateFields()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END

			Dim wasSuccesful As Boolean = Fetch(strAssetTypeId, prefetchPathToUse, Nothing, Nothing)
	
			' A key with no matching row leaves the entity new, so a later save inserts instead of
			' updating.
			Me.IsNew = Not(wasSuccesful)
			Me.OnInitialized()
		End Sub


		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END

			' relations
			Me._asset = New AssetCollection(New AssetEntityFactory())
			' Only the Asset collection is tied to this entity, under the name "AssetType". The
			' four via-Asset collections have no containing entity.
			Me._asset.SetContainingEntityInfo(Me, "AssetType")
			Me._alwaysFetchAsset = False
			Me._alreadyFetchedAsset = False
			Me._assetStatusCollectionViaAsset = New AssetStatusCollection(New AssetStatusEntityFactory())
			Me._alwaysFetchAssetStatusCollectionViaAsset = False
			Me._alreadyFetchedAssetStatusCollectionViaAsset = False
			Me._locationCollectionViaAsset = New LocationCollection(New LocationEntityFactory())
			Me._alwaysFetchLocationCollectionViaAsset = False
			Me._alreadyFetchedLocationCollectionViaAsset = False
			Me._manufacturerCollectionViaAsset = New ManufacturerCollection(New ManufacturerEntityFactory())
			Me._alwaysFetchManufacturerCollectionViaAsset = False
			Me._alreadyFetchedManufacturerCollectionViaAsset = False
			Me._vendorCollectionViaAsset = New VendorCollection(New VendorEntityFactory())
			Me._alwaysFetchVendorCollectionViaAsset = False
			Me._alreadyFetchedVendorCollectionViaAsset = False

			' Runs after all collections are created and all flags reset, so anything injected
			' sees initialized members.
			PerformDependencyInjection()


			OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets up the custom property hashtables. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Runs once, from the shared constructor. Every field name gets its own empty
			' dictionary. Dictionary.Add throws on a repeated key, so listing a field twice makes
			' the type fail to initialize.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("CntId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrAssetTypeId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("IntDepreciationPeriod", fieldHashtable)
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

		''' <summary>Fetches the entity from the persistent storage. </summary>
		''' <param name="strAssetTypeId">PK value for AssetType which data should be fetched into this AssetType object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch action</param>
		''' <param name="excludedIncludedFields">The exclude/include field list to use for this fetch</param>
		''' <returns>True if the entity was succesfully fetched, false if not.</returns>
		Private Function Fetch(ByVal strAssetTypeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()

                ' Writes the requested key straight into the key field so FetchExisting can build
                ' its filter from it. This overwrites whatever key the entity held before the
                ' fetch.
                Me.Fields(AssetTypeFieldIndex.StrAssetTypeId).ForcedCurrentValueWrite(strAssetTypeId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged from the field state rather than a return value. If no row
				' matches, the state is not Fetched and False is returned.
				Return (Me.Fields.State = EntityState.Fetched)

			Finally
				' Runs whether the fetch returns or throws, so every OnFetch is followed by
				' OnFetchComplete.
				Me.OnFetchComplete()
			End Try
		End Function


		''' <summary>Creates the DAO instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateAssetTypeDAO()
		End Function


		''' <summary>Creates a new instance of the EntityFactory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New AssetTypeEntityFactory()
		End Function

#Region "Property Accessors"
		''' <summary>Returns a new AssetTypeRelations object which holds all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As AssetTypeRelations
			Get
				' Each call builds a new AssetTypeRelations object.
				Return New AssetTypeRelations()
			End Get
		End Property

        ''' <summary>Returns the custom properties hashtable relevant to this type. Is static, so will always return the custom properties of this type, also if a subtype is requesting them through its instance.</summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

		''' <summary>Represents the navigator which is mapped onto the association between the Asset and the AssetType entity</summary>
		Public Shared ReadOnly Property PrefetchPathAsset() As IPrefetchPathElement
			Get
                ' Element 0 is the only relation that GetRelationsForField adds for "Asset".
                Return New PrefetchPathElement(New AssetCollection(), CType(AssetTypeEntity.GetRelationsForField("Asset")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), 0, Nothing, Nothing, Nothing, "Asset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Represents the navigator which is provided by entity AssetTypeEntity and AssetStatusEntity using multiple associations. 
		''' That is: not provided by a direct relation. Multiple paths are defined (relation between AssetTypeEntity and AssetStatusEntity is not unique) in order to define this navigator.<br/><br/>
		''' It uses the following related entities to navigate to AssetStatusEntity over:  <br/>
		''' - Self Servicing from AssetTypeEntity to AssetStatusEntity using the following related entities: <br/>
		''' - 1: Asset->AssetStatus (Many to One)<br/>
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAssetStatusCollectionViaAsset() As IPrefetchPathElement
			Get
                ' The alias "Asset_" matches the one GetRelationsForField uses for Asset; that
                ' relation set is passed below as the full join.
                Dim relations As IEntityRelation = AssetTypeEntity.Relations.AssetEntityUsingStrAssetTypeId
                relations.SetAliases(String.Empty, "Asset_")

				' A many-to-many element: the first relation links AssetType to Asset, and the set
				' from GetRelationsForField carries the join on to AssetStatus.
				Return New PrefetchPathElement(New AssetStatusCollection(), relations, CInt(LORLETO.MelvoLor.DAL.EntityType.AssetTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetStatusEntity), 0, Nothing, Nothing, GetRelationsForField("AssetStatusCollectionViaAsset"), "AssetStatusCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary>Represents the navigator which is provided by entity AssetTypeEntity and LocationEntity using multiple associations. 
		''' That is: not provided by a direct relation. Multiple paths are defined (relation between AssetTypeEntity and LocationEntity is not unique) in order to define this navigator.<br/><br/>
		''' It uses the following related entities to navigate to LocationEntity over:  <br/>
		''' - Self Servicing from AssetTypeEntity to LocationEntity using the following related entities: <br/>
		''' - 1: Asset->Location (Many to One)<br/>
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathLocationCollectionViaAsset() As IPrefetchPathElement
			Get
                Dim relations As IEntityRelation = AssetTypeEntity.Relations.AssetEntityUsingStrAssetTypeId
                relations.SetAliases(String.Empty, "Asset_")

				Return New PrefetchPathElement(New LocationCollection(), relations, CInt(LORLETO.MelvoLor.DAL.EntityType.AssetTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.LocationEntity), 0, Nothing, Nothing, GetRelationsForField("LocationCollectionViaAsset"), "LocationCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary>Represents the navigator which is provided by entity AssetTypeEntity and ManufacturerEntity using multiple associations. 
		''' That is: not provided by a direct relation. Multiple paths are defined (relation between AssetTypeEntity and ManufacturerEntity is not unique) in order to define this navigator.<br/><br/>
		''' It uses the following related entities to navigate to ManufacturerEntity over:  <br/>
		''' - Self Servicing from AssetTypeEntity to ManufacturerEntity using the following related entities: <br/>
		''' - 1: Asset->Manufacturer (Many to One)<br/>
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathManufacturerCollectionViaAsset() As IPrefetchPathElement
			Get
                Dim relations As IEntityRelation = AssetTypeEntity.Relations.AssetEntityUsingStrAssetTypeId
                relations.SetAliases(String.Empty, "Asset_")

				Return New PrefetchPathElement(New ManufacturerCollection(), relations, CInt(LORLETO.MelvoLor.DAL.EntityType.AssetTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.ManufacturerEntity), 0, Nothing, Nothing, GetRelationsForField("ManufacturerCollectionViaAsset"), "ManufacturerCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary>Represents the navigator which is provided by entity AssetTypeEntity and VendorEntity using multiple associations. 
		''' That is: not provided by a direct relation. Multiple paths are defined (relation between AssetTypeEntity and VendorEntity is not unique) in order to define this navigator.<br/><br/>
		''' It uses the following related entities to navigate to VendorEntity over:  <br/>
		''' - Self Servicing from AssetTypeEntity to VendorEntity using the following related entities: <br/>
		''' - 1: Asset->Vendor (Many to One)<br/>
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaAsset() As IPrefetchPathElement
			Get
                Dim relations As IEntityRelation = AssetTypeEntity.Relations.AssetEntityUsingStrAssetTypeId
                relations.SetAliases(String.Empty, "Asset_")

				Return New PrefetchPathElement(New VendorCollection(), relations, CInt(LORLETO.MelvoLor.DAL.EntityType.AssetTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaAsset"), "VendorCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

        ''' <summary>Returns the full name of this entity type.</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityName() As String
            Get
                Return "AssetTypeEntity"
            End Get
        End Property

        ''' <summary>Returns the custom properties hashtable relevant to this type, retrieved as a rvalue property.</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                ' Returns the shared dictionary of this base class, so subclasses get the same one
                ' unless they override this property.
                Return AssetTypeEntity.CustomProperties
            End Get
        End Property

        ''' <summary>Returns the hashtable with the field custom properties for this entity.</summary>		
            Public Shared ReadOnly Property FieldsCustomProperties as Dictionary(Of string, Dictionary(Of string, string))
                Get
                    return _fieldsCustomProperties
                End Get
            End Property

        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return AssetTypeEntity.FieldsCustomProperties
            End Get
        End Property

		''' <summary>The CntId property of the Entity AssetType<br/><br/></summary>
		''' <remarks>Mapped on  table field: "GL_Asset_Type"."cnt_id".<br/>Table field type characteristics (type, precision, scale, length): Int32, 10, 0, 0.<br/></remarks>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' There is no setter; the value only comes from the database. Passing True asks
				' GetValue for the type default when the column is null, so a null reads as 0. Use
				' TestCurrentFieldValueForNull to tell null from 0.
				Return CType(GetValue(CInt(AssetTypeFieldIndex.CntId), True), Integer)
			End Get
		End Property

		''' <summary>The IntFiscalYear property of the Entity AssetType<br/><br/></summary>
		''' <remarks>Mapped on  table field: "GL_Asset_Type"."INT_fiscal_year".<br/>Table field type characteristics (type, precision, scale, length): Int32, 10, 0, 0.<br/></remarks>
		Public Overridable Property IntFiscalYear() As Integer
			Get
				Return CType(GetValue(CInt(AssetTypeFieldIndex.IntFiscalYear), True), Integer)
			End Get
   			Set
				SetValue(CInt(AssetTypeFieldIndex.IntFiscalYear), value, true)
			End Set
		End Property

		''' <summary>The StrAssetTypeId property of the Entity AssetType<br/><br/></summary>
		''' <remarks>Mapped on  table field: "GL_Asset_Type"."str_asset_type_id".<br/>Table field type characteristics (type, precision, scale, length): String, 0, 0, 20.<br/></remarks>
		Public Overridable Property StrAssetTypeId() As String
			Get
				' The entity's key, at most 20 characters in the column. Fetch, Refetch and the
				' via-Asset filters all use it.
				Return CType(GetValue(CInt(AssetTypeFieldIndex.StrAssetTypeId), True), String)
			End Get
   			Set
				SetValue(CInt(AssetTypeFieldIndex.StrAssetTypeId), value, true)
			End Set
		End Property

		''' <summary>The StrDescriptionEn property of the Entity AssetType<br/><br/></summary>
		''' <remarks>Mapped on  table field: "GL_Asset_Type"."str_description_en".<br/>Table field type characteristics (type, precision, scale, length): String, 0, 0, 100.<br/></remarks>
		Public Overridable Property StrDescriptionEn() As String
			Get
				Return CType(GetValue(CInt(AssetTypeFieldIndex.StrDescriptionEn), True), String)
			End Get
   			Set
				SetValue(CInt(AssetTypeFieldIndex.StrDescriptionEn), value, true)
			End Set
		End Property

		''' <summary>The StrDescriptionAr property of the Entity AssetType<br/><br/></summary>
		''' <remarks>Mapped on  table field: "GL_Asset_Type"."str_description_ar".<br/>Table field type characteristics (type, precision, scale, length): String, 0, 0, 100.<br/></remarks>
		Public Overridable Property StrDescriptionAr() As String
			Get
				Return CType(GetValue(CInt(AssetTypeFieldIndex.StrDescriptionAr), True), String)
			End Get
   			Set
				SetValue(CInt(AssetTypeFieldIndex.StrDescriptionAr), value, true)
			End Set
		End Property

		''' <summary>The IntDepreciationPeriod property of the Entity AssetType<br/><br/></summary>
		''' <remarks>Mapped on  table field: "GL_Asset_Type"."INT_depreciation_period".<br/>Table field type characteristics (type, precision, scale, length): Int32, 10, 0, 0.<br/></remarks>
		Public Overridable Property IntDepreciationPeriod() As Integer
			Get
				Return CType(GetValue(CInt(AssetTypeFieldIndex.IntDepreciationPeriod), True), Integer)
			End Get
   			Set
				SetValue(CInt(AssetTypeFieldIndex.IntDepreciationPeriod), value, true)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity AssetType<br/><br/></summary>
		''' <remarks>Mapped on  table field: "GL_Asset_Type"."sint_rec_ver".<br/>Table field type characteristics (type, precision, scale, length): Int16, 5, 0, 0.<br/></remarks>
		Public Overridable Property SintRecVer() As Short
			Get
				' Int16 column, so values run from -32768 to 32767.
				Return CType(GetValue(CInt(AssetTypeFieldIndex.SintRecVer), True), Short)
			End Get
   			Set
				SetValue(CInt(AssetTypeFieldIndex.SintRecVer), value, true)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity AssetType<br/><br/></summary>
		''' <remarks>Mapped on  table field: "GL_Asset_Type"."dtm_date_entered".<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0.<br/></remarks>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CType(GetValue(CInt(AssetTypeFieldIndex.DtmDateEntered), True), DateTime)
			End Get
   			Set
				SetValue(CInt(AssetTypeFieldIndex.DtmDateEntered), value, true)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity AssetType<br/><br/></summary>
		''' <remarks>Mapped on  table field: "GL_Asset_Type"."str_user_name".<br/>Table field type characteristics (type, precision, scale, length): String, 0, 0, 50.<br/></remarks>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(CInt(AssetTypeFieldIndex.StrUserName), True), String)
			End Get
   			Set
				SetValue(CInt(AssetTypeFieldIndex.StrUserName), value, true)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity AssetType<br/><br/></summary>
		''' <remarks>Mapped on  table field: "GL_Asset_Type"."str_terminal_name".<br/>Table field type characteristics (type, precision, scale, length): String, 0, 0, 15.<br/></remarks>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(CInt(AssetTypeFieldIndex.StrTerminalName), True), String)
			End Get
   			Set
				SetValue(CInt(AssetTypeFieldIndex.StrTerminalName), value, true)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity AssetType<br/><br/></summary>
		''' <remarks>Mapped on  table field: "GL_Asset_Type"."str_ver".<br/>Table field type characteristics (type, precision, scale, length): String, 0, 0, 10.<br/></remarks>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(CInt(AssetTypeFieldIndex.StrVer), True), String)
			End Get
   			Set
				SetValue(CInt(AssetTypeFieldIndex.StrVer), value, true)
			End Set
		End Property


		''' <summary>Gets the AssetCollection object through property Asset. If it wasnt fetched yet, the collection will be fetched now. </summary>
		Public Overridable ReadOnly Property Asset() As AssetCollection
			Get
				' Reading this property runs a database query the first time, and every time while
				' AlwaysFetchAsset is True.
				Return GetMultiAsset(False)
			End Get
		End Property

		''' <summary>
		''' Hidden from designers and property grids.
		''' </summary>
		<Browsable(False)>
		Public Property AlwaysFetchAsset() As Boolean
			Get
				Return _alwaysFetchAsset
			End Get
			Set
				' Setting this True makes every read of Asset query again and merge the result
				' into the collection. Setting it does not fetch by itself.
				_alwaysFetchAsset = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedAsset() As Boolean
			Get
				Return _alreadyFetchedAsset
			End Get
			Set
				' Changing the flag from True to False also clears the collection, so the next
				' read reloads it from the database. Setting True does not fetch, and setting
				' False when it is already False leaves the contents alone.
				If _alreadyFetchedAsset AndAlso Not value AndAlso Not(_asset Is Nothing) Then
					_asset.Clear()
				End If
				_alreadyFetchedAsset = Value
			End Set
		End Property

		''' <summary>Gets the AssetStatusCollection object through property AssetStatusCollectionViaAsset. If it wasnt fetched yet, the collection will be fetched now. </summary>
		Public Overridable ReadOnly Property AssetStatusCollectionViaAsset() As AssetStatusCollection
			Get
				Return GetMultiAssetStatusCollectionViaAsset(False)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchAssetStatusCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchAssetStatusCollectionViaAsset
			End Get
			Set
				_alwaysFetchAssetStatusCollectionViaAsset = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedAssetStatusCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedAssetStatusCollectionViaAsset
			End Get
			Set
				If _alreadyFetchedAssetStatusCollectionViaAsset AndAlso Not value AndAlso Not(_assetStatusCollectionViaAsset Is Nothing) Then
					_assetStatusCollectionViaAsset.Clear()
				End If
				_alreadyFetchedAssetStatusCollectionViaAsset = Value
			End Set
		End Property

		''' <summary>Gets the LocationCollection object through property LocationCollectionViaAsset. If it wasnt fetched yet, the collection will be fetched now. </summary>
		Public Overridable ReadOnly Property LocationCollectionViaAsset() As LocationCollection
			Get
				Return GetMultiLocationCollectionViaAsset(False)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchLocationCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchLocationCollectionViaAsset
			End Get
			Set
				_alwaysFetchLocationCollectionViaAsset = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedLocationCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedLocationCollectionViaAsset
			End Get
			Set
				If _alreadyFetchedLocationCollectionViaAsset AndAlso Not value AndAlso Not(_locationCollectionViaAsset Is Nothing) Then
					_locationCollectionViaAsset.Clear()
				End If
				_alreadyFetchedLocationCollectionViaAsset = Value
			End Set
		End Property

		''' <summary>Gets the ManufacturerCollection object through property ManufacturerCollectionViaAsset. If it wasnt fetched yet, the collection will be fetched now. </summary>
		Public Overridable ReadOnly Property ManufacturerCollectionViaAsset() As ManufacturerCollection
			Get
				Return GetMultiManufacturerCollectionViaAsset(False)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchManufacturerCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchManufacturerCollectionViaAsset
			End Get
			Set
				_alwaysFetchManufacturerCollectionViaAsset = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedManufacturerCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedManufacturerCollectionViaAsset
			End Get
			Set
				If _alreadyFetchedManufacturerCollectionViaAsset AndAlso Not value AndAlso Not(_manufacturerCollectionViaAsset Is Nothing) Then
					_manufacturerCollectionViaAsset.Clear()
				End If
				_alreadyFetchedManufacturerCollectionViaAsset = Value
			End Set
		End Property

		''' <summary>Gets the VendorCollection object through property VendorCollectionViaAsset. If it wasnt fetched yet, the collection will be fetched now. </summary>
		Public Overridable ReadOnly Property VendorCollectionViaAsset() As VendorCollection
			Get
				Return GetMultiVendorCollectionViaAsset(False)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchVendorCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaAsset
			End Get
			Set
				_alwaysFetchVendorCollectionViaAsset = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedVendorCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaAsset
			End Get
			Set
				If _alreadyFetchedVendorCollectionViaAsset AndAlso Not value AndAlso Not(_vendorCollectionViaAsset Is Nothing) Then
					_vendorCollectionViaAsset.Clear()
				End If
				_alreadyFetchedVendorCollectionViaAsset = Value
			End Set
		End Property


		''' <summary>Determines whether the entity is a subtype or a supertype of an inheritance hierarchy and what type of inheritance is involved.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Determines whether the entity is a subtype in an inheritance hierarchy.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

        ''' <summary>Returns the EntityType value of this entity type.</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CInt(LORLETO.MelvoLor.DAL.EntityType.AssetTypeEntity)
            End Get
        End Property

#End Region


#Region "Included Code"

#End Region

		''' <summary>Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Private constructor, because the class only holds the shared name constants.
			''' </summary>
			Private Sub New()
			End Sub

			''' <summary>
			''' These strings match the cases in SetRelatedEntityProperty, GetRelationsForField and
			''' GetRelatedData; renaming a member means changing all of them.
			''' </summary>
			Public Shared ReadOnly Asset As String = "Asset"
			Public Shared ReadOnly AssetStatusCollectionViaAsset As String = "AssetStatusCollectionViaAsset"
			Public Shared ReadOnly LocationCollectionViaAsset As String = "LocationCollectionViaAsset"
			Public Shared ReadOnly ManufacturerCollectionViaAsset As String = "ManufacturerCollectionViaAsset"
			Public Shared ReadOnly VendorCollectionViaAsset As String = "VendorCollectionViaAsset"
		End Class
	End Class

End Namespace
