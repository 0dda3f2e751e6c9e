' __LLBLGENPRO_USER_CODE_REGION_START AdditionalNamespaces
' __LLBLGENPRO_USER_CODE_REGION_END
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary>Base class for the ManufacturerEntity class.</summary>
	<System.Serializable> _
	Public MustInherit Class ManufacturerEntityBase
		Inherits CommonEntityBase
	
#Region "Class Member Declarations"
		Private WithEvents _asset As AssetCollection
		Private _alwaysFetchAsset, _alreadyFetchedAsset As Boolean
		Private WithEvents _inventoryItem As InventoryItemCollection
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem As Boolean
		Private WithEvents _assetStatusCollectionViaAsset As AssetStatusCollection
		Private _alwaysFetchAssetStatusCollectionViaAsset, _alreadyFetchedAssetStatusCollectionViaAsset As Boolean
		Private WithEvents _assetTypeCollectionViaAsset As AssetTypeCollection
		Private _alwaysFetchAssetTypeCollectionViaAsset, _alreadyFetchedAssetTypeCollectionViaAsset As Boolean
		Private WithEvents _categoryCollectionViaInventoryItem As CategoryCollection
		Private _alwaysFetchCategoryCollectionViaInventoryItem, _alreadyFetchedCategoryCollectionViaInventoryItem As Boolean
		Private WithEvents _locationCollectionViaAsset As LocationCollection
		Private _alwaysFetchLocationCollectionViaAsset, _alreadyFetchedLocationCollectionViaAsset As Boolean
		Private WithEvents _unitOfMeasurementCollectionViaInventoryItem As UnitOfMeasurementCollection
		Private _alwaysFetchUnitOfMeasurementCollectionViaInventoryItem, _alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem As Boolean
		Private WithEvents _vendorCollectionViaAsset As VendorCollection
		Private _alwaysFetchVendorCollectionViaAsset, _alreadyFetchedVendorCollectionViaAsset As Boolean

#End Region

	
#Region "Custom Property Hashtables Setup"
		''' <summary>
		''' The shared constructor runs once before the type is first used, so the dictionaries
		''' exist before any instance or shared accessor reads them.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		
		Private Shared Sub SetupCustomPropertyHashtables()
			' No entity-level custom properties are added, so this dictionary stays empty.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			' Each field gets its own empty dictionary. Lookups are by field name, so each key
			' must match a field name exactly.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrManufacturerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrManufacturerName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrManufacturerAbbreviation", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrContactName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAddress", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCounty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCity", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrState", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrZip", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCountry", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPhone1", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPhone2", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrNotes", fieldHashtable)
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


#Region "Constructors"
		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New(ByVal strManufacturerId As System.String)
			InitClassFetch(strManufacturerId, Nothing, Nothing)
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New(ByVal strManufacturerId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strManufacturerId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal strManufacturerId As System.String, ByVal validator As IValidator)
			InitClassFetch(strManufacturerId, validator, Nothing)
		End Sub
#End Region 
		
#Region "Deserialization Constructor"		
		''' <summary>Protected CTor, for deserialization</summary>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As StreamingContext) 
			' The base restores its own state first. The member collections and their two flags
			' follow, read under the same keys that GetObjectData writes.
			MyBase.New(info, context)
			' For an entity that was serialized while marked for deletion, this and the other
			' collection fields come back as Nothing.
			Me._asset = DirectCast(info.GetValue("_asset", GetType(AssetCollection)), AssetCollection)
			Me._alwaysFetchAsset = info.GetBoolean("_alwaysFetchAsset")
			Me._alreadyFetchedAsset = info.GetBoolean("_alreadyFetchedAsset")
			Me._inventoryItem = DirectCast(info.GetValue("_inventoryItem", GetType(InventoryItemCollection)), InventoryItemCollection)
			Me._alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			Me._alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")
			Me._assetStatusCollectionViaAsset = DirectCast(info.GetValue("_assetStatusCollectionViaAsset", GetType(AssetStatusCollection)), AssetStatusCollection)
			Me._alwaysFetchAssetStatusCollectionViaAsset = info.GetBoolean("_alwaysFetchAssetStatusCollectionViaAsset")
			Me._alreadyFetchedAssetStatusCollectionViaAsset = info.GetBoolean("_alreadyFetchedAssetStatusCollectionViaAsset")
			Me._assetTypeCollectionViaAsset = DirectCast(info.GetValue("_assetTypeCollectionViaAsset", GetType(AssetTypeCollection)), AssetTypeCollection)
			Me._alwaysFetchAssetTypeCollectionViaAsset = info.GetBoolean("_alwaysFetchAssetTypeCollectionViaAsset")
			Me._alreadyFetchedAssetTypeCollectionViaAsset = info.GetBoolean("_alreadyFetchedAssetTypeCollectionViaAsset")
			Me._categoryCollectionViaInventoryItem = DirectCast(info.GetValue("_categoryCollectionViaInventoryItem", GetType(CategoryCollection)), CategoryCollection)
			Me._alwaysFetchCategoryCollectionViaInventoryItem = info.GetBoolean("_alwaysFetchCategoryCollectionViaInventoryItem")
			Me._alreadyFetchedCategoryCollectionViaInventoryItem = info.GetBoolean("_alreadyFetchedCategoryCollectionViaInventoryItem")
			Me._locationCollectionViaAsset = DirectCast(info.GetValue("_locationCollectionViaAsset", GetType(LocationCollection)), LocationCollection)
			Me._alwaysFetchLocationCollectionViaAsset = info.GetBoolean("_alwaysFetchLocationCollectionViaAsset")
			Me._alreadyFetchedLocationCollectionViaAsset = info.GetBoolean("_alreadyFetchedLocationCollectionViaAsset")
			Me._unitOfMeasurementCollectionViaInventoryItem = DirectCast(info.GetValue("_unitOfMeasurementCollectionViaInventoryItem", GetType(UnitOfMeasurementCollection)), UnitOfMeasurementCollection)
			Me._alwaysFetchUnitOfMeasurementCollectionViaInventoryItem = info.GetBoolean("_alwaysFetchUnitOfMeasurementCollectionViaInventoryItem")
			Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = info.GetBoolean("_alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem")
			Me._vendorCollectionViaAsset = DirectCast(info.GetValue("_vendorCollectionViaAsset", GetType(VendorCollection)), VendorCollection)
			Me._alwaysFetchVendorCollectionViaAsset = info.GetBoolean("_alwaysFetchVendorCollectionViaAsset")
			Me._alreadyFetchedVendorCollectionViaAsset = info.GetBoolean("_alreadyFetchedVendorCollectionViaAsset")
		
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			' Perform any required post-deserialization fixup of relations.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		End Sub
#End Region

#Region "PerformDesync FK Field Set code"
		''' <summary>
		''' No entity-specific work is done for a changed field; all handling is the base's.
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As ManufacturerFieldIndex = CType(fieldIndex, ManufacturerFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub
#End Region

#Region "InheritanceInfoProvider singleton implementation property"
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
#End Region
	
		''' <summary>Fixes up the fields and relations collection after an XmlReadDeserialize has been done.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixupsStart
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._alreadyFetchedAsset = (Me._asset.Count > 0)
			' As for Asset above, each flag is rebuilt from the item count. A collection read with
			' 3 items counts as fetched; an empty one counts as not fetched, so its next access
			' queries the database.
			Me._alreadyFetchedInventoryItem = (Me._inventoryItem.Count > 0)
			Me._alreadyFetchedAssetStatusCollectionViaAsset = (Me._assetStatusCollectionViaAsset.Count > 0)
			Me._alreadyFetchedAssetTypeCollectionViaAsset = (Me._assetTypeCollectionViaAsset.Count > 0)
			Me._alreadyFetchedCategoryCollectionViaInventoryItem = (Me._categoryCollectionViaInventoryItem.Count > 0)
			Me._alreadyFetchedLocationCollectionViaAsset = (Me._locationCollectionViaAsset.Count > 0)
			Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = (Me._unitOfMeasurementCollectionViaInventoryItem.Count > 0)
			Me._alreadyFetchedVendorCollectionViaAsset = (Me._vendorCollectionViaAsset.Count > 0)

			' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixupsEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		
		''' <summary>Gets the relations collection for a field which is a foreign key which points to a different entity than this entity</summary>
		''' <param name="fieldName">Name of the field to get the relations for</param>
		''' <returns>Relation collection containing the relation objects to the related entities, or an empty collection if fieldname isn't found.</returns>
		''' <remarks>Only create a relation collection (graph) if you have to traverse related entities for the specified entity. If you just have to add a relation to another entity, all
		''' relation objects exposed by the public static Relations class are available which you can then just add (create a new RelationCollection object, use the Add method and pass
		''' the relation object from the Relations class.</remarks>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' __LLBLGENPRO_USER_CODE_REGION_START GetRelationsForFieldOfType
			Return GetRelationsForField(fieldName)
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		Public Overloads Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' A field name that matches no case returns an empty RelationCollection rather than
			' throwing. The case labels must match the strings in MemberNames.
			Select Case fieldName
				Case "Asset"
					toReturn.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId)
				Case "InventoryItem"
					toReturn.Add(ManufacturerEntityBase.Relations.InventoryItemEntityUsingStrManufacturerId)
				Case "AssetStatusCollectionViaAsset"
					' For each via path, the manufacturer is aliased ManufacturerEntity__ and the
					' intermediate Asset is aliased Asset_.
					toReturn.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "ManufacturerEntity__", "Asset_", JoinHint.None)
					' The second hop starts from Asset_ and leaves the target unaliased, because
					' the target is the entity being fetched. The GetMulti filters and the
					' prefetch paths depend on these exact alias strings.
					toReturn.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", String.Empty, JoinHint.None)
				Case "AssetTypeCollectionViaAsset"
					toReturn.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "ManufacturerEntity__", "Asset_", JoinHint.None)
					toReturn.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", String.Empty, JoinHint.None)
				Case "CategoryCollectionViaInventoryItem"
					' The inventory-based paths follow the same pattern with InventoryItem_ as the
					' alias of the middle entity.
					toReturn.Add(ManufacturerEntityBase.Relations.InventoryItemEntityUsingStrManufacturerId, "ManufacturerEntity__", "InventoryItem_", JoinHint.None)
					toReturn.Add(InventoryItemEntityBase.Relations.CategoryEntityUsingStrProductCategory, "InventoryItem_", String.Empty, JoinHint.None)
				Case "LocationCollectionViaAsset"
					toReturn.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "ManufacturerEntity__", "Asset_", JoinHint.None)
					toReturn.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", String.Empty, JoinHint.None)
				Case "UnitOfMeasurementCollectionViaInventoryItem"
					toReturn.Add(ManufacturerEntityBase.Relations.InventoryItemEntityUsingStrManufacturerId, "ManufacturerEntity__", "InventoryItem_", JoinHint.None)
					toReturn.Add(InventoryItemEntityBase.Relations.UnitOfMeasurementEntityUsingStrUnitOfMeasurement, "InventoryItem_", String.Empty, JoinHint.None)
				Case "VendorCollectionViaAsset"
					toReturn.Add(ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId, "ManufacturerEntity__", "Asset_", JoinHint.None)
					toReturn.Add(AssetEntityBase.Relations.VendorEntityUsingStrVendorId, "Asset_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function


		
#Region "Custom Methods"
		''' <summary>ISerializable member. Writes the related collections and their fetch flags to the serialization info.</summary>
		''' <param name="info">The serialization info to fill</param>
		''' <param name="context">The streaming context</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			Dim entity As IEntity = Nothing
			Dim entityCollection As IEntityCollection = Nothing
			entity = Nothing
			entityCollection = Nothing
			' A collection is written only while the entity is not marked for deletion. Otherwise
			' Nothing is stored under the key, and the deserialization constructor restores
			' Nothing into that field.
			If Not MarkedForDeletion Then
				entityCollection = _asset
			End If
			' The key strings here must match those read in the deserialization constructor
			' exactly. SerializationInfo.GetValue throws a SerializationException for a name that
			' was never added.
			info.AddValue("_asset", entityCollection)
			info.AddValue("_alwaysFetchAsset", _alwaysFetchAsset)
			info.AddValue("_alreadyFetchedAsset", _alreadyFetchedAsset)
			entityCollection = Nothing
			If Not MarkedForDeletion Then
				entityCollection = _inventoryItem
			End If
			info.AddValue("_inventoryItem", entityCollection)
			info.AddValue("_alwaysFetchInventoryItem", _alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", _alreadyFetchedInventoryItem)
			entityCollection = Nothing
			If Not MarkedForDeletion Then
				entityCollection = _assetStatusCollectionViaAsset
			End If
			info.AddValue("_assetStatusCollectionViaAsset", entityCollection)
			info.AddValue("_alwaysFetchAssetStatusCollectionViaAsset", _alwaysFetchAssetStatusCollectionViaAsset)
			info.AddValue("_alreadyFetchedAssetStatusCollectionViaAsset", _alreadyFetchedAssetStatusCollectionViaAsset)
			entityCollection = Nothing
			If Not MarkedForDeletion Then
				entityCollection = _assetTypeCollectionViaAsset
			End If
			info.AddValue("_assetTypeCollectionViaAsset", entityCollection)
			info.AddValue("_alwaysFetchAssetTypeCollectionViaAsset", _alwaysFetchAssetTypeCollectionViaAsset)
			info.AddValue("_alreadyFetchedAssetTypeCollectionViaAsset", _alreadyFetchedAssetTypeCollectionViaAsset)
			entityCollection = Nothing
			If Not MarkedForDeletion Then
				entityCollection = _categoryCollectionViaInventoryItem
			End If
			info.AddValue("_categoryCollectionViaInventoryItem", entityCollection)
			info.AddValue("_alwaysFetchCategoryCollectionViaInventoryItem", _alwaysFetchCategoryCollectionViaInventoryItem)
			info.AddValue("_alreadyFetchedCategoryCollectionViaInventoryItem", _alreadyFetchedCategoryCollectionViaInventoryItem)
			entityCollection = Nothing
			If Not MarkedForDeletion Then
				entityCollection = _locationCollectionViaAsset
			End If
			info.AddValue("_locationCollectionViaAsset", entityCollection)
			info.AddValue("_alwaysFetchLocationCollectionViaAsset", _alwaysFetchLocationCollectionViaAsset)
			info.AddValue("_alreadyFetchedLocationCollectionViaAsset", _alreadyFetchedLocationCollectionViaAsset)
			entityCollection = Nothing
			If Not MarkedForDeletion Then
				entityCollection = _unitOfMeasurementCollectionViaInventoryItem
			End If
			info.AddValue("_unitOfMeasurementCollectionViaInventoryItem", entityCollection)
			info.AddValue("_alwaysFetchUnitOfMeasurementCollectionViaInventoryItem", _alwaysFetchUnitOfMeasurementCollectionViaInventoryItem)
			info.AddValue("_alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem", _alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem)
			entityCollection = Nothing
			If Not MarkedForDeletion Then
				entityCollection = _vendorCollectionViaAsset
			End If
			info.AddValue("_vendorCollectionViaAsset", entityCollection)
			info.AddValue("_alwaysFetchVendorCollectionViaAsset", _alwaysFetchVendorCollectionViaAsset)
			info.AddValue("_alreadyFetchedVendorCollectionViaAsset", _alreadyFetchedVendorCollectionViaAsset)

			' Base data goes into the same SerializationInfo after the member data. The member
			' keys must stay distinct from the base's, since a duplicate name makes AddValue
			' throw.
			MyBase.GetObjectData(info, context)
			
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectDataEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' Prefetch logic calls this once per fetched related entity. Names outside the eight
			' members fall to Case Else and are ignored.
			Select Case propertyName
				Case "Asset"
					' The flag is set before Me.Asset is read, so the getter returns the
					' collection without a lazy fetch unless AlwaysFetchAsset is on. It is set
					' even for a Nothing entity, which is how an empty prefetch result marks the
					' collection as loaded.
					_alreadyFetchedAsset = True
					If Not entity Is Nothing Then
						Me.Asset.Add(DirectCast(entity, AssetEntity))
					End If
				Case "InventoryItem"
					_alreadyFetchedInventoryItem = True
					If Not entity Is Nothing Then
						Me.InventoryItem.Add(DirectCast(entity, InventoryItemEntity))
					End If
				Case "AssetStatusCollectionViaAsset"
					' The flag goes up before the property read for the same reason as for Asset:
					' it keeps the getter from running its join query.
					_alreadyFetchedAssetStatusCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.AssetStatusCollectionViaAsset.Add(DirectCast(entity, AssetStatusEntity))
					End If
				Case "AssetTypeCollectionViaAsset"
					_alreadyFetchedAssetTypeCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.AssetTypeCollectionViaAsset.Add(DirectCast(entity, AssetTypeEntity))
					End If
				Case "CategoryCollectionViaInventoryItem"
					_alreadyFetchedCategoryCollectionViaInventoryItem = True
					If Not entity Is Nothing Then
						Me.CategoryCollectionViaInventoryItem.Add(DirectCast(entity, CategoryEntity))
					End If
				Case "LocationCollectionViaAsset"
					_alreadyFetchedLocationCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.LocationCollectionViaAsset.Add(DirectCast(entity, LocationEntity))
					End If
				Case "UnitOfMeasurementCollectionViaInventoryItem"
					_alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = True
					If Not entity Is Nothing Then
						Me.UnitOfMeasurementCollectionViaInventoryItem.Add(DirectCast(entity, UnitOfMeasurementEntity))
					End If
				Case "VendorCollectionViaAsset"
					_alreadyFetchedVendorCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.VendorCollectionViaAsset.Add(DirectCast(entity, VendorEntity))
					End If
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. For one-on-one relations, this sets the property, for many-to-one relations it will set the fkfield to the pkfield value of the entity specified.</summary>
		''' <remarks>Used for there's no related entity collection, only a single related entity property, which uses a FK for the relation in the database.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			' Only the two 1:n collections accept an entity directly. The via collections are
			' filled from join queries, so any other name is ignored.
			Select Case fieldName
				Case "Asset"
					Me._asset.Add(DirectCast(relatedEntity, AssetEntity))
				Case "InventoryItem"
					Me._inventoryItem.Add(DirectCast(relatedEntity, InventoryItemEntity))
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <remarks>Only the property-settings are done, the entity is not actaully saved to the database with this call</remarks>
		''' <param name="relatedEntity">Entity to unset as an related entity</param>
		''' <param name="fieldName">Name of related property</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			' Only Asset and InventoryItem have a case; a call naming one of the via collections
			' changes nothing.
			Select Case fieldName
				Case "Asset"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._asset, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "InventoryItem"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._inventoryItem, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields). These
		''' entities have to be removed before this entity can be removed.</summary>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of IEntity)
			' This entity holds no single related-entity references, only collections, so the list
			' is empty. The collections are reported through GetMemberEntityCollections instead.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields). These
		''' entities have to be persisted before this entity can be persisted.</summary>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of IEntity)
			' The list is empty because no single related entity has to be saved before a
			' manufacturer.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets all related data objects, stored in related entities/entity collections. The name of the member in this entity used during the fetch is used as key. </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' The keys are the member names used in SetRelatedEntityProperty. All eight
			' collections are included, the via collections as well.
			toReturn.Add("Asset", _asset)
			toReturn.Add("InventoryItem", _inventoryItem)
			toReturn.Add("AssetStatusCollectionViaAsset", _assetStatusCollectionViaAsset)
			toReturn.Add("AssetTypeCollectionViaAsset", _assetTypeCollectionViaAsset)
			toReturn.Add("CategoryCollectionViaInventoryItem", _categoryCollectionViaInventoryItem)
			toReturn.Add("LocationCollectionViaAsset", _locationCollectionViaAsset)
			toReturn.Add("UnitOfMeasurementCollectionViaInventoryItem", _unitOfMeasurementCollectionViaInventoryItem)
			toReturn.Add("VendorCollectionViaAsset", _vendorCollectionViaAsset)
			Return toReturn
		End Function

		''' <summary>Returns all related entity collection properties which were fetched using a one-to-many relation</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the two 1:n collections are returned. The via collections are excluded because
			' they are not fetched through a one-to-many relation.
			toReturn.Add(DirectCast(_asset, IEntityCollection))
			toReturn.Add(DirectCast(_inventoryItem, IEntityCollection))
			Return toReturn
		End Function

#End Region
		
		''' <summary>Retrieves the entity using its PK value.</summary>
		''' <param name="strManufacturerId">PK value for Manufacturer which data should be fetched into this Manufacturer object</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK( _
		    ByVal strManufacturerId As System.String) As Boolean
			' All FetchUsingPK overloads funnel into Fetch. Nothing here means no prefetch path,
			' no context and no field list.
			return FetchUsingPK( strManufacturerId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using its PK value.</summary>
		''' <param name="strManufacturerId">PK value for Manufacturer which data should be fetched into this Manufacturer object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK( _
		    ByVal strManufacturerId As System.String, _
		    ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			return FetchUsingPK( strManufacturerId, prefetchPathToUse, Nothing, Nothing)
		End Function


		''' <summary>Retrieves the entity using its PK value.</summary>
		''' <param name="strManufacturerId">PK value for Manufacturer which data should be fetched into this Manufacturer object</param>
		''' <param name="contextToUse">The context instance to use for this Fetch. Can be Nothing</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strManufacturerId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' Passing Nothing for excludedIncludedFields fetches every field.
			return Fetch( strManufacturerId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves the entity using its PK value.</summary>
		''' <param name="strManufacturerId">PK value for Manufacturer which data should be fetched into this Manufacturer object</param>
		''' <param name="contextToUse">The context instance to use for this Fetch. Can be Nothing</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to use for this fetch, can be Nothing</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK( _
		    ByVal strManufacturerId As System.String, _
		    ByVal prefetchPathToUse As IPrefetchPath, _
		    ByVal contextToUse As Context, _
		    ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			return Fetch( strManufacturerId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Retrieves the entity using the primary key values currently in the entity.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the current StrManufacturerId, so an unsaved change to the id reloads a
			' different row, or none.
			Return Fetch(Me.StrManufacturerId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests whether the original value of the field specified by the field index is NULL (Nothing in VB.NET).</summary>
		''' <param name="fieldIndex"> The fieldIndex.</param>
		''' <returns>true if the field's value is Nothing (null), false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ManufacturerFieldIndex) As Boolean
			' This reads the IsNull state of the field object; TestCurrentFieldValueForNull checks
			' the value as currently set.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests whether the current value of the field specified by the field index is NULL (Nothing in VB.NET).</summary>
		''' <param name="fieldIndex"> The fieldIndex.</param>
		''' <returns>true if the field's value is Nothing (null), false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ManufacturerFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Retrieves all related entities of type 'AssetEntity', depending on the value of forceFetch. If forceFetch is true, it will discard any changes currently
		''' in the currently loaded related entities and will refetch the entities from the persistent storage. If forceFetch is false, the method will look if the collection has already been
		''' retrieved from the persistent storage and will return that, without going to the persistent storage.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiAsset(ByVal forceFetch As Boolean) As AssetCollection
			' Passing the collection's current factory keeps whatever factory an earlier call
			' installed.
			Return GetMultiAsset(forceFetch, _asset.EntityFactoryToUse, Nothing)
		End Function
		
		''' <summary>Retrieves all related entities of type 'AssetEntity', depending on the value of forceFetch, using the entity factory specified.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetCollection
			Return GetMultiAsset(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'AssetEntity', depending on the value of forceFetch, using the filter specified.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As AssetCollection
			Return GetMultiAsset(forceFetch, _asset.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'AssetEntity', depending on the value of forceFetch.
		''' If forceFetch is true, it will discard any changes currently in the currently loaded related entities and will refetch
		''' the entities from the persistent storage. If forceFetch is false, the method will look if the collection has already been retrieved from the persistent
		''' storage and will return that, without going to the persistent storage.
		''' </summary>
		''' <param name="filter">Extra filter to limit the resultset. Use Nothing/Null/Nil to not supply a filter</param>
		''' <param name="forceFetch">When true, the information in the database will be refetched. When false, the information in the database will only
		''' be fetched when the collection wasn't already retrieved from the database.</param>
		''' <returns>Collection of related entities</returns>
		Public Overridable Function GetMultiAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As AssetCollection
			' The Or terms are grouped, so the serializing, deserializing and design-mode checks
			' gate every case: no fetch runs while serializing or in a designer.
			If (Not _alreadyFetchedAsset Or forceFetch Or _alwaysFetchAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				' The related entities have to be refetched if not yet fetched or forced
				If (Me.ParticipatesInTransaction AndAlso Not _asset.ParticipatesInTransaction) Then
					' This enlists the collection in the entity's transaction, so its query runs
					' inside the same transaction as the entity.
					Transaction.Add(_asset)
				End If
				' When the fetch is not forced, GetMulti merges the fetched rows into the existing
				' collection instead of clearing it first, so entities added in memory stay. A
				' forced fetch clears first and discards them.
				_asset.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory keeps the current one. A non-Nothing factory replaces it for
				' all later fetches of this collection, not just this one.
				If (entityFactoryToUse IsNot Nothing) Then
						_asset.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is passed in the argument slot for the manufacturer relation, so only assets
				' of this manufacturer are loaded. The other related-entity slots are Nothing, and
				' Filter, when not Nothing, narrows the result further.
				_asset.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Filter)
				' The flag is reset so that a later direct GetMulti on the collection clears it as
				' usual. If GetMulti throws, this line is not reached.
				_asset.SuppressClearInGetMulti=False
				' This is set even when zero rows came back, so an empty result is not queried
				' again on the next read of Asset.
				_alreadyFetchedAsset = True
			End If
			Return _asset
		End Function
				
		''' <summary>Sets the collection parameters for the collection for 'Asset'. These settings will be taken into account
		''' when the property Asset is requested or GetMultiAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this method.</param>
		''' <remarks>The sortClauses are applied directly, so this is not a 'merged-sort'. If multiple different sets of sort-parameters are supplied
		''' the last one is used.</remarks>
		Public Overridable Sub SetCollectionParametersAsset( _
				ByVal maxNumberOfItemsToReturn As System.Int64, _
				ByVal sortClauses As ISortExpression)
			' These settings take effect on the next database fetch only. A collection already
			' marked fetched is not reloaded by this call.
			_asset.SortClauses = sortClauses
			_asset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity', depending on the value of forceFetch. If forceFetch is true, it will discard any changes currently
		''' in the currently loaded related entities and will refetch the entities from the persistent storage. If forceFetch is false, the method will look if the collection has already been
		''' retrieved from the persistent storage and will return that, without going to the persistent storage.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiInventoryItem(ByVal forceFetch As Boolean) As InventoryItemCollection
			Return GetMultiInventoryItem(forceFetch, _inventoryItem.EntityFactoryToUse, Nothing)
		End Function
		
		''' <summary>Retrieves all related entities of type 'InventoryItemEntity', depending on the value of forceFetch, using the entity factory specified.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As InventoryItemCollection
			Return GetMultiInventoryItem(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity', depending on the value of forceFetch, using the filter specified.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiInventoryItem(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As InventoryItemCollection
			Return GetMultiInventoryItem(forceFetch, _inventoryItem.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity', depending on the value of forceFetch.
		''' If forceFetch is true, it will discard any changes currently in the currently loaded related entities and will refetch
		''' the entities from the persistent storage. If forceFetch is false, the method will look if the collection has already been retrieved from the persistent
		''' storage and will return that, without going to the persistent storage.
		''' </summary>
		''' <param name="filter">Extra filter to limit the resultset. Use Nothing/Null/Nil to not supply a filter</param>
		''' <param name="forceFetch">When true, the information in the database will be refetched. When false, the information in the database will only
		''' be fetched when the collection wasn't already retrieved from the database.</param>
		''' <returns>Collection of related entities</returns>
		Public Overridable Function GetMultiInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As InventoryItemCollection
			' Same grouping as in GetMultiAsset: the serializing and design-mode checks gate every
			' case.
			If (Not _alreadyFetchedInventoryItem Or forceFetch Or _alwaysFetchInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				' The related entities have to be refetched if not yet fetched or forced
				If (Me.ParticipatesInTransaction AndAlso Not _inventoryItem.ParticipatesInTransaction) Then
					Transaction.Add(_inventoryItem)
				End If
				_inventoryItem.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
						_inventoryItem.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is passed in the manufacturer slot of the inventory item's related-entity
				' arguments; its position decides which relation filters the query.
				_inventoryItem.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
				_inventoryItem.SuppressClearInGetMulti=False
				' This is set even for an empty result, so the next read of InventoryItem returns
				' the cached collection.
				_alreadyFetchedInventoryItem = True
			End If
			Return _inventoryItem
		End Function
				
		''' <summary>Sets the collection parameters for the collection for 'InventoryItem'. These settings will be taken into account
		''' when the property InventoryItem is requested or GetMultiInventoryItem is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this method.</param>
		''' <remarks>The sortClauses are applied directly, so this is not a 'merged-sort'. If multiple different sets of sort-parameters are supplied
		''' the last one is used.</remarks>
		Public Overridable Sub SetCollectionParametersInventoryItem( _
				ByVal maxNumberOfItemsToReturn As System.Int64, _
				ByVal sortClauses As ISortExpression)
			' This takes effect on the next fetch; set AlreadyFetchedInventoryItem to False to
			' force one.
			_inventoryItem.SortClauses = sortClauses
			_inventoryItem.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'AssetStatusEntity' via the 'Asset' entities, depending on the value of forceFetch.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiAssetStatusCollectionViaAsset(ByVal forceFetch As Boolean) As AssetStatusCollection
			' The via overloads take no filter; the only condition is the manufacturer predicate
			' built inside.
			Return GetMultiAssetStatusCollectionViaAsset(forceFetch, _assetStatusCollectionViaAsset.EntityFactoryToUse)
		End Function
		
		''' <summary>Retrieves all related entities of type 'AssetStatusEntity' via the 'Asset' entities, depending on the value of forceFetch. If forceFetch is true, it will discard any changes currently
		''' in the currently loaded related entities and will refetch the entities from the persistent storage. If forceFetch is false, the method will look if the collection has already been
		''' retrieved from the persistent storage and will return that, without going to the persistent storage.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Overridable Function GetMultiAssetStatusCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetStatusCollection
			' The serialization and design-mode checks gate every case here as well.
			If (Not _alreadyFetchedAssetStatusCollectionViaAsset Or forceFetch Or _alwaysFetchAssetStatusCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				' The related entities have to be refetched if not yet fetched or forced
				If (Me.ParticipatesInTransaction AndAlso Not _assetStatusCollectionViaAsset.ParticipatesInTransaction) Then
					Transaction.Add(_assetStatusCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate uses the alias ManufacturerEntity__, which is the start alias that
				' GetRelationsForField gives this path. The filter binds to the joined
				' manufacturer only while both strings match.
				filter.Add(New FieldCompareValuePredicate(ManufacturerFields.StrManufacturerId, ComparisonOperator.Equal, Me.StrManufacturerId, "ManufacturerEntity__"))
				_assetStatusCollectionViaAsset.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
						_assetStatusCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				' Statuses come from a database join Manufacturer to Asset to AssetStatus. An
				' asset added to the Asset collection but not saved contributes nothing to this
				' result.
				_assetStatusCollectionViaAsset.GetMulti(filter, GetRelationsForField("AssetStatusCollectionViaAsset"))
				_assetStatusCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedAssetStatusCollectionViaAsset = True
			End If
			Return _assetStatusCollectionViaAsset
		End Function
				
		''' <summary>Sets the collection parameters for the collection for 'AssetStatusCollectionViaAsset'. These settings will be taken into account
		''' when the property AssetStatusCollectionViaAsset is requested or GetMultiAssetStatusCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this method.</param>
		''' <remarks>The sortClauses are applied directly, so this is not a 'merged-sort'. If multiple different sets of sort-parameters are supplied
		''' the last one is used.</remarks>
		Public Overridable Sub SetCollectionParametersAssetStatusCollectionViaAsset( _
				ByVal maxNumberOfItemsToReturn As System.Int64, _
				ByVal sortClauses As ISortExpression)
			_assetStatusCollectionViaAsset.SortClauses = sortClauses
			_assetStatusCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'AssetTypeEntity' via the 'Asset' entities, depending on the value of forceFetch.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiAssetTypeCollectionViaAsset(ByVal forceFetch As Boolean) As AssetTypeCollection
			Return GetMultiAssetTypeCollectionViaAsset(forceFetch, _assetTypeCollectionViaAsset.EntityFactoryToUse)
		End Function
		
		''' <summary>Retrieves all related entities of type 'AssetTypeEntity' via the 'Asset' entities, depending on the value of forceFetch. If forceFetch is true, it will discard any changes currently
		''' in the currently loaded related entities and will refetch the entities from the persistent storage. If forceFetch is false, the method will look if the collection has already been
		''' retrieved from the persistent storage and will return that, without going to the persistent storage.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Overridable Function GetMultiAssetTypeCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetTypeCollection
			' As above, no fetch runs during serialization or in design mode.
			If (Not _alreadyFetchedAssetTypeCollectionViaAsset Or forceFetch Or _alwaysFetchAssetTypeCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				' The related entities have to be refetched if not yet fetched or forced
				If (Me.ParticipatesInTransaction AndAlso Not _assetTypeCollectionViaAsset.ParticipatesInTransaction) Then
					Transaction.Add(_assetTypeCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This filter relies on the same ManufacturerEntity__ alias as the path built in
				' GetRelationsForField("AssetTypeCollectionViaAsset").
				filter.Add(New FieldCompareValuePredicate(ManufacturerFields.StrManufacturerId, ComparisonOperator.Equal, Me.StrManufacturerId, "ManufacturerEntity__"))
				_assetTypeCollectionViaAsset.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
						_assetTypeCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_assetTypeCollectionViaAsset.GetMulti(filter, GetRelationsForField("AssetTypeCollectionViaAsset"))
				_assetTypeCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedAssetTypeCollectionViaAsset = True
			End If
			Return _assetTypeCollectionViaAsset
		End Function
				
		''' <summary>Sets the collection parameters for the collection for 'AssetTypeCollectionViaAsset'. These settings will be taken into account
		''' when the property AssetTypeCollectionViaAsset is requested or GetMultiAssetTypeCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this method.</param>
		''' <remarks>The sortClauses are applied directly, so this is not a 'merged-sort'. If multiple different sets of sort-parameters are supplied
		''' the last one is used.</remarks>
		Public Overridable Sub SetCollectionParametersAssetTypeCollectionViaAsset( _
				ByVal maxNumberOfItemsToReturn As System.Int64, _
				ByVal sortClauses As ISortExpression)
			_assetTypeCollectionViaAsset.SortClauses = sortClauses
			_assetTypeCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'CategoryEntity' via the 'InventoryItem' entities, depending on the value of forceFetch.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiCategoryCollectionViaInventoryItem(ByVal forceFetch As Boolean) As CategoryCollection
			Return GetMultiCategoryCollectionViaInventoryItem(forceFetch, _categoryCollectionViaInventoryItem.EntityFactoryToUse)
		End Function
		
		''' <summary>Retrieves all related entities of type 'CategoryEntity' via the 'InventoryItem' entities, depending on the value of forceFetch. If forceFetch is true, it will discard any changes currently
		''' in the currently loaded related entities and will refetch the entities from the persistent storage. If forceFetch is false, the method will look if the collection has already been
		''' retrieved from the persistent storage and will return that, without going to the persistent storage.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Overridable Function GetMultiCategoryCollectionViaInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CategoryCollection
			' As above, no fetch runs during serialization or in design mode.
			If (Not _alreadyFetchedCategoryCollectionViaInventoryItem Or forceFetch Or _alwaysFetchCategoryCollectionViaInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				' The related entities have to be refetched if not yet fetched or forced
				If (Me.ParticipatesInTransaction AndAlso Not _categoryCollectionViaInventoryItem.ParticipatesInTransaction) Then
					Transaction.Add(_categoryCollectionViaInventoryItem)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This filter relies on the same ManufacturerEntity__ alias as the path built in
				' GetRelationsForField("CategoryCollectionViaInventoryItem").
				filter.Add(New FieldCompareValuePredicate(ManufacturerFields.StrManufacturerId, ComparisonOperator.Equal, Me.StrManufacturerId, "ManufacturerEntity__"))
				_categoryCollectionViaInventoryItem.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
						_categoryCollectionViaInventoryItem.EntityFactoryToUse = entityFactoryToUse
				End If
				_categoryCollectionViaInventoryItem.GetMulti(filter, GetRelationsForField("CategoryCollectionViaInventoryItem"))
				_categoryCollectionViaInventoryItem.SuppressClearInGetMulti=False
				_alreadyFetchedCategoryCollectionViaInventoryItem = True
			End If
			Return _categoryCollectionViaInventoryItem
		End Function
				
		''' <summary>Sets the collection parameters for the collection for 'CategoryCollectionViaInventoryItem'. These settings will be taken into account
		''' when the property CategoryCollectionViaInventoryItem is requested or GetMultiCategoryCollectionViaInventoryItem is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this method.</param>
		''' <remarks>The sortClauses are applied directly, so this is not a 'merged-sort'. If multiple different sets of sort-parameters are supplied
		''' the last one is used.</remarks>
		Public Overridable Sub SetCollectionParametersCategoryCollectionViaInventoryItem( _
				ByVal maxNumberOfItemsToReturn As System.Int64, _
				ByVal sortClauses As ISortExpression)
			_categoryCollectionViaInventoryItem.SortClauses = sortClauses
			_categoryCollectionViaInventoryItem.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'LocationEntity' via the 'Asset' entities, depending on the value of forceFetch.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiLocationCollectionViaAsset(ByVal forceFetch As Boolean) As LocationCollection
			Return GetMultiLocationCollectionViaAsset(forceFetch, _locationCollectionViaAsset.EntityFactoryToUse)
		End Function
		
		''' <summary>Retrieves all related entities of type 'LocationEntity' via the 'Asset' entities, depending on the value of forceFetch. If forceFetch is true, it will discard any changes currently
		''' in the currently loaded related entities and will refetch the entities from the persistent storage. If forceFetch is false, the method will look if the collection has already been
		''' retrieved from the persistent storage and will return that, without going to the persistent storage.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Overridable Function GetMultiLocationCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LocationCollection
			' As above, no fetch runs during serialization or in design mode.
			If (Not _alreadyFetchedLocationCollectionViaAsset Or forceFetch Or _alwaysFetchLocationCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				' The related entities have to be refetched if not yet fetched or forced
				If (Me.ParticipatesInTransaction AndAlso Not _locationCollectionViaAsset.ParticipatesInTransaction) Then
					Transaction.Add(_locationCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This filter relies on the same ManufacturerEntity__ alias as the path built in
				' GetRelationsForField("LocationCollectionViaAsset").
				filter.Add(New FieldCompareValuePredicate(ManufacturerFields.StrManufacturerId, ComparisonOperator.Equal, Me.StrManufacturerId, "ManufacturerEntity__"))
				_locationCollectionViaAsset.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
						_locationCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_locationCollectionViaAsset.GetMulti(filter, GetRelationsForField("LocationCollectionViaAsset"))
				_locationCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedLocationCollectionViaAsset = True
			End If
			Return _locationCollectionViaAsset
		End Function
				
		''' <summary>Sets the collection parameters for the collection for 'LocationCollectionViaAsset'. These settings will be taken into account
		''' when the property LocationCollectionViaAsset is requested or GetMultiLocationCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this method.</param>
		''' <remarks>The sortClauses are applied directly, so this is not a 'merged-sort'. If multiple different sets of sort-parameters are supplied
		''' the last one is used.</remarks>
		Public Overridable Sub SetCollectionParametersLocationCollectionViaAsset( _
				ByVal maxNumberOfItemsToReturn As System.Int64, _
				ByVal sortClauses As ISortExpression)
			_locationCollectionViaAsset.SortClauses = sortClauses
			_locationCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'UnitOfMeasurementEntity' via the 'InventoryItem' entities, depending on the value of forceFetch.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiUnitOfMeasurementCollectionViaInventoryItem(ByVal forceFetch As Boolean) As UnitOfMeasurementCollection
			Return GetMultiUnitOfMeasurementCollectionViaInventoryItem(forceFetch, _unitOfMeasurementCollectionViaInventoryItem.EntityFactoryToUse)
		End Function
		
		''' <summary>Retrieves all related entities of type 'UnitOfMeasurementEntity' via the 'InventoryItem' entities, depending on the value of forceFetch. If forceFetch is true, it will discard any changes currently
		''' in the currently loaded related entities and will refetch the entities from the persistent storage. If forceFetch is false, the method will look if the collection has already been
		''' retrieved from the persistent storage and will return that, without going to the persistent storage.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Overridable Function GetMultiUnitOfMeasurementCollectionViaInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As UnitOfMeasurementCollection
			' As above, no fetch runs during serialization or in design mode.
			If (Not _alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem Or forceFetch Or _alwaysFetchUnitOfMeasurementCollectionViaInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				' The related entities have to be refetched if not yet fetched or forced
				If (Me.ParticipatesInTransaction AndAlso Not _unitOfMeasurementCollectionViaInventoryItem.ParticipatesInTransaction) Then
					Transaction.Add(_unitOfMeasurementCollectionViaInventoryItem)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This filter relies on the same ManufacturerEntity__ alias as the path built in
				' GetRelationsForField("UnitOfMeasurementCollectionViaInventoryItem").
				filter.Add(New FieldCompareValuePredicate(ManufacturerFields.StrManufacturerId, ComparisonOperator.Equal, Me.StrManufacturerId, "ManufacturerEntity__"))
				_unitOfMeasurementCollectionViaInventoryItem.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
						_unitOfMeasurementCollectionViaInventoryItem.EntityFactoryToUse = entityFactoryToUse
				End If
				_unitOfMeasurementCollectionViaInventoryItem.GetMulti(filter, GetRelationsForField("UnitOfMeasurementCollectionViaInventoryItem"))
				_unitOfMeasurementCollectionViaInventoryItem.SuppressClearInGetMulti=False
				_alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = True
			End If
			Return _unitOfMeasurementCollectionViaInventoryItem
		End Function
				
		''' <summary>Sets the collection parameters for the collection for 'UnitOfMeasurementCollectionViaInventoryItem'. These settings will be taken into account
		''' when the property UnitOfMeasurementCollectionViaInventoryItem is requested or GetMultiUnitOfMeasurementCollectionViaInventoryItem is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this method.</param>
		''' <remarks>The sortClauses are applied directly, so this is not a 'merged-sort'. If multiple different sets of sort-parameters are supplied
		''' the last one is used.</remarks>
		Public Overridable Sub SetCollectionParametersUnitOfMeasurementCollectionViaInventoryItem( _
				ByVal maxNumberOfItemsToReturn As System.Int64, _
				ByVal sortClauses As ISortExpression)
			_unitOfMeasurementCollectionViaInventoryItem.SortClauses = sortClauses
			_unitOfMeasurementCollectionViaInventoryItem.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'VendorEntity' via the 'Asset' entities, depending on the value of forceFetch.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Function GetMultiVendorCollectionViaAsset(ByVal forceFetch As Boolean) As VendorCollection
			Return GetMultiVendorCollectionViaAsset(forceFetch, _vendorCollectionViaAsset.EntityFactoryToUse)
		End Function
		
		''' <summary>Retrieves all related entities of type 'VendorEntity' via the 'Asset' entities, depending on the value of forceFetch. If forceFetch is true, it will discard any changes currently
		''' in the currently loaded related entities and will refetch the entities from the persistent storage. If forceFetch is false, the method will look if the collection has already been
		''' retrieved from the persistent storage and will return that, without going to the persistent storage.</summary>		
		''' <returns>Collection of related entities</returns>
		Public Overridable Function GetMultiVendorCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCollection
			' As above, no fetch runs during serialization or in design mode.
			If (Not _alreadyFetchedVendorCollectionViaAsset Or forceFetch Or _alwaysFetchVendorCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				' The related entities have to be refetched if not yet fetched or forced
				If (Me.ParticipatesInTransaction AndAlso Not _vendorCollectionViaAsset.ParticipatesInTransaction) Then
					Transaction.Add(_vendorCollectionViaAsset)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This filter relies on the same ManufacturerEntity__ alias as the path built in
				' GetRelationsForField("VendorCollectionViaAsset").
				filter.Add(New FieldCompareValuePredicate(ManufacturerFields.StrManufacturerId, ComparisonOperator.Equal, Me.StrManufacturerId, "ManufacturerEntity__"))
				_vendorCollectionViaAsset.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
						_vendorCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_vendorCollectionViaAsset.GetMulti(filter, GetRelationsForField("VendorCollectionViaAsset"))
				_vendorCollectionViaAsset.SuppressClearInGetMulti=False
				_alreadyFetchedVendorCollectionViaAsset = True
			End If
			Return _vendorCollectionViaAsset
		End Function
				
		''' <summary>Sets the collection parameters for the collection for 'VendorCollectionViaAsset'. These settings will be taken into account
		''' when the property VendorCollectionViaAsset is requested or GetMultiVendorCollectionViaAsset is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this method.</param>
		''' <remarks>The sortClauses are applied directly, so this is not a 'merged-sort'. If multiple different sets of sort-parameters are supplied
		''' the last one is used.</remarks>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaAsset( _
				ByVal maxNumberOfItemsToReturn As System.Int64, _
				ByVal sortClauses As ISortExpression)
			_vendorCollectionViaAsset.SortClauses = sortClauses
			_vendorCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Gets all relations of the ManufacturerEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a List of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New ManufacturerRelations().GetAllRelations()
		End Function


		''' <summary>Adds internal references, specific to this entity type, to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Every collection shares this entity's context, so entities fetched into them go
			' through the same context as the manufacturer.
			_asset.ActiveContext = Me.ActiveContext
			_inventoryItem.ActiveContext = Me.ActiveContext
			_assetStatusCollectionViaAsset.ActiveContext = Me.ActiveContext
			_assetTypeCollectionViaAsset.ActiveContext = Me.ActiveContext
			_categoryCollectionViaInventoryItem.ActiveContext = Me.ActiveContext
			_locationCollectionViaAsset.ActiveContext = Me.ActiveContext
			_unitOfMeasurementCollectionViaInventoryItem.ActiveContext = Me.ActiveContext
			_vendorCollectionViaAsset.ActiveContext = Me.ActiveContext
			' __LLBLGENPRO_USER_CODE_REGION_START AddInternalsToContext
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Inserts the entity into the persistent storage.</summary>
		''' <returns>True if action succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' A new DAO is created for each call, and the insert runs in the entity's Transaction.
			Dim dao As ManufacturerDAO  = DirectCast(CreateDAOInstance(), ManufacturerDAO)
			Return dao.AddNew(Fields, Transaction)
		End Function
								
		''' <summary>Updates the entity in the persistent storage using an update query.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As ManufacturerDAO  = DirectCast(CreateDAOInstance(), ManufacturerDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>Updates the entity in the persistent storage using an update query where the entity data to update is limited by the parameter: updateRestriction.</summary>
		''' <param name="updateRestriction">Predicate expression which defines what entity data to update</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As ManufacturerDAO  = DirectCast(CreateDAOInstance(), ManufacturerDAO)
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		''' <summary> Initializes the class with empty data, as if it is a new Manufacturer.</summary>
		''' <param name="validatorToUse">The IValidator implementation which has to be used for the entity.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()

			Me.Fields = CreateFields()
			' No database access happens on this path; IsNew is set unconditionally.
			Me.IsNew = True
			Me.Validator = validatorToUse

			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			OnInitialized()
		End Sub

		''' <summary>Creates a new instance of the EntityFields object this entity uses to hold its fields.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ManufacturerEntity)
		End Function
		
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new instance of the type defaults to apply on new entity fields etc.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Initializes the class for loading the entity with the PK specified.</summary>
		''' <param name="strManufacturerId">PK value for Manufacturer which data should be fetched into this Manufacturer object</param>
		''' <param name="validator">The validator object for this ManufacturerEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strManufacturerId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' The collections are created before the fetch, because a prefetch path adds related
			' entities into them while Fetch runs.
			InitClassMembers()
			' Here the fields are created after the members, the reverse of InitClassEmpty. Both
			' must exist before Fetch writes the key into slot 2.
			Me.Fields = CreateFields()
			' Constructing with an id therefore queries the database inside the constructor.
			Dim wasSuccesful As Boolean = Fetch(strManufacturerId, prefetchPathToUse, Nothing, Nothing)
			' A missing row leaves IsNew True, so the entity is treated as a new record rather
			' than as the stored one.
			Me.IsNew = Not(wasSuccesful)
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
						
			OnInitialized()
		End Sub
		
		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_asset = New AssetCollection(New AssetEntityFactory())
			' This ties the collection to this entity through the Manufacturer member of its
			' items. The six via collections below get no such link because they are filled only
			' by join queries.
			_asset.SetContainingEntityInfo(Me, "Manufacturer")
			_alwaysFetchAsset = False
			_alreadyFetchedAsset = False

			_inventoryItem = New InventoryItemCollection(New InventoryItemEntityFactory())
			' Inventory items are tied to this entity through their Manufacturer member as well.
			_inventoryItem.SetContainingEntityInfo(Me, "Manufacturer")
			_alwaysFetchInventoryItem = False
			_alreadyFetchedInventoryItem = False

			_assetStatusCollectionViaAsset = New AssetStatusCollection(New AssetStatusEntityFactory())
			_alwaysFetchAssetStatusCollectionViaAsset = False
			_alreadyFetchedAssetStatusCollectionViaAsset = False

			_assetTypeCollectionViaAsset = New AssetTypeCollection(New AssetTypeEntityFactory())
			_alwaysFetchAssetTypeCollectionViaAsset = False
			_alreadyFetchedAssetTypeCollectionViaAsset = False

			_categoryCollectionViaInventoryItem = New CategoryCollection(New CategoryEntityFactory())
			_alwaysFetchCategoryCollectionViaInventoryItem = False
			_alreadyFetchedCategoryCollectionViaInventoryItem = False

			_locationCollectionViaAsset = New LocationCollection(New LocationEntityFactory())
			_alwaysFetchLocationCollectionViaAsset = False
			_alreadyFetchedLocationCollectionViaAsset = False

			_unitOfMeasurementCollectionViaInventoryItem = New UnitOfMeasurementCollection(New UnitOfMeasurementEntityFactory())
			_alwaysFetchUnitOfMeasurementCollectionViaInventoryItem = False
			_alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = False

			_vendorCollectionViaAsset = New VendorCollection(New VendorEntityFactory())
			_alwaysFetchVendorCollectionViaAsset = False
			_alreadyFetchedVendorCollectionViaAsset = False

			' Dependency injection runs after every collection exists, so injected code can use
			' them.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

			
		''' <summary>Fetch an Entity of type ManufacturerEntity using the PK value of this object. Data is fetched into 'this' object.</summary>
		''' <param name="strManufacturerId">PK value for Manufacturer which data should be fetched into this Manufacturer object</param>
		''' <param name="prefetchPathToUse">Prefetch value to use</param>
		''' <param name="contextToUse">Context to use</param>
		''' <param name="excludedIncludedFields">ExcludeIncludeFieldsList to use</param>
		''' <returns>True if action succeeded, false otherwise.</returns>
		Private Function Fetch(ByVal strManufacturerId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim success as Boolean
			Try
				' OnFetch fires before the key is written into the fields, so an override sees the
				' fields as they were before this fetch.
				OnFetch()
				
				Dim dao As IDao = CreateDAOInstance()
				' Slot 2 of Fields is where the key must sit before the DAO runs, because the
				' fetch reads the primary key from there. ForcedCurrentValueWrite puts the value
				' in directly instead of going through the StrManufacturerId setter. If the field
				' order of the entity ever changes, this index has to change with it, or the fetch
				' filters on a different column.
				DirectCast(Me.Fields(2), IEntityFieldCore).ForcedCurrentValueWrite(strManufacturerId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged only by the field state the DAO leaves behind. When no row
				' matches the key, the state is not Fetched and this returns False rather than
				' throwing.
				success= (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched )
			Finally
				' This runs even when the DAO throws, so every OnFetch is paired with an
				' OnFetchComplete. The exception still propagates, and no value is returned in
				' that case.
				OnFetchComplete()
			End Try
			return success
		End Function

		''' <summary>Creates a new instance of the DAO class for this entity</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateManufacturerDAO()
		End Function

		''' <summary>Creates a new instance of the factory for this entity.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New ManufacturerEntityFactory()
		End Function


#Region "Class Property Declarations"
		''' <summary>Returns a new instance of the relation collection object which represents the relations this entity has.</summary>
		Public Shared ReadOnly Property Relations() As ManufacturerRelations
			Get
				' Each call builds a new ManufacturerRelations, so the relation objects taken from
				' it are not shared between callers.
				Return New ManufacturerRelations()
			End Get
		End Property


		''' <summary>Retrieves the related entities of type 'AssetEntity' using a relation of type '1:n'.</summary>
		''' <returns>A new IEntityCollection of <seealso cref="CollectionClasses.AssetCollection">AssetCollection</seealso></returns>
		Public Shared ReadOnly Property PrefetchPathAsset() As IPrefetchPathElement
			Get
				' Index (0) takes the single relation that the "Asset" case adds. The "Asset"
				' literal must stay in step with GetRelationsForField and
				' SetRelatedEntityProperty, which the prefetch uses to store results.
				Return New PrefetchPathElement(New CollectionClasses.AssetCollection(), CType(ManufacturerEntityBase.GetRelationsForField("Asset")(0), IEntityRelation), _
					CInt(EntityType.ManufacturerEntity), CInt(EntityType.AssetEntity), 0, Nothing, Nothing, Nothing, "Asset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Retrieves the related entities of type 'InventoryItemEntity' using a relation of type '1:n'.</summary>
		''' <returns>A new IEntityCollection of <seealso cref="CollectionClasses.InventoryItemCollection">InventoryItemCollection</seealso></returns>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement
			Get
				' Index (0) is the only relation the "InventoryItem" case adds. The name given
				' here is the one SetRelatedEntityProperty receives.
				Return New PrefetchPathElement(New CollectionClasses.InventoryItemCollection(), CType(ManufacturerEntityBase.GetRelationsForField("InventoryItem")(0), IEntityRelation), _
					CInt(EntityType.ManufacturerEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Retrieves the related entities of type 'AssetStatusEntity' which are related to this entity via a relation of type 'm:n' through the 'Asset' entities.</summary>
		Public Shared ReadOnly Property PrefetchPathAssetStatusCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId
				' This leaves the manufacturer side unaliased and names the Asset side Asset_, the
				' alias the second relation of the via path starts from. That is how the prefetch
				' chains the two hops.
				relation.SetAliases(String.Empty, "Asset_")
				Return New PrefetchPathElement(New CollectionClasses.AssetStatusCollection(), relation, _
					CInt(EntityType.ManufacturerEntity), CInt(EntityType.AssetStatusEntity), 0, Nothing, Nothing, ManufacturerEntityBase.GetRelationsForField("AssetStatusCollectionViaAsset"), "AssetStatusCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Retrieves the related entities of type 'AssetTypeEntity' which are related to this entity via a relation of type 'm:n' through the 'Asset' entities.</summary>
		Public Shared ReadOnly Property PrefetchPathAssetTypeCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId
				relation.SetAliases(String.Empty, "Asset_")
				Return New PrefetchPathElement(New CollectionClasses.AssetTypeCollection(), relation, _
					CInt(EntityType.ManufacturerEntity), CInt(EntityType.AssetTypeEntity), 0, Nothing, Nothing, ManufacturerEntityBase.GetRelationsForField("AssetTypeCollectionViaAsset"), "AssetTypeCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Retrieves the related entities of type 'CategoryEntity' which are related to this entity via a relation of type 'm:n' through the 'InventoryItem' entities.</summary>
		Public Shared ReadOnly Property PrefetchPathCategoryCollectionViaInventoryItem() As IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = ManufacturerEntityBase.Relations.InventoryItemEntityUsingStrManufacturerId
				' The InventoryItem side becomes InventoryItem_, matching the start alias of the
				' second hop in GetRelationsForField("CategoryCollectionViaInventoryItem").
				relation.SetAliases(String.Empty, "InventoryItem_")
				Return New PrefetchPathElement(New CollectionClasses.CategoryCollection(), relation, _
					CInt(EntityType.ManufacturerEntity), CInt(EntityType.CategoryEntity), 0, Nothing, Nothing, ManufacturerEntityBase.GetRelationsForField("CategoryCollectionViaInventoryItem"), "CategoryCollectionViaInventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Retrieves the related entities of type 'LocationEntity' which are related to this entity via a relation of type 'm:n' through the 'Asset' entities.</summary>
		Public Shared ReadOnly Property PrefetchPathLocationCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId
				relation.SetAliases(String.Empty, "Asset_")
				Return New PrefetchPathElement(New CollectionClasses.LocationCollection(), relation, _
					CInt(EntityType.ManufacturerEntity), CInt(EntityType.LocationEntity), 0, Nothing, Nothing, ManufacturerEntityBase.GetRelationsForField("LocationCollectionViaAsset"), "LocationCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Retrieves the related entities of type 'UnitOfMeasurementEntity' which are related to this entity via a relation of type 'm:n' through the 'InventoryItem' entities.</summary>
		Public Shared ReadOnly Property PrefetchPathUnitOfMeasurementCollectionViaInventoryItem() As IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = ManufacturerEntityBase.Relations.InventoryItemEntityUsingStrManufacturerId
				' The same InventoryItem_ alias links this prefetch to the unit-of-measurement
				' hop.
				relation.SetAliases(String.Empty, "InventoryItem_")
				Return New PrefetchPathElement(New CollectionClasses.UnitOfMeasurementCollection(), relation, _
					CInt(EntityType.ManufacturerEntity), CInt(EntityType.UnitOfMeasurementEntity), 0, Nothing, Nothing, ManufacturerEntityBase.GetRelationsForField("UnitOfMeasurementCollectionViaInventoryItem"), "UnitOfMeasurementCollectionViaInventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Retrieves the related entities of type 'VendorEntity' which are related to this entity via a relation of type 'm:n' through the 'Asset' entities.</summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaAsset() As IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = ManufacturerEntityBase.Relations.AssetEntityUsingStrManufacturerId
				relation.SetAliases(String.Empty, "Asset_")
				Return New PrefetchPathElement(New CollectionClasses.VendorCollection(), relation, _
					CInt(EntityType.ManufacturerEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, ManufacturerEntityBase.GetRelationsForField("VendorCollectionViaAsset"), "VendorCollectionViaAsset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' This is hidden from designers and excluded from XML serialization, since the value is
		''' fixed for the type.
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String 
			Get 
				Return  "ManufacturerEntity"
			End Get
		End Property 
	
		''' <summary>
		''' This is hidden and not written to XML; it only forwards the shared CustomProperties
		''' dictionary.
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String) 
			Get 
				Return CustomProperties
			End Get
		End Property 

		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>Used to store custom property values, extracted from this entity via the CustomProperty extensions. Is only initialized if there's at least one element.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get 
				' This dictionary is shared by all instances, so a change made through the
				' returned reference affects every ManufacturerEntity.
				Return ManufacturerEntityBase._customProperties
			End Get
		End Property

		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		''' <summary>Used to store field related custom property values, extracted from this entity via the CustomProperty extensions. Is only initialized if there's at least one element.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get 
				' This is also shared across instances, and an edit through it is visible to every
				' entity of this type.
				Return ManufacturerEntityBase._fieldsCustomProperties
			End Get
		End Property 

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return ManufacturerEntityBase.FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' CntId has no setter, so its value comes only from a fetch.
				Return CType(GetValue(CInt(ManufacturerFieldIndex.CntId), True), Int32)
			End Get
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.IntSort), True), Int32)
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(ManufacturerFieldIndex.IntSort), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrManufacturerId() As System.String
			Get
				' Changing the key in memory does not refetch anything. Refetch and the
				' via-collection filters then use the new value.
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrManufacturerId), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrManufacturerId), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrManufacturerName() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrManufacturerName), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrManufacturerName), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrManufacturerAbbreviation() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrManufacturerAbbreviation), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrManufacturerAbbreviation), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrContactName() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrContactName), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrContactName), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrAddress() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrAddress), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrAddress), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrCounty() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrCounty), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrCounty), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrCity() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrCity), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrCity), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrState() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrState), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrState), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrZip() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrZip), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrZip), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrCountry() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrCountry), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrCountry), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrPhone1() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrPhone1), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrPhone1), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrPhone2() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrPhone2), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrPhone2), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrNotes() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrNotes), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrNotes), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				' SintRecVer is an Int16, so it holds values from -32768 through 32767.
				Return CType(GetValue(CInt(ManufacturerFieldIndex.SintRecVer), True), Int16)
			End Get
			Set(ByVal value As System.Int16)
				SetValue(CInt(ManufacturerFieldIndex.SintRecVer), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.DtmDateEntered), True), DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(ManufacturerFieldIndex.DtmDateEntered), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrUserName), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrUserName), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrTerminalName), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrTerminalName), value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity's field corresponding to the enum value specified.</summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(GetValue(CInt(ManufacturerFieldIndex.StrVer), True), String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ManufacturerFieldIndex.StrVer), value, True)
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association 'Asset' between this entity and the entity of type 'Asset'</summary>
		Public Overridable ReadOnly Property Asset() As AssetCollection
			Get
				' Reading this property can query the database. GetMultiAsset(False) fetches on
				' first access, and again on every read while AlwaysFetchAsset is on and no
				' serialization or design mode is active.
				Return GetMultiAsset(False)
			End Get
		End Property
		
		''' <summary>Gets / sets whether related entities should always be refetched when related entities are requested, even if already fetched.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAsset() As Boolean
			Get
				Return _alwaysFetchAsset
			End Get
			Set(ByVal value As Boolean)
				' While the entity is serializing or deserializing, or in design mode, this
				' setting is ignored, because those checks gate only the always-fetch term.
				_alwaysFetchAsset = value
			End Set
		End Property 
		''' <summary>Gets / sets whether the related entities have already been fetched or not. Setting this to False after it was set to True specifies the
		''' related entity collection should be refetched on next request. Set this value to True if you've added new related entity objects yourself.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAsset() As Boolean
			Get
				Return _alreadyFetchedAsset
			End Get
			Set(ByVal value As Boolean)
				' Changing the flag from True to False clears the loaded items, including any that
				' were added but not saved, and the next read of Asset refetches. Setting it to
				' True fetches nothing and treats whatever is in the collection as complete.
				If _alreadyFetchedAsset AndAlso (Not value) AndAlso (Not _asset Is Nothing) Then
					_asset.Clear()
				End If
				_alreadyFetchedAsset = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'InventoryItem' between this entity and the entity of type 'InventoryItem'</summary>
		Public Overridable ReadOnly Property InventoryItem() As InventoryItemCollection
			Get
				' A read can hit the database, the same as Asset.
				Return GetMultiInventoryItem(False)
			End Get
		End Property
		
		''' <summary>Gets / sets whether related entities should always be refetched when related entities are requested, even if already fetched.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return _alwaysFetchInventoryItem
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchInventoryItem = value
			End Set
		End Property 
		''' <summary>Gets / sets whether the related entities have already been fetched or not. Setting this to False after it was set to True specifies the
		''' related entity collection should be refetched on next request. Set this value to True if you've added new related entity objects yourself.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return _alreadyFetchedInventoryItem
			End Get
			Set(ByVal value As Boolean)
				' Clearing works as for Asset: going from True to False empties the collection and
				' discards unsaved additions.
				If _alreadyFetchedInventoryItem AndAlso (Not value) AndAlso (Not _inventoryItem Is Nothing) Then
					_inventoryItem.Clear()
				End If
				_alreadyFetchedInventoryItem = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AssetStatusCollection' between this entity and the entity of type 'AssetStatus'</summary>
		Public Overridable ReadOnly Property AssetStatusCollectionViaAsset() As AssetStatusCollection
			Get
				' A read can run the Manufacturer-Asset-AssetStatus join.
				Return GetMultiAssetStatusCollectionViaAsset(False)
			End Get
		End Property
		
		''' <summary>Gets / sets whether related entities should always be refetched when related entities are requested, even if already fetched.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAssetStatusCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchAssetStatusCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAssetStatusCollectionViaAsset = value
			End Set
		End Property 
		''' <summary>Gets / sets whether the related entities have already been fetched or not. Setting this to False after it was set to True specifies the
		''' related entity collection should be refetched on next request. Set this value to True if you've added new related entity objects yourself.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAssetStatusCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedAssetStatusCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				' Going from True to False empties the collection, so the next read reruns the
				' join query.
				If _alreadyFetchedAssetStatusCollectionViaAsset AndAlso (Not value) AndAlso (Not _assetStatusCollectionViaAsset Is Nothing) Then
					_assetStatusCollectionViaAsset.Clear()
				End If
				_alreadyFetchedAssetStatusCollectionViaAsset = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AssetTypeCollection' between this entity and the entity of type 'AssetType'</summary>
		Public Overridable ReadOnly Property AssetTypeCollectionViaAsset() As AssetTypeCollection
			Get
				Return GetMultiAssetTypeCollectionViaAsset(False)
			End Get
		End Property
		
		''' <summary>Gets / sets whether related entities should always be refetched when related entities are requested, even if already fetched.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAssetTypeCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchAssetTypeCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAssetTypeCollectionViaAsset = value
			End Set
		End Property 
		''' <summary>Gets / sets whether the related entities have already been fetched or not. Setting this to False after it was set to True specifies the
		''' related entity collection should be refetched on next request. Set this value to True if you've added new related entity objects yourself.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAssetTypeCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedAssetTypeCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				' Going from True to False empties the collection, so the next read reruns the
				' join query.
				If _alreadyFetchedAssetTypeCollectionViaAsset AndAlso (Not value) AndAlso (Not _assetTypeCollectionViaAsset Is Nothing) Then
					_assetTypeCollectionViaAsset.Clear()
				End If
				_alreadyFetchedAssetTypeCollectionViaAsset = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'CategoryCollection' between this entity and the entity of type 'Category'</summary>
		Public Overridable ReadOnly Property CategoryCollectionViaInventoryItem() As CategoryCollection
			Get
				Return GetMultiCategoryCollectionViaInventoryItem(False)
			End Get
		End Property
		
		''' <summary>Gets / sets whether related entities should always be refetched when related entities are requested, even if already fetched.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCategoryCollectionViaInventoryItem() As Boolean
			Get
				Return _alwaysFetchCategoryCollectionViaInventoryItem
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCategoryCollectionViaInventoryItem = value
			End Set
		End Property 
		''' <summary>Gets / sets whether the related entities have already been fetched or not. Setting this to False after it was set to True specifies the
		''' related entity collection should be refetched on next request. Set this value to True if you've added new related entity objects yourself.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCategoryCollectionViaInventoryItem() As Boolean
			Get
				Return _alreadyFetchedCategoryCollectionViaInventoryItem
			End Get
			Set(ByVal value As Boolean)
				' Going from True to False empties the collection, so the next read reruns the
				' join query.
				If _alreadyFetchedCategoryCollectionViaInventoryItem AndAlso (Not value) AndAlso (Not _categoryCollectionViaInventoryItem Is Nothing) Then
					_categoryCollectionViaInventoryItem.Clear()
				End If
				_alreadyFetchedCategoryCollectionViaInventoryItem = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'LocationCollection' between this entity and the entity of type 'Location'</summary>
		Public Overridable ReadOnly Property LocationCollectionViaAsset() As LocationCollection
			Get
				Return GetMultiLocationCollectionViaAsset(False)
			End Get
		End Property
		
		''' <summary>Gets / sets whether related entities should always be refetched when related entities are requested, even if already fetched.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchLocationCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchLocationCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchLocationCollectionViaAsset = value
			End Set
		End Property 
		''' <summary>Gets / sets whether the related entities have already been fetched or not. Setting this to False after it was set to True specifies the
		''' related entity collection should be refetched on next request. Set this value to True if you've added new related entity objects yourself.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedLocationCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedLocationCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				' Going from True to False empties the collection, so the next read reruns the
				' join query.
				If _alreadyFetchedLocationCollectionViaAsset AndAlso (Not value) AndAlso (Not _locationCollectionViaAsset Is Nothing) Then
					_locationCollectionViaAsset.Clear()
				End If
				_alreadyFetchedLocationCollectionViaAsset = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'UnitOfMeasurementCollection' between this entity and the entity of type 'UnitOfMeasurement'</summary>
		Public Overridable ReadOnly Property UnitOfMeasurementCollectionViaInventoryItem() As UnitOfMeasurementCollection
			Get
				Return GetMultiUnitOfMeasurementCollectionViaInventoryItem(False)
			End Get
		End Property
		
		''' <summary>Gets / sets whether related entities should always be refetched when related entities are requested, even if already fetched.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchUnitOfMeasurementCollectionViaInventoryItem() As Boolean
			Get
				Return _alwaysFetchUnitOfMeasurementCollectionViaInventoryItem
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchUnitOfMeasurementCollectionViaInventoryItem = value
			End Set
		End Property 
		''' <summary>Gets / sets whether the related entities have already been fetched or not. Setting this to False after it was set to True specifies the
		''' related entity collection should be refetched on next request. Set this value to True if you've added new related entity objects yourself.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedUnitOfMeasurementCollectionViaInventoryItem() As Boolean
			Get
				Return _alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem
			End Get
			Set(ByVal value As Boolean)
				' Going from True to False empties the collection, so the next read reruns the
				' join query.
				If _alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem AndAlso (Not value) AndAlso (Not _unitOfMeasurementCollectionViaInventoryItem Is Nothing) Then
					_unitOfMeasurementCollectionViaInventoryItem.Clear()
				End If
				_alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'VendorCollection' between this entity and the entity of type 'Vendor'</summary>
		Public Overridable ReadOnly Property VendorCollectionViaAsset() As VendorCollection
			Get
				Return GetMultiVendorCollectionViaAsset(False)
			End Get
		End Property
		
		''' <summary>Gets / sets whether related entities should always be refetched when related entities are requested, even if already fetched.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaAsset() As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchVendorCollectionViaAsset = value
			End Set
		End Property 
		''' <summary>Gets / sets whether the related entities have already been fetched or not. Setting this to False after it was set to True specifies the
		''' related entity collection should be refetched on next request. Set this value to True if you've added new related entity objects yourself.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaAsset() As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaAsset
			End Get
			Set(ByVal value As Boolean)
				' Going from True to False empties the collection, so the next read reruns the
				' join query.
				If _alreadyFetchedVendorCollectionViaAsset AndAlso (Not value) AndAlso (Not _vendorCollectionViaAsset Is Nothing) Then
					_vendorCollectionViaAsset.Clear()
				End If
				_alreadyFetchedVendorCollectionViaAsset = value
			End Set
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get 
				' The entity belongs to no inheritance hierarchy, so no subtype resolution is done
				' when it is fetched.
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property
	
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean 
			Get 
				Return False
			End Get 
		End Property
				
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get 
				Return CInt(EntityType.ManufacturerEntity)
			End Get
		End Property

#End Region

#Region "Custom Property Hashtable Setup"

		''' <summary>The names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
	
			''' <summary>Member name Asset</summary>
			Public Shared ReadOnly Asset As String = "Asset"
			''' <summary>Member name InventoryItem</summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"
			''' <summary>Member name AssetStatusCollectionViaAsset</summary>
			Public Shared ReadOnly AssetStatusCollectionViaAsset As String = "AssetStatusCollectionViaAsset"
			''' <summary>Member name AssetTypeCollectionViaAsset</summary>
			Public Shared ReadOnly AssetTypeCollectionViaAsset As String = "AssetTypeCollectionViaAsset"
			''' <summary>Member name CategoryCollectionViaInventoryItem</summary>
			Public Shared ReadOnly CategoryCollectionViaInventoryItem As String = "CategoryCollectionViaInventoryItem"
			''' <summary>Member name LocationCollectionViaAsset</summary>
			Public Shared ReadOnly LocationCollectionViaAsset As String = "LocationCollectionViaAsset"
			''' <summary>Member name UnitOfMeasurementCollectionViaInventoryItem</summary>
			Public Shared ReadOnly UnitOfMeasurementCollectionViaInventoryItem As String = "UnitOfMeasurementCollectionViaInventoryItem"
			''' <summary>Member name VendorCollectionViaAsset</summary>
			Public Shared ReadOnly VendorCollectionViaAsset As String = "VendorCollectionViaAsset"

			''' <summary>
			''' The constructor is private, so MemberNames only holds shared strings and cannot be
			''' instantiated.
			''' </summary>
			Private Sub New()
			End Sub
	
		End Class
#End Region
	End Class
End Namespace
