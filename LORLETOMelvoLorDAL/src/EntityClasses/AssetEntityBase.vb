Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
'''<summary>
''' Entity base class which represents the base class for the Entity 'Asset'.<br/><br/>
''' </summary>
<Serializable()> _
Public MustInherit Class AssetEntityBase
	Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' Shared across all instances and filled once by the static constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>
		''' Each related member is paired with its flags. The always-fetch flag forces a reload on
		''' each read, and the already-fetched flag stops repeat queries.
		''' </summary>
		Private WithEvents _assetDepreciation As LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection
		Private _alwaysFetchAssetDepreciation, _alreadyFetchedAssetDepreciation As Boolean
		Private WithEvents _assetPurchaseDetail As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection
		Private _alwaysFetchAssetPurchaseDetail, _alreadyFetchedAssetPurchaseDetail As Boolean
		Private WithEvents _assetWasteDetail As LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection
		Private _alwaysFetchAssetWasteDetail, _alreadyFetchedAssetWasteDetail As Boolean
		Private WithEvents _customerAssetSaleDetail As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection
		Private _alwaysFetchCustomerAssetSaleDetail, _alreadyFetchedCustomerAssetSaleDetail As Boolean
		Private WithEvents _assetPurchaseCollectionViaAssetPurchaseDetail As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
		Private _alwaysFetchAssetPurchaseCollectionViaAssetPurchaseDetail, _alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail As Boolean
		Private WithEvents _assetWasteCollectionViaAssetWasteDetail As LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection
		Private _alwaysFetchAssetWasteCollectionViaAssetWasteDetail, _alreadyFetchedAssetWasteCollectionViaAssetWasteDetail As Boolean
		Private WithEvents _customerAssetSaleCollectionViaCustomerAssetSaleDetail As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection
		Private _alwaysFetchCustomerAssetSaleCollectionViaCustomerAssetSaleDetail, _alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail As Boolean
		Private WithEvents _assetStatus As AssetStatusEntity
		''' <summary>
		''' The single references carry a third flag that decides whether a miss yields a new empty
		''' entity or Nothing.
		''' </summary>
		Private _alwaysFetchAssetStatus, _alreadyFetchedAssetStatus, _assetStatusReturnsNewIfNotFound As Boolean
		Private WithEvents _assetType As AssetTypeEntity
		Private _alwaysFetchAssetType, _alreadyFetchedAssetType, _assetTypeReturnsNewIfNotFound As Boolean
		Private WithEvents _location As LocationEntity
		Private _alwaysFetchLocation, _alreadyFetchedLocation, _locationReturnsNewIfNotFound As Boolean
		Private WithEvents _manufacturer As ManufacturerEntity
		Private _alwaysFetchManufacturer, _alreadyFetchedManufacturer, _manufacturerReturnsNewIfNotFound As Boolean
		Private WithEvents _vendor As VendorEntity
		Private _alwaysFetchVendor, _alreadyFetchedVendor, _vendorReturnsNewIfNotFound As Boolean

#End Region


#Region "Class Property Declarations"

	''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
	Shared Sub New()
		' The dictionaries are filled once per type, before any instance or derived instance
		' exists.
		SetupCustomPropertyHashtables()
	End Sub

    Public Sub New ()
        MyBase.New()
        
        InitClassEmpty(Nothing)

    End Sub

    Public Sub New (ByVal strAssetId As System.String)
        MyBase.New()
        
        InitClassFetch(strAssetId, Nothing, Nothing)

    End Sub

    Public Sub New (ByVal strAssetId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
        MyBase.New()
        
        InitClassFetch(strAssetId, Nothing, prefetchPathToUse)

    End Sub

    Public Sub New (ByVal strAssetId As System.String, validator as SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
        MyBase.New()

        InitClassFetch(strAssetId, validator, Nothing)
    End Sub

	''' <summary> Protected constuctor for deserialization. </summary>
	Protected Sub New (info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
		' Each value is read back under the same name GetObjectData writes. Renaming a key on one
		' side only makes GetValue throw a SerializationException for the missing name.
		_assetDepreciation = CType(info.GetValue("_assetDepreciation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection)
		_alwaysFetchAssetDepreciation = info.GetBoolean("_alwaysFetchAssetDepreciation")
		_alreadyFetchedAssetDepreciation = info.GetBoolean("_alreadyFetchedAssetDepreciation")
		_assetPurchaseDetail = CType(info.GetValue("_assetPurchaseDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection)
		_alwaysFetchAssetPurchaseDetail = info.GetBoolean("_alwaysFetchAssetPurchaseDetail")
		_alreadyFetchedAssetPurchaseDetail = info.GetBoolean("_alreadyFetchedAssetPurchaseDetail")
		_assetWasteDetail = CType(info.GetValue("_assetWasteDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection)
		_alwaysFetchAssetWasteDetail = info.GetBoolean("_alwaysFetchAssetWasteDetail")
		_alreadyFetchedAssetWasteDetail = info.GetBoolean("_alreadyFetchedAssetWasteDetail")
		_customerAssetSaleDetail = CType(info.GetValue("_customerAssetSaleDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection)
		_alwaysFetchCustomerAssetSaleDetail = info.GetBoolean("_alwaysFetchCustomerAssetSaleDetail")
		_alreadyFetchedCustomerAssetSaleDetail = info.GetBoolean("_alreadyFetchedCustomerAssetSaleDetail")
		_assetPurchaseCollectionViaAssetPurchaseDetail = CType(info.GetValue("_assetPurchaseCollectionViaAssetPurchaseDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection)
		_alwaysFetchAssetPurchaseCollectionViaAssetPurchaseDetail = info.GetBoolean("_alwaysFetchAssetPurchaseCollectionViaAssetPurchaseDetail")
		_alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail = info.GetBoolean("_alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail")
		_assetWasteCollectionViaAssetWasteDetail = CType(info.GetValue("_assetWasteCollectionViaAssetWasteDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection)
		_alwaysFetchAssetWasteCollectionViaAssetWasteDetail = info.GetBoolean("_alwaysFetchAssetWasteCollectionViaAssetWasteDetail")
		_alreadyFetchedAssetWasteCollectionViaAssetWasteDetail = info.GetBoolean("_alreadyFetchedAssetWasteCollectionViaAssetWasteDetail")
		_customerAssetSaleCollectionViaCustomerAssetSaleDetail = CType(info.GetValue("_customerAssetSaleCollectionViaCustomerAssetSaleDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection)
		_alwaysFetchCustomerAssetSaleCollectionViaCustomerAssetSaleDetail = info.GetBoolean("_alwaysFetchCustomerAssetSaleCollectionViaCustomerAssetSaleDetail")
		_alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail = info.GetBoolean("_alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail")
		' The status may come back as Nothing, either because none was set or because the asset
		' was marked for deletion when it was serialized.
		_assetStatus = CType(info.GetValue("_assetStatus", GetType(AssetStatusEntity)), AssetStatusEntity)
		' The AfterSave handler is attached here for each related entity that came back non-null,
		' so saves of a deserialized related entity reach OnEntityAfterSave.
		If Not _assetStatus Is Nothing Then
			AddHandler _assetStatus.AfterSave, AddressOf OnEntityAfterSave
		End If
		_assetStatusReturnsNewIfNotFound = info.GetBoolean("_assetStatusReturnsNewIfNotFound")
		_alwaysFetchAssetStatus = info.GetBoolean("_alwaysFetchAssetStatus")
		_alreadyFetchedAssetStatus = info.GetBoolean("_alreadyFetchedAssetStatus")

		_assetType = CType(info.GetValue("_assetType", GetType(AssetTypeEntity)), AssetTypeEntity)
		If Not _assetType Is Nothing Then
			AddHandler _assetType.AfterSave, AddressOf OnEntityAfterSave
		End If
		_assetTypeReturnsNewIfNotFound = info.GetBoolean("_assetTypeReturnsNewIfNotFound")
		_alwaysFetchAssetType = info.GetBoolean("_alwaysFetchAssetType")
		_alreadyFetchedAssetType = info.GetBoolean("_alreadyFetchedAssetType")

		_location = CType(info.GetValue("_location", GetType(LocationEntity)), LocationEntity)
		If Not _location Is Nothing Then
			AddHandler _location.AfterSave, AddressOf OnEntityAfterSave
		End If
		_locationReturnsNewIfNotFound = info.GetBoolean("_locationReturnsNewIfNotFound")
		_alwaysFetchLocation = info.GetBoolean("_alwaysFetchLocation")
		_alreadyFetchedLocation = info.GetBoolean("_alreadyFetchedLocation")

		_manufacturer = CType(info.GetValue("_manufacturer", GetType(ManufacturerEntity)), ManufacturerEntity)
		If Not _manufacturer Is Nothing Then
			AddHandler _manufacturer.AfterSave, AddressOf OnEntityAfterSave
		End If
		_manufacturerReturnsNewIfNotFound = info.GetBoolean("_manufacturerReturnsNewIfNotFound")
		_alwaysFetchManufacturer = info.GetBoolean("_alwaysFetchManufacturer")
		_alreadyFetchedManufacturer = info.GetBoolean("_alreadyFetchedManufacturer")

		_vendor = CType(info.GetValue("_vendor", GetType(VendorEntity)), VendorEntity)
		If Not _vendor Is Nothing Then
			AddHandler _vendor.AfterSave, AddressOf OnEntityAfterSave
		End If
		_vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
		_alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
		_alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")


		' Fixup runs only after every member field is restored, so it sees the complete related
		' graph.
		FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
		' __LLBLGENPRO_USER_CODE_REGION_END
	End Sub
		
	''' <summary> Will perform a desync setup for the field specified, for related entities and fields in this entity which are mapped onto the same
	''' field. This method is useful for entities with multiple FK fields to the same target entity, to avoid that expression based predicates
	''' will filter on the wrong field (as it will filter on the first field).</summary>
	''' <param name="fieldIndex">Index of the FK field to desync</param>
	Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
		' Each case number here is the same field index the matching DesetupSync method passes as
		' its FK list: 5 Location, 6 AssetType, 9 Manufacturer, 12 Vendor, 17 AssetStatus.
		' Renumbering one place without the other breaks the link between the field and its
		' related entity. Every other index goes to the base class.
		Select Case fieldIndex
		Case 5
			' After an FK field changes, the related entity is signalled but the FK field is not
			' reset, since resetting it would undo the value just set. The fetched flag is cleared
			' so the next read lazy-loads the entity for the new key.
			DesetupSyncLocation(True, False)
			_alreadyFetchedLocation = False
		Case 6
			DesetupSyncAssetType(True, False)
			_alreadyFetchedAssetType = False
		Case 9
			DesetupSyncManufacturer(True, False)
			_alreadyFetchedManufacturer = False
		Case 12
			DesetupSyncVendor(True, False)
			_alreadyFetchedVendor = False
		Case 17
			DesetupSyncAssetStatus(True, False)
			_alreadyFetchedAssetStatus = False
		Case Else
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Select
	End Sub

	''' <summary>Gets the inheritance info provider singleton instance, used to by this instance to obtain inheritance information, when creating
	''' inheritance related predicate expressions, prefetch paths and related information.</summary>
	Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
		Return InheritanceInfoProviderSingleton.GetInstance()
	End Function
	
	''' <summary>Fixes up the state of the Entity after it was deserialized from XML.</summary>
	Protected Overrides Sub PostReadXmlFixups()
		' After an XML read, a collection counts as fetched only if it holds items. For example, 0
		' depreciation rows read from XML gives False, and the first access queries the database.
		' 3 rows gives True, and no query runs.
		_alreadyFetchedAssetDepreciation = (_assetDepreciation.Count > 0)
		_alreadyFetchedAssetPurchaseDetail = (_assetPurchaseDetail.Count > 0)
		_alreadyFetchedAssetWasteDetail = (_assetWasteDetail.Count > 0)
		_alreadyFetchedCustomerAssetSaleDetail = (_customerAssetSaleDetail.Count > 0)
		_alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail = (_assetPurchaseCollectionViaAssetPurchaseDetail.Count > 0)
		_alreadyFetchedAssetWasteCollectionViaAssetWasteDetail = (_assetWasteCollectionViaAssetWasteDetail.Count > 0)
		_alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail = (_customerAssetSaleCollectionViaCustomerAssetSaleDetail.Count > 0)
		' A single reference counts as fetched exactly when the XML held one. Nothing here leads
		' to a lazy load on first read.
		_alreadyFetchedAssetStatus = Not (_assetStatus Is Nothing)
		_alreadyFetchedAssetType = Not (_assetType Is Nothing)
		_alreadyFetchedLocation = Not (_location Is Nothing)
		_alreadyFetchedManufacturer = Not (_manufacturer Is Nothing)
		_alreadyFetchedVendor = Not (_vendor Is Nothing)

	End Sub
	
	''' <summary>Creates a collection of relations which contains all relations this Entity has to other entities, using a particular fieldname 
	''' to indicate which relations are selected.</summary>
	''' <param name="fieldName">Name of the field which represents the FK for the relation to fetch.</param>
	''' <returns>A collection of relations for the field specified.</returns>
	Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
		Return GetRelationsForField(fieldName)
	End Function	
	
	''' <summary>Creates a collection of relations which contains all relations this Entity has to other entities, using a particular fieldname 
	''' to indicate which relations are selected.</summary>
	''' <param name="fieldName">Name of the field which represents the FK for the relation to fetch.</param>
	''' <returns>A collection of relations for the field specified. Empty if the field name is unknown.</returns>
	Public Shared Function GetRelationsForField(fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
		Dim toReturn As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
		Select Case fieldName
			' The m:1 cases return the relation whose FK is named in the relation's name. Each has
			' one element, so prefetch properties can index (0).
			Case "AssetStatus"	' M:1
				toReturn.Add(Relations.AssetStatusEntityUsingIntAssetStatusId)
			Case "AssetType"	' M:1
				toReturn.Add(Relations.AssetTypeEntityUsingStrAssetTypeId)
			Case "Location"	' M:1
				toReturn.Add(Relations.LocationEntityUsingStrLocationId)
			Case "Manufacturer"	' M:1
				toReturn.Add(Relations.ManufacturerEntityUsingStrManufacturerId)
			Case "Vendor"	' M:1
				toReturn.Add(Relations.VendorEntityUsingStrVendorId)
			' The 1:n cases all join on StrAssetId in the child table and return one element.
			Case "AssetDepreciation"	' 1:M
				toReturn.Add(Relations.AssetDepreciationEntityUsingStrAssetId)
			Case "AssetPurchaseDetail"	' 1:M
				toReturn.Add(Relations.AssetPurchaseDetailEntityUsingStrAssetId)
			Case "AssetWasteDetail"	' 1:M
				toReturn.Add(Relations.AssetWasteDetailEntityUsingStrAssetId)
			Case "CustomerAssetSaleDetail"	' 1:M
				toReturn.Add(Relations.CustomerAssetSaleDetailEntityUsingStrAssetId)
			' An m:n case returns two relations: asset to detail, then detail to target. The asset
			' side is aliased "AssetEntity__" and the detail side "AssetPurchaseDetail_". The
			' GetMulti filter depends on the first alias, and the prefetch path property depends
			' on the second.
			Case "AssetPurchaseCollectionViaAssetPurchaseDetail"	' m:n
				toReturn.Add(Relations.AssetPurchaseDetailEntityUsingStrAssetId, "AssetEntity__", "AssetPurchaseDetail_", JoinHint.None)
				toReturn.Add(AssetPurchaseDetailEntityBase.Relations.AssetPurchaseEntityUsingStrAssetPurchaseId, "AssetPurchaseDetail_", String.Empty, JoinHint.None)
			' The same two-step m:n join as the purchase case, through AssetWasteDetail and
			' aliased "AssetWasteDetail_".
			Case "AssetWasteCollectionViaAssetWasteDetail"	' m:n
				toReturn.Add(Relations.AssetWasteDetailEntityUsingStrAssetId, "AssetEntity__", "AssetWasteDetail_", JoinHint.None)
				toReturn.Add(AssetWasteDetailEntityBase.Relations.AssetWasteEntityUsingStrAssetWasteId, "AssetWasteDetail_", String.Empty, JoinHint.None)
			' The same two-step m:n join, through CustomerAssetSaleDetail and aliased
			' "CustomerAssetSaleDetail_".
			Case "CustomerAssetSaleCollectionViaCustomerAssetSaleDetail"	' m:n
				toReturn.Add(Relations.CustomerAssetSaleDetailEntityUsingStrAssetId, "AssetEntity__", "CustomerAssetSaleDetail_", JoinHint.None)
				toReturn.Add(CustomerAssetSaleDetailEntityBase.Relations.CustomerAssetSaleEntityUsingStrCustomerAssetSaleId, "CustomerAssetSaleDetail_", String.Empty, JoinHint.None)
		End Select
		' An unknown name falls through and returns an empty collection. A prefetch property that
		' indexes (0) on it would find no element.
		Return toReturn
	End Function

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		' Both holders are reset to Nothing before each member is handled. A skipped branch for a
		' deleted asset therefore writes Nothing and never the previous member's value.
		Dim toSerialize As SD.LLBLGen.Pro.ORMSupportClasses.IEntity = Nothing
		Dim toSerializeCollection As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection = Nothing
        toSerialize = Nothing
        toSerializeCollection = Nothing
		' For an asset marked for deletion, Nothing is written in place of each related collection
		' and entity. The fetch flags are written either way.
		If (Not MarkedForDeletion) Then
			toSerializeCollection = _assetDepreciation
		End If
		info.AddValue("_assetDepreciation", toSerializeCollection)
		info.AddValue("_alwaysFetchAssetDepreciation", _alwaysFetchAssetDepreciation)
		info.AddValue("_alreadyFetchedAssetDepreciation", _alreadyFetchedAssetDepreciation)
        toSerializeCollection = Nothing
		If (Not MarkedForDeletion) Then
			toSerializeCollection = _assetPurchaseDetail
		End If
		info.AddValue("_assetPurchaseDetail", toSerializeCollection)
		info.AddValue("_alwaysFetchAssetPurchaseDetail", _alwaysFetchAssetPurchaseDetail)
		info.AddValue("_alreadyFetchedAssetPurchaseDetail", _alreadyFetchedAssetPurchaseDetail)
        toSerializeCollection = Nothing
		If (Not MarkedForDeletion) Then
			toSerializeCollection = _assetWasteDetail
		End If
		info.AddValue("_assetWasteDetail", toSerializeCollection)
		info.AddValue("_alwaysFetchAssetWasteDetail", _alwaysFetchAssetWasteDetail)
		info.AddValue("_alreadyFetchedAssetWasteDetail", _alreadyFetchedAssetWasteDetail)
        toSerializeCollection = Nothing
		If (Not MarkedForDeletion) Then
			toSerializeCollection = _customerAssetSaleDetail
		End If
		info.AddValue("_customerAssetSaleDetail", toSerializeCollection)
		info.AddValue("_alwaysFetchCustomerAssetSaleDetail", _alwaysFetchCustomerAssetSaleDetail)
		info.AddValue("_alreadyFetchedCustomerAssetSaleDetail", _alreadyFetchedCustomerAssetSaleDetail)
        toSerializeCollection = Nothing
		If (Not MarkedForDeletion) Then
			toSerializeCollection = _assetPurchaseCollectionViaAssetPurchaseDetail
		End If
		info.AddValue("_assetPurchaseCollectionViaAssetPurchaseDetail", toSerializeCollection)
		info.AddValue("_alwaysFetchAssetPurchaseCollectionViaAssetPurchaseDetail", _alwaysFetchAssetPurchaseCollectionViaAssetPurchaseDetail)
		info.AddValue("_alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail", _alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail)
        toSerializeCollection = Nothing
		If (Not MarkedForDeletion) Then
			toSerializeCollection = _assetWasteCollectionViaAssetWasteDetail
		End If
		info.AddValue("_assetWasteCollectionViaAssetWasteDetail", toSerializeCollection)
		info.AddValue("_alwaysFetchAssetWasteCollectionViaAssetWasteDetail", _alwaysFetchAssetWasteCollectionViaAssetWasteDetail)
		info.AddValue("_alreadyFetchedAssetWasteCollectionViaAssetWasteDetail", _alreadyFetchedAssetWasteCollectionViaAssetWasteDetail)
        toSerializeCollection = Nothing
		If (Not MarkedForDeletion) Then
			toSerializeCollection = _customerAssetSaleCollectionViaCustomerAssetSaleDetail
		End If
		info.AddValue("_customerAssetSaleCollectionViaCustomerAssetSaleDetail", toSerializeCollection)
		info.AddValue("_alwaysFetchCustomerAssetSaleCollectionViaCustomerAssetSaleDetail", _alwaysFetchCustomerAssetSaleCollectionViaCustomerAssetSaleDetail)
		info.AddValue("_alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail", _alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail)
        toSerialize = Nothing
		If (Not MarkedForDeletion) Then
			toSerialize = _assetStatus
		End If
		info.AddValue("_assetStatus", toSerialize)
		info.AddValue("_assetStatusReturnsNewIfNotFound", _assetStatusReturnsNewIfNotFound)
		info.AddValue("_alwaysFetchAssetStatus", _alwaysFetchAssetStatus)
		info.AddValue("_alreadyFetchedAssetStatus", _alreadyFetchedAssetStatus)
        toSerialize = Nothing
		If (Not MarkedForDeletion) Then
			toSerialize = _assetType
		End If
		info.AddValue("_assetType", toSerialize)
		info.AddValue("_assetTypeReturnsNewIfNotFound", _assetTypeReturnsNewIfNotFound)
		info.AddValue("_alwaysFetchAssetType", _alwaysFetchAssetType)
		info.AddValue("_alreadyFetchedAssetType", _alreadyFetchedAssetType)
        toSerialize = Nothing
		If (Not MarkedForDeletion) Then
			toSerialize = _location
		End If
		info.AddValue("_location", toSerialize)
		info.AddValue("_locationReturnsNewIfNotFound", _locationReturnsNewIfNotFound)
		info.AddValue("_alwaysFetchLocation", _alwaysFetchLocation)
		info.AddValue("_alreadyFetchedLocation", _alreadyFetchedLocation)
        toSerialize = Nothing
		If (Not MarkedForDeletion) Then
			toSerialize = _manufacturer
		End If
		info.AddValue("_manufacturer", toSerialize)
		info.AddValue("_manufacturerReturnsNewIfNotFound", _manufacturerReturnsNewIfNotFound)
		info.AddValue("_alwaysFetchManufacturer", _alwaysFetchManufacturer)
		info.AddValue("_alreadyFetchedManufacturer", _alreadyFetchedManufacturer)
        toSerialize = Nothing
		If (Not MarkedForDeletion) Then
			toSerialize = _vendor
		End If
		info.AddValue("_vendor", toSerialize)
		info.AddValue("_vendorReturnsNewIfNotFound", _vendorReturnsNewIfNotFound)
		info.AddValue("_alwaysFetchVendor", _alwaysFetchVendor)
		info.AddValue("_alreadyFetchedVendor", _alreadyFetchedVendor)


		' The base class data is added after this class's members, under its own names.
		MyBase.GetObjectData(info, context)

		' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
		' __LLBLGENPRO_USER_CODE_REGION_END

	End Sub

	''' <summary>Sets the related entity property to the entity specified. If the property name specified is recognized as a 1:1 relation, it will also
	''' set the opposite relation property if that property is available/present. Unknown property names are ignored.</summary>
	''' <param name="propertyName">Name of the property which is mapped onto the relation to set.</param>
	''' <param name="entity">Entity to set as a related entity.</param>
	''' <remarks>Used by prefetch path logic.</remarks>
	<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
		Select Case propertyName
			Case "AssetStatus"
				_alreadyFetchedAssetStatus = True
				' The flag is set before the property assignment, and it is set even when entity
				' is Nothing. A prefetch that found no row is therefore treated as loaded, and the
				' getter called by the setter does not query.
				Me.AssetStatus = CType(entity, AssetStatusEntity)
			Case "AssetType"
				_alreadyFetchedAssetType = True
				Me.AssetType = CType(entity, AssetTypeEntity)
			Case "Location"
				_alreadyFetchedLocation = True
				Me.Location = CType(entity, LocationEntity)
			Case "Manufacturer"
				_alreadyFetchedManufacturer = True
				Me.Manufacturer = CType(entity, ManufacturerEntity)
			Case "Vendor"
				_alreadyFetchedVendor = True
				Me.Vendor = CType(entity, VendorEntity)
			Case "AssetDepreciation"
				' Setting the flag with a Nothing entity marks the collection as loaded and empty,
				' so reading AssetDepreciation afterwards does not query.
				_alreadyFetchedAssetDepreciation = True
				' A Nothing entity is skipped rather than added, so the collection never holds a
				' null item.
				if entity IsNot Nothing then
					Me.AssetDepreciation.Add(DirectCast(entity, AssetDepreciationEntity))
				End If
			Case "AssetPurchaseDetail"
				_alreadyFetchedAssetPurchaseDetail = True
				if entity IsNot Nothing then
					Me.AssetPurchaseDetail.Add(DirectCast(entity, AssetPurchaseDetailEntity))
				End If
			Case "AssetWasteDetail"
				_alreadyFetchedAssetWasteDetail = True
				if entity IsNot Nothing then
					Me.AssetWasteDetail.Add(DirectCast(entity, AssetWasteDetailEntity))
				End If
			Case "CustomerAssetSaleDetail"
				_alreadyFetchedCustomerAssetSaleDetail = True
				if entity IsNot Nothing then
					Me.CustomerAssetSaleDetail.Add(DirectCast(entity, CustomerAssetSaleDetailEntity))
				End If
			' m:n results from a prefetch are added one by one, and only non-Nothing entities are
			' added.
			Case "AssetPurchaseCollectionViaAssetPurchaseDetail"
				_alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail = True
				if entity IsNot Nothing then
					Me.AssetPurchaseCollectionViaAssetPurchaseDetail.Add(DirectCast(entity, AssetPurchaseEntity))
				End If
			Case "AssetWasteCollectionViaAssetWasteDetail"
				_alreadyFetchedAssetWasteCollectionViaAssetWasteDetail = True
				if entity IsNot Nothing then
					Me.AssetWasteCollectionViaAssetWasteDetail.Add(DirectCast(entity, AssetWasteEntity))
				End If
			Case "CustomerAssetSaleCollectionViaCustomerAssetSaleDetail"
				_alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail = True
				if entity IsNot Nothing then
					Me.CustomerAssetSaleCollectionViaCustomerAssetSaleDetail.Add(DirectCast(entity, CustomerAssetSaleEntity))
				End If
		End Select
	End Sub

	''' <summary>Performs the real work of setting the related entity specified, using the field specified. Method does setup of sync stuff as well (when
	''' the field is a PK field, in one/one relations). Also calls SetupSync if the relatedEntity needs an Fk field to one of our PK fields set.</summary>
	''' <param name="relatedEntity">Entity to set as a related entity.</param>
	''' <param name="fieldName">Name of the field which represents the Fk field which links both sides of the relation. Can't be null.</param>
	''' <remarks>Used by handling code in set related entity.</remarks>
	<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntity(relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, fieldName As String)
		' Only the m:1 and 1:n names are handled. The m:n names fall through with no effect,
		' because those collections have no FK field linking them to this asset.
		Select Case fieldName
			Case "AssetStatus"
				' m:1 entities go through SetupSync, which also wires change notification. 1:n
				' entities are only added to the collection.
				SetupSyncAssetStatus(relatedEntity)
			Case "AssetType"
				SetupSyncAssetType(relatedEntity)
			Case "Location"
				SetupSyncLocation(relatedEntity)
			Case "Manufacturer"
				SetupSyncManufacturer(relatedEntity)
			Case "Vendor"
				SetupSyncVendor(relatedEntity)
			Case "AssetDepreciation"
				_assetDepreciation.Add(DirectCast(relatedEntity, AssetDepreciationEntity))
			Case "AssetPurchaseDetail"
				_assetPurchaseDetail.Add(DirectCast(relatedEntity, AssetPurchaseDetailEntity))
			Case "AssetWasteDetail"
				_assetWasteDetail.Add(DirectCast(relatedEntity, AssetWasteDetailEntity))
			Case "CustomerAssetSaleDetail"
				_customerAssetSaleDetail.Add(DirectCast(relatedEntity, CustomerAssetSaleDetailEntity))
	
		End Select
	End Sub

	''' <summary>Unsets the related entity property to the entity specified. If the field name specified is recognized as a 1:1 relation, it will also
	''' set the opposite relation property (if present) to null. Unknown field names are ignored.</summary>
	''' <param name="relatedEntity">Entity to unset as a related entity.</param>
	''' <param name="fieldName">Name of the property which is mapped onto the relation to unset.</param>
	''' <remarks>Used by handling code in set related entities.</remarks>
	<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _ 
	Public Overrides Sub UnsetRelatedEntity(relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
		' When the related entity starts the unset, it is not signalled back, but the FK field is
		' reset.
		Select Case fieldName
			Case "AssetStatus"
				DesetupSyncAssetStatus(False, True)
			Case "AssetType"
				DesetupSyncAssetType(False, True)
			Case "Location"
				DesetupSyncLocation(False, True)
			Case "Manufacturer"
				DesetupSyncManufacturer(False, True)
			Case "Vendor"
				DesetupSyncVendor(False, True)
			Case "AssetDepreciation"
                ' Removal from a 1:n collection takes the caller's signal flag, so the caller
                ' decides whether the removed entity is told about the change.
                PerformRelatedEntityRemoval(_assetDepreciation, relatedEntity, signalRelatedEntityManyToOne)
			Case "AssetPurchaseDetail"
                PerformRelatedEntityRemoval(_assetPurchaseDetail, relatedEntity, signalRelatedEntityManyToOne)
			Case "AssetWasteDetail"
                PerformRelatedEntityRemoval(_assetWasteDetail, relatedEntity, signalRelatedEntityManyToOne)
			Case "CustomerAssetSaleDetail"
                PerformRelatedEntityRemoval(_customerAssetSaleDetail, relatedEntity, signalRelatedEntityManyToOne)
		End Select
	End Sub


	''' <summary>Gets a list of all directly related Entities, including Entity classes in the hierarchies of those Entities.</summary>
	''' <returns>A list of all directly related entities, including those of subtypes.</returns>
	Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
		' The list is always empty for this entity.
		Dim toReturn As new List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
		
		Return toReturn
	End Function
		
	''' <summary>Gets a list of all directly related Entities of this Entity, which points with an FK to this entity. These entities will be serialized
	''' as a single entity, not as a collection.</summary>
	''' <returns>A list of all directly related entities with FK pointing to this entity instance, including those in subtypes hierarchies</returns>
	Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
		Dim toReturn As new List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
		' Only the five m:1 references are returned, and Nothing ones are left out. The m:n
		' collections are not included.
		If (_assetStatus IsNot Nothing) Then
			toReturn.Add(_assetStatus)
		End If

		If (_assetType IsNot Nothing) Then
			toReturn.Add(_assetType)
		End If

		If (_location IsNot Nothing) Then
			toReturn.Add(_location)
		End If

		If (_manufacturer IsNot Nothing) Then
			toReturn.Add(_manufacturer)
		End If

		If (_vendor IsNot Nothing) Then
			toReturn.Add(_vendor)
		End If

	
		Return toReturn
	End Function
		
	''' <summary>Gets a list of all Entity Collections which are set as member variables in this Entity. These collections will be serialized in the same graph
	''' as this entity.</summary>
	Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
		' Only the four 1:n collections are listed. The three m:n collections are not part of this
		' list.
		Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
		toReturn.Add(_assetDepreciation)
		toReturn.Add(_assetPurchaseDetail)
		toReturn.Add(_assetWasteDetail)
		toReturn.Add(_customerAssetSaleDetail)
	
		Return toReturn
	End Function



    ''' <summary>
    ''' All overloads end in the private Fetch. Any argument not given is passed as Nothing.
    ''' </summary>
    Public Function FetchUsingPK(ByVal strAssetId As System.String) As Boolean
        return FetchUsingPK(strAssetId, Nothing, Nothing, Nothing)
    End Function

    Public Function FetchUsingPK(ByVal strAssetId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        return FetchUsingPK(strAssetId, prefetchPathToUse, Nothing, Nothing)  
    End Function

    Public Function FetchUsingPK(ByVal strAssetId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
        return Fetch(strAssetId, prefetchPathToUse, contextToUse, Nothing)
    End Function

    Public Function FetchUsingPK(ByVal strAssetId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
		return Fetch(strAssetId, prefetchPathToUse, contextToUse, excludedIncludedFields)
    End Function

	''' <summary> Starts a fetch for this entity instance based on the value of the primary key(s) of this instance. </summary>
	Public Overrides Function Refetch() As Boolean
		' Refetch uses the current StrAssetId, not the one last fetched. Change that field first
		' and a different row is loaded.
		Return Fetch(Me.StrAssetId, Nothing, Nothing, Nothing)
    End Function

	''' <summary> Tests whether the original field value for the field specified, is null/not defined. Call this method
	''' only if you really have to know if the original value is null/not defined. Most of the time, you can use
	''' the normal property accessors for the fields. </summary>
	''' <param name="fieldIndex">The AssetFieldIndex field index to test</param>
	''' <returns>true if the original value for the field is null, false otherwise</returns>
	Public Function TestOriginalFieldValueForNull(fieldIndex As AssetFieldIndex) As Boolean
		Return Fields(CInt(fieldIndex)).IsNull
	End Function

	''' <summary> Tests whether the field value for the field specified, is null/not defined. Call this method
	''' only if you really have to know if the current value is null/not defined. Most of the time, you can use
	''' the normal property accessors for the fields. </summary>
	''' <param name="fieldIndex">The AssetFieldIndex field index to test</param>
	''' <returns>true if the current value for the field is null, false otherwise</returns>
	Public Function TestCurrentFieldValueForNull(fieldIndex As AssetFieldIndex) As Boolean
		Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
	End Function

    ''' <summary>Retrieves all relations of this entity.</summary>
    Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
        return (new AssetRelations()).GetAllRelations()
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetDepreciationEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection'</returns>
    Public Function GetMultiAssetDepreciation(forceFetch as Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection
		return GetMultiAssetDepreciation(forceFetch, _assetDepreciation.EntityFactoryToUse, Nothing)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetDepreciationEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="entityFactoryToUse">The EntityFactory to instantiate the entities of the new Collection with.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection'</returns>
    Public Function GetMultiAssetDepreciation(forceFetch as Boolean, entityFactoryToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection
		return GetMultiAssetDepreciation(forceFetch, entityFactoryToUse, Nothing)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetDepreciationEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="filter">Extra filter to limit the resultset.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection'</returns>
    Public Function GetMultiAssetDepreciation(forceFetch as Boolean, filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection
		return GetMultiAssetDepreciation(forceFetch, _assetDepreciation.EntityFactoryToUse, filter)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetDepreciationEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="entityFactoryToUse">The EntityFactory to instantiate the entities of the new Collection with.</param>
	''' <param name="filter">Extra filter to limit the resultset.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection'</returns>
    Public Overridable Function GetMultiAssetDepreciation(forceFetch as Boolean, entityFactoryToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection
        ' The collection loads only when not yet fetched, when forced, or when always-fetch is on.
        ' It never loads during serialization, deserialization or design mode, so reading
        ' AssetDepreciation in those states returns whatever the collection holds.
        If ((Not _alreadyFetchedAssetDepreciation) OrElse forceFetch OrElse _alwaysFetchAssetDepreciation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            ' The collection joins this entity's transaction once, so the load reads within the
            ' same transaction as the asset.
            If Me.ParticipatesInTransaction AndAlso Not _assetDepreciation.ParticipatesInTransaction Then
                Me.Transaction.Add(_assetDepreciation)
            End If
			' Without forceFetch the collection is not cleared before loading, so items already in
			' it stay. With forceFetch it is cleared first, and unsaved changes in it are lost.
			_assetDepreciation.SuppressClearInGetMulti = Not forceFetch
			if (entityFactoryToUse IsNot Nothing) Then
				_assetDepreciation.EntityFactoryToUse = entityFactoryToUse
			End If
			' The load uses this asset as the owning side of the 1:n relation, so only
			' depreciation rows for this StrAssetId come back, narrowed further by filter when one
			' is given.
			_assetDepreciation.GetMultiManyToOne(Me, filter)
            ' The suppress flag is switched back off so that later GetMulti calls made directly on
            ' the collection clear it as usual.
            _assetDepreciation.SuppressClearInGetMulti=False
            ' The flag is set even when no rows come back, so an asset with no depreciation
            ' records does not query again on each read.
            _alreadyFetchedAssetDepreciation = True
        End If
        Return _assetDepreciation
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'AssetDepreciation'. These settings will be taken into account
    ''' when the property AssetDepreciation is requested or GetMultiAssetDepreciation is called.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the retrieval query. Pass Nothing for no sorting.</param>
	''' <remarks>See also SortExpression class</remarks>
	Public Overridable Sub SetCollectionParametersAssetDepreciation(maxNumberOfItemsToReturn as Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
		' The settings take effect on the next load only. Rows already loaded are not re-sorted or
		' trimmed.
		_assetDepreciation.SortClauses=sortClauses
		_assetDepreciation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetPurchaseDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection'</returns>
    Public Function GetMultiAssetPurchaseDetail(forceFetch as Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection
		return GetMultiAssetPurchaseDetail(forceFetch, _assetPurchaseDetail.EntityFactoryToUse, Nothing)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetPurchaseDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="entityFactoryToUse">The EntityFactory to instantiate the entities of the new Collection with.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection'</returns>
    Public Function GetMultiAssetPurchaseDetail(forceFetch as Boolean, entityFactoryToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection
		return GetMultiAssetPurchaseDetail(forceFetch, entityFactoryToUse, Nothing)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetPurchaseDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="filter">Extra filter to limit the resultset.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection'</returns>
    Public Function GetMultiAssetPurchaseDetail(forceFetch as Boolean, filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection
		return GetMultiAssetPurchaseDetail(forceFetch, _assetPurchaseDetail.EntityFactoryToUse, filter)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetPurchaseDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="entityFactoryToUse">The EntityFactory to instantiate the entities of the new Collection with.</param>
	''' <param name="filter">Extra filter to limit the resultset.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection'</returns>
    Public Overridable Function GetMultiAssetPurchaseDetail(forceFetch as Boolean, entityFactoryToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection
        ' Same load guard as AssetDepreciation. No query runs during serialization,
        ' deserialization or in design mode.
        If ((Not _alreadyFetchedAssetPurchaseDetail) OrElse forceFetch OrElse _alwaysFetchAssetPurchaseDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _assetPurchaseDetail.ParticipatesInTransaction Then
                Me.Transaction.Add(_assetPurchaseDetail)
            End If
			' Not forcing keeps the current items and adds the loaded ones. Forcing discards them,
			' including unsaved edits.
			_assetPurchaseDetail.SuppressClearInGetMulti = Not forceFetch
			if (entityFactoryToUse IsNot Nothing) Then
				_assetPurchaseDetail.EntityFactoryToUse = entityFactoryToUse
			End If
			' This asset is passed as the owner of the rows to load. The extra filter goes in the
			' last argument and may be Nothing.
			_assetPurchaseDetail.GetMultiManyToOne(Me, Nothing, filter)
            _assetPurchaseDetail.SuppressClearInGetMulti=False
            ' The flag is set even for an empty result, so zero purchase detail rows is not
            ' re-queried on each access.
            _alreadyFetchedAssetPurchaseDetail = True
        End If
        Return _assetPurchaseDetail
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'AssetPurchaseDetail'. These settings will be taken into account
    ''' when the property AssetPurchaseDetail is requested or GetMultiAssetPurchaseDetail is called.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the retrieval query. Pass Nothing for no sorting.</param>
	''' <remarks>See also SortExpression class</remarks>
	Public Overridable Sub SetCollectionParametersAssetPurchaseDetail(maxNumberOfItemsToReturn as Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
		_assetPurchaseDetail.SortClauses=sortClauses
		_assetPurchaseDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetWasteDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection'</returns>
    Public Function GetMultiAssetWasteDetail(forceFetch as Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection
		return GetMultiAssetWasteDetail(forceFetch, _assetWasteDetail.EntityFactoryToUse, Nothing)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetWasteDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="entityFactoryToUse">The EntityFactory to instantiate the entities of the new Collection with.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection'</returns>
    Public Function GetMultiAssetWasteDetail(forceFetch as Boolean, entityFactoryToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection
		return GetMultiAssetWasteDetail(forceFetch, entityFactoryToUse, Nothing)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetWasteDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="filter">Extra filter to limit the resultset.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection'</returns>
    Public Function GetMultiAssetWasteDetail(forceFetch as Boolean, filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection
		return GetMultiAssetWasteDetail(forceFetch, _assetWasteDetail.EntityFactoryToUse, filter)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'AssetWasteDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="entityFactoryToUse">The EntityFactory to instantiate the entities of the new Collection with.</param>
	''' <param name="filter">Extra filter to limit the resultset.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection'</returns>
    Public Overridable Function GetMultiAssetWasteDetail(forceFetch as Boolean, entityFactoryToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection
        ' Same load guard as the other 1:n collections.
        If ((Not _alreadyFetchedAssetWasteDetail) OrElse forceFetch OrElse _alwaysFetchAssetWasteDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _assetWasteDetail.ParticipatesInTransaction Then
                Me.Transaction.Add(_assetWasteDetail)
            End If
			' Only a forced fetch clears the current items before loading.
			_assetWasteDetail.SuppressClearInGetMulti = Not forceFetch
			if (entityFactoryToUse IsNot Nothing) Then
				_assetWasteDetail.EntityFactoryToUse = entityFactoryToUse
			End If
			' Rows are limited to those belonging to this asset, plus the optional filter.
			_assetWasteDetail.GetMultiManyToOne(Me, Nothing, filter)
            _assetWasteDetail.SuppressClearInGetMulti=False
            ' An empty result still counts as fetched.
            _alreadyFetchedAssetWasteDetail = True
        End If
        Return _assetWasteDetail
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'AssetWasteDetail'. These settings will be taken into account
    ''' when the property AssetWasteDetail is requested or GetMultiAssetWasteDetail is called.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the retrieval query. Pass Nothing for no sorting.</param>
	''' <remarks>See also SortExpression class</remarks>
	Public Overridable Sub SetCollectionParametersAssetWasteDetail(maxNumberOfItemsToReturn as Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
		_assetWasteDetail.SortClauses=sortClauses
		_assetWasteDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

	''' <summary> Retrieves in an efficient way the related entity of type 'CustomerAssetSaleDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection'</returns>
    Public Function GetMultiCustomerAssetSaleDetail(forceFetch as Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection
		return GetMultiCustomerAssetSaleDetail(forceFetch, _customerAssetSaleDetail.EntityFactoryToUse, Nothing)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'CustomerAssetSaleDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="entityFactoryToUse">The EntityFactory to instantiate the entities of the new Collection with.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection'</returns>
    Public Function GetMultiCustomerAssetSaleDetail(forceFetch as Boolean, entityFactoryToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection
		return GetMultiCustomerAssetSaleDetail(forceFetch, entityFactoryToUse, Nothing)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'CustomerAssetSaleDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="filter">Extra filter to limit the resultset.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection'</returns>
    Public Function GetMultiCustomerAssetSaleDetail(forceFetch as Boolean, filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection
		return GetMultiCustomerAssetSaleDetail(forceFetch, _customerAssetSaleDetail.EntityFactoryToUse, filter)
    End Function

	''' <summary> Retrieves in an efficient way the related entity of type 'CustomerAssetSaleDetailEntity'
	''' using a relation of type '1:n' </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <param name="entityFactoryToUse">The EntityFactory to instantiate the entities of the new Collection with.</param>
	''' <param name="filter">Extra filter to limit the resultset.</param>
	''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection'</returns>
    Public Overridable Function GetMultiCustomerAssetSaleDetail(forceFetch as Boolean, entityFactoryToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection
        ' Same load guard as the other 1:n collections.
        If ((Not _alreadyFetchedCustomerAssetSaleDetail) OrElse forceFetch OrElse _alwaysFetchCustomerAssetSaleDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _customerAssetSaleDetail.ParticipatesInTransaction Then
                Me.Transaction.Add(_customerAssetSaleDetail)
            End If
			' Only a forced fetch clears the current items before loading.
			_customerAssetSaleDetail.SuppressClearInGetMulti = Not forceFetch
			if (entityFactoryToUse IsNot Nothing) Then
				_customerAssetSaleDetail.EntityFactoryToUse = entityFactoryToUse
			End If
			' Rows are limited to sale detail rows of this asset, plus the optional filter.
			_customerAssetSaleDetail.GetMultiManyToOne(Me, Nothing, filter)
            _customerAssetSaleDetail.SuppressClearInGetMulti=False
            ' An empty result still counts as fetched, so later reads do not query.
            _alreadyFetchedCustomerAssetSaleDetail = True
        End If
        Return _customerAssetSaleDetail
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CustomerAssetSaleDetail'. These settings will be taken into account
    ''' when the property CustomerAssetSaleDetail is requested or GetMultiCustomerAssetSaleDetail is called.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the retrieval query. Pass Nothing for no sorting.</param>
	''' <remarks>See also SortExpression class</remarks>
	Public Overridable Sub SetCollectionParametersCustomerAssetSaleDetail(maxNumberOfItemsToReturn as Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
		_customerAssetSaleDetail.SortClauses=sortClauses
		_customerAssetSaleDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary> Retrieves in an efficient way the related entities of type 'AssetPurchaseEntity' which are
    ''' related to this entity using the relation(s) of type 'm:n' without causing possible doubles. </summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch from the persistent storage</param>
    ''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection'</returns>
    Public Function GetMultiAssetPurchaseCollectionViaAssetPurchaseDetail(forceFetch as Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
		return GetMultiAssetPurchaseCollectionViaAssetPurchaseDetail(forceFetch, _assetPurchaseCollectionViaAssetPurchaseDetail.EntityFactoryToUse)
    End Function

    ''' <summary> Retrieves in an efficient way the related entities of type 'AssetPurchaseEntity' which are
    ''' related to this entity using the relation(s) of type 'm:n' without causing possible doubles. </summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch from the persistent storage</param>
    ''' <param name="entityFactoryToUse">The EntityFactory to instantiate the entities of the new Collection with.</param>
    ''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection'</returns>
    Public Overridable Function GetMultiAssetPurchaseCollectionViaAssetPurchaseDetail(forceFetch as Boolean, entityFactoryToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
        If ((Not _alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail) OrElse forceFetch OrElse _alwaysFetchAssetPurchaseCollectionViaAssetPurchaseDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _assetPurchaseCollectionViaAssetPurchaseDetail.ParticipatesInTransaction Then
                Me.Transaction.Add(_assetPurchaseCollectionViaAssetPurchaseDetail)
            End If

			' The m:n load filters on this asset's StrAssetId under the alias "AssetEntity__".
			' That alias must match the one GetRelationsForField gives the asset side of
			' "AssetPurchaseCollectionViaAssetPurchaseDetail", or the predicate would not bind to
			' the joined asset.
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AssetFields.StrAssetId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrAssetId, "AssetEntity__"))
			' Without forceFetch, purchases already in the collection are kept and the loaded ones
			' are added.
			_assetPurchaseCollectionViaAssetPurchaseDetail.SuppressClearInGetMulti = Not forceFetch
			if (entityFactoryToUse IsNot Nothing) Then
				_assetPurchaseCollectionViaAssetPurchaseDetail.EntityFactoryToUse = entityFactoryToUse
			End If
            ' The join runs through AssetPurchaseDetail to AssetPurchase, using the relations and
            ' aliases built in GetRelationsForField.
            _assetPurchaseCollectionViaAssetPurchaseDetail.GetMulti(filter, GetRelationsForField("AssetPurchaseCollectionViaAssetPurchaseDetail"))
            _assetPurchaseCollectionViaAssetPurchaseDetail.SuppressClearInGetMulti=False
            ' The flag is set after an empty result too.
            _alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail = True
        End If
        Return _assetPurchaseCollectionViaAssetPurchaseDetail
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'AssetPurchaseCollectionViaAssetPurchaseDetail'. These settings will be taken into account
    ''' when the property AssetPurchaseCollectionViaAssetPurchaseDetail is requested or GetMultiAssetPurchaseCollectionViaAssetPurchaseDetail is called.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the retrieval query. Pass Nothing for no sorting.</param>
	''' <remarks>See also SortExpression class</remarks>
	Public Overridable Sub SetCollectionParametersAssetPurchaseCollectionViaAssetPurchaseDetail(maxNumberOfItemsToReturn as Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
		_assetPurchaseCollectionViaAssetPurchaseDetail.SortClauses=sortClauses
		_assetPurchaseCollectionViaAssetPurchaseDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary> Retrieves in an efficient way the related entities of type 'AssetWasteEntity' which are
    ''' related to this entity using the relation(s) of type 'm:n' without causing possible doubles. </summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch from the persistent storage</param>
    ''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection'</returns>
    Public Function GetMultiAssetWasteCollectionViaAssetWasteDetail(forceFetch as Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection
		return GetMultiAssetWasteCollectionViaAssetWasteDetail(forceFetch, _assetWasteCollectionViaAssetWasteDetail.EntityFactoryToUse)
    End Function

    ''' <summary> Retrieves in an efficient way the related entities of type 'AssetWasteEntity' which are
    ''' related to this entity using the relation(s) of type 'm:n' without causing possible doubles. </summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch from the persistent storage</param>
    ''' <param name="entityFactoryToUse">The EntityFactory to instantiate the entities of the new Collection with.</param>
    ''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection'</returns>
    Public Overridable Function GetMultiAssetWasteCollectionViaAssetWasteDetail(forceFetch as Boolean, entityFactoryToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection
        If ((Not _alreadyFetchedAssetWasteCollectionViaAssetWasteDetail) OrElse forceFetch OrElse _alwaysFetchAssetWasteCollectionViaAssetWasteDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _assetWasteCollectionViaAssetWasteDetail.ParticipatesInTransaction Then
                Me.Transaction.Add(_assetWasteCollectionViaAssetWasteDetail)
            End If

			' The filter alias "AssetEntity__" must stay equal to the alias used for the asset
			' side in GetRelationsForField for "AssetWasteCollectionViaAssetWasteDetail".
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AssetFields.StrAssetId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrAssetId, "AssetEntity__"))
			' Not forcing keeps existing items in the collection.
			_assetWasteCollectionViaAssetWasteDetail.SuppressClearInGetMulti = Not forceFetch
			if (entityFactoryToUse IsNot Nothing) Then
				_assetWasteCollectionViaAssetWasteDetail.EntityFactoryToUse = entityFactoryToUse
			End If
            ' The join runs from asset to AssetWasteDetail to AssetWaste, with aliases taken from
            ' GetRelationsForField.
            _assetWasteCollectionViaAssetWasteDetail.GetMulti(filter, GetRelationsForField("AssetWasteCollectionViaAssetWasteDetail"))
            _assetWasteCollectionViaAssetWasteDetail.SuppressClearInGetMulti=False
            ' An empty result still marks the collection as fetched.
            _alreadyFetchedAssetWasteCollectionViaAssetWasteDetail = True
        End If
        Return _assetWasteCollectionViaAssetWasteDetail
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'AssetWasteCollectionViaAssetWasteDetail'. These settings will be taken into account
    ''' when the property AssetWasteCollectionViaAssetWasteDetail is requested or GetMultiAssetWasteCollectionViaAssetWasteDetail is called.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the retrieval query. Pass Nothing for no sorting.</param>
	''' <remarks>See also SortExpression class</remarks>
	Public Overridable Sub SetCollectionParametersAssetWasteCollectionViaAssetWasteDetail(maxNumberOfItemsToReturn as Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
		_assetWasteCollectionViaAssetWasteDetail.SortClauses=sortClauses
		_assetWasteCollectionViaAssetWasteDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub

    ''' <summary> Retrieves in an efficient way the related entities of type 'CustomerAssetSaleEntity' which are
    ''' related to this entity using the relation(s) of type 'm:n' without causing possible doubles. </summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch from the persistent storage</param>
    ''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection'</returns>
    Public Function GetMultiCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(forceFetch as Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection
		return GetMultiCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(forceFetch, _customerAssetSaleCollectionViaCustomerAssetSaleDetail.EntityFactoryToUse)
    End Function

    ''' <summary> Retrieves in an efficient way the related entities of type 'CustomerAssetSaleEntity' which are
    ''' related to this entity using the relation(s) of type 'm:n' without causing possible doubles. </summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch from the persistent storage</param>
    ''' <param name="entityFactoryToUse">The EntityFactory to instantiate the entities of the new Collection with.</param>
    ''' <returns>A collection of type 'LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection'</returns>
    Public Overridable Function GetMultiCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(forceFetch as Boolean, entityFactoryToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection
        If ((Not _alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail) OrElse forceFetch OrElse _alwaysFetchCustomerAssetSaleCollectionViaCustomerAssetSaleDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            If Me.ParticipatesInTransaction AndAlso Not _customerAssetSaleCollectionViaCustomerAssetSaleDetail.ParticipatesInTransaction Then
                Me.Transaction.Add(_customerAssetSaleCollectionViaCustomerAssetSaleDetail)
            End If

			' The alias "AssetEntity__" must match the asset-side alias in GetRelationsForField
			' for "CustomerAssetSaleCollectionViaCustomerAssetSaleDetail".
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AssetFields.StrAssetId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrAssetId, "AssetEntity__"))
			' Not forcing keeps existing items.
			_customerAssetSaleCollectionViaCustomerAssetSaleDetail.SuppressClearInGetMulti = Not forceFetch
			if (entityFactoryToUse IsNot Nothing) Then
				_customerAssetSaleCollectionViaCustomerAssetSaleDetail.EntityFactoryToUse = entityFactoryToUse
			End If
            ' The join runs from asset to CustomerAssetSaleDetail to CustomerAssetSale.
            _customerAssetSaleCollectionViaCustomerAssetSaleDetail.GetMulti(filter, GetRelationsForField("CustomerAssetSaleCollectionViaCustomerAssetSaleDetail"))
            _customerAssetSaleCollectionViaCustomerAssetSaleDetail.SuppressClearInGetMulti=False
            ' An empty result still marks the collection as fetched.
            _alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail = True
        End If
        Return _customerAssetSaleCollectionViaCustomerAssetSaleDetail
    End Function

    ''' <summary>Sets the collection parameters for the collection for 'CustomerAssetSaleCollectionViaCustomerAssetSaleDetail'. These settings will be taken into account
    ''' when the property CustomerAssetSaleCollectionViaCustomerAssetSaleDetail is requested or GetMultiCustomerAssetSaleCollectionViaCustomerAssetSaleDetail is called.</summary>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the retrieval query. Pass Nothing for no sorting.</param>
	''' <remarks>See also SortExpression class</remarks>
	Public Overridable Sub SetCollectionParametersCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(maxNumberOfItemsToReturn as Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
		_customerAssetSaleCollectionViaCustomerAssetSaleDetail.SortClauses=sortClauses
		_customerAssetSaleCollectionViaCustomerAssetSaleDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
    End Sub
	
    ''' <summary> Retrieves in an efficient way the related entity of type 'AssetStatusEntity' which is related to this entity using the relation(s) of type 'm:1'
    ''' </summary>
    Public Overridable Function GetSingleAssetStatus() As AssetStatusEntity
        Return GetSingleAssetStatus(False)
    End Function

    ''' <summary> Retrieves in an efficient way the related entity of type 'AssetStatusEntity' which is related to this entity using the relation(s) of type 'm:1'
    ''' </summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <returns>AssetStatusEntity</returns>
    Public Overridable Function GetSingleAssetStatus(forceFetch As Boolean) As AssetStatusEntity
        ' Lazy loading runs only when the value was never fetched, or a refetch is forced, or
        ' always-fetch is on. It never runs while serializing, deserializing or in design mode, so
        ' no query starts in those states.
        If ((Not _alreadyFetchedAssetStatus) OrElse forceFetch OrElse _alwaysFetchAssetStatus) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            ' When the base class decides no lazy load should happen, no query runs and
            ' fetchResult stays False. The not-found branch below then decides what AssetStatus
            ' becomes.
            Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AssetStatusEntityUsingIntAssetStatusId)
            Dim toFetch As AssetStatusEntity = New AssetStatusEntity()
            ' The empty entity joins this entity's transaction before its fetch, so the key lookup
            ' runs on the same connection and transaction as this asset.
            If Me.ParticipatesInTransaction Then
                Me.Transaction.Add(toFetch)
            End If
            Dim fetchResult As Boolean = False
            If performLazyLoading Then
                ' IntAssetStatusId is the key value used for the lookup, so changing that field
                ' before calling here changes which status is loaded.
                fetchResult = toFetch.FetchUsingPK(Me.IntAssetStatusId)
            End If


            If fetchResult Then
                ' When a context is active, the context's own instance for this key replaces the
                ' freshly fetched one. All entities in that context then share one object per
                ' status row.
                If Not Me.ActiveContext Is Nothing Then
                    toFetch = DirectCast(Me.ActiveContext.[Get](toFetch), AssetStatusEntity)
                End If
                Me.AssetStatus = toFetch
            Else
                ' On a miss with ReturnsNewIfNotFound set, a lookup that ran and failed replaces
                ' the reference with a new empty entity. If no lookup ran, a reference that
                ' already exists is kept, and a new one is made only when none is set.
                If _assetStatusReturnsNewIfNotFound Then
                    If performLazyLoading OrElse (Not performLazyLoading AndAlso _assetStatus Is Nothing) Then
                        Me.AssetStatus = toFetch
                    End If
                Else
                    ' With ReturnsNewIfNotFound off, any miss clears the reference, including one
                    ' assigned by hand earlier when no lookup ran.
                    Me.AssetStatus = Nothing
                End If
            End if
             ' The flag follows the fetch result, not the attempt. A miss leaves it False, so the
             ' next read of AssetStatus queries again.
             _alreadyFetchedAssetStatus = fetchResult
             
             ' The entity that was not used leaves the transaction again, so a miss does not leave
             ' an extra participant behind.
             If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                 Me.Transaction.Remove(toFetch)
             End If
        End If
        Return _assetStatus
    End Function

    ''' <summary> Retrieves in an efficient way the related entity of type 'AssetTypeEntity' which is related to this entity using the relation(s) of type 'm:1'
    ''' </summary>
    Public Overridable Function GetSingleAssetType() As AssetTypeEntity
        Return GetSingleAssetType(False)
    End Function

    ''' <summary> Retrieves in an efficient way the related entity of type 'AssetTypeEntity' which is related to this entity using the relation(s) of type 'm:1'
    ''' </summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <returns>AssetTypeEntity</returns>
    Public Overridable Function GetSingleAssetType(forceFetch As Boolean) As AssetTypeEntity
        ' Same guard as for AssetStatus: no query while serializing, deserializing or in design
        ' mode, and no repeat once fetched unless forced or always-fetch is on.
        If ((Not _alreadyFetchedAssetType) OrElse forceFetch OrElse _alwaysFetchAssetType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AssetTypeEntityUsingStrAssetTypeId)
            Dim toFetch As AssetTypeEntity = New AssetTypeEntity()
            If Me.ParticipatesInTransaction Then
                Me.Transaction.Add(toFetch)
            End If
            Dim fetchResult As Boolean = False
            If performLazyLoading Then
                ' StrAssetTypeId is the lookup key. An empty or unset value goes to FetchUsingPK
                ' unchanged, and a miss is handled by the not-found branch below.
                fetchResult = toFetch.FetchUsingPK(Me.StrAssetTypeId)
            End If


            If fetchResult Then
                ' Inside an active context the context's instance for this key is used, so one
                ' asset type row maps to one object there.
                If Not Me.ActiveContext Is Nothing Then
                    toFetch = DirectCast(Me.ActiveContext.[Get](toFetch), AssetTypeEntity)
                End If
                Me.AssetType = toFetch
            Else
                ' When the lookup ran and missed, the reference becomes a new empty entity. When
                ' no lookup ran, an existing reference is kept and only a missing one is filled.
                If _assetTypeReturnsNewIfNotFound Then
                    If performLazyLoading OrElse (Not performLazyLoading AndAlso _assetType Is Nothing) Then
                        Me.AssetType = toFetch
                    End If
                Else
                    Me.AssetType = Nothing
                End If
            End if
             ' A miss keeps the flag False, so every later read of AssetType queries again until
             ' one succeeds.
             _alreadyFetchedAssetType = fetchResult
             
             ' On a miss the unused entity is taken back out of the transaction it joined above.
             If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                 Me.Transaction.Remove(toFetch)
             End If
        End If
        Return _assetType
    End Function

    ''' <summary> Retrieves in an efficient way the related entity of type 'LocationEntity' which is related to this entity using the relation(s) of type 'm:1'
    ''' </summary>
    Public Overridable Function GetSingleLocation() As LocationEntity
        Return GetSingleLocation(False)
    End Function

    ''' <summary> Retrieves in an efficient way the related entity of type 'LocationEntity' which is related to this entity using the relation(s) of type 'm:1'
    ''' </summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <returns>LocationEntity</returns>
    Public Overridable Function GetSingleLocation(forceFetch As Boolean) As LocationEntity
        ' Same lazy-load guard as the other single references. Set AlwaysFetchLocation to re-query
        ' on every read.
        If ((Not _alreadyFetchedLocation) OrElse forceFetch OrElse _alwaysFetchLocation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.LocationEntityUsingStrLocationId)
            Dim toFetch As LocationEntity = New LocationEntity()
            If Me.ParticipatesInTransaction Then
                Me.Transaction.Add(toFetch)
            End If
            Dim fetchResult As Boolean = False
            If performLazyLoading Then
                ' The lookup is keyed on StrLocationId. After that field changes, the desync in
                ' PerformDesyncSetupFKFieldChange clears the flag so this runs again.
                fetchResult = toFetch.FetchUsingPK(Me.StrLocationId)
            End If


            If fetchResult Then
                If Not Me.ActiveContext Is Nothing Then
                    toFetch = DirectCast(Me.ActiveContext.[Get](toFetch), LocationEntity)
                End If
                Me.Location = toFetch
            Else
                ' On a miss the reference becomes a new empty LocationEntity after a real lookup,
                ' or stays as it was when no lookup ran and one is already set.
                If _locationReturnsNewIfNotFound Then
                    If performLazyLoading OrElse (Not performLazyLoading AndAlso _location Is Nothing) Then
                        Me.Location = toFetch
                    End If
                Else
                    Me.Location = Nothing
                End If
            End if
             ' The flag stays False after a miss, so Location is looked up again on the next read.
             _alreadyFetchedLocation = fetchResult
             
             ' The entity that was not used is removed from the transaction only on a miss. On
             ' success it stays enlisted as the related instance.
             If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                 Me.Transaction.Remove(toFetch)
             End If
        End If
        Return _location
    End Function

    ''' <summary> Retrieves in an efficient way the related entity of type 'ManufacturerEntity' which is related to this entity using the relation(s) of type 'm:1'
    ''' </summary>
    Public Overridable Function GetSingleManufacturer() As ManufacturerEntity
        Return GetSingleManufacturer(False)
    End Function

    ''' <summary> Retrieves in an efficient way the related entity of type 'ManufacturerEntity' which is related to this entity using the relation(s) of type 'm:1'
    ''' </summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <returns>ManufacturerEntity</returns>
    Public Overridable Function GetSingleManufacturer(forceFetch As Boolean) As ManufacturerEntity
        ' Same lazy-load guard as the other single references. No query runs during serialization
        ' or in design mode.
        If ((Not _alreadyFetchedManufacturer) OrElse forceFetch OrElse _alwaysFetchManufacturer) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.ManufacturerEntityUsingStrManufacturerId)
            Dim toFetch As ManufacturerEntity = New ManufacturerEntity()
            If Me.ParticipatesInTransaction Then
                Me.Transaction.Add(toFetch)
            End If
            Dim fetchResult As Boolean = False
            If performLazyLoading Then
                ' StrManufacturerId is the key used. The relation passed to
                ' CheckIfLazyLoadingShouldOccur above is the same one GetRelationsForField returns
                ' for "Manufacturer".
                fetchResult = toFetch.FetchUsingPK(Me.StrManufacturerId)
            End If


            If fetchResult Then
                If Not Me.ActiveContext Is Nothing Then
                    toFetch = DirectCast(Me.ActiveContext.[Get](toFetch), ManufacturerEntity)
                End If
                Me.Manufacturer = toFetch
            Else
                ' With ReturnsNewIfNotFound on, a failed lookup yields a new empty entity. With no
                ' lookup, the current reference is kept if present.
                If _manufacturerReturnsNewIfNotFound Then
                    If performLazyLoading OrElse (Not performLazyLoading AndAlso _manufacturer Is Nothing) Then
                        Me.Manufacturer = toFetch
                    End If
                Else
                    Me.Manufacturer = Nothing
                End If
            End if
             ' The fetched state follows the result, so a miss is retried on the next read.
             _alreadyFetchedManufacturer = fetchResult
             
             ' Only a miss removes the entity from the transaction it was added to before the
             ' lookup.
             If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                 Me.Transaction.Remove(toFetch)
             End If
        End If
        Return _manufacturer
    End Function

    ''' <summary> Retrieves in an efficient way the related entity of type 'VendorEntity' which is related to this entity using the relation(s) of type 'm:1'
    ''' </summary>
    Public Overridable Function GetSingleVendor() As VendorEntity
        Return GetSingleVendor(False)
    End Function

    ''' <summary> Retrieves in an efficient way the related entity of type 'VendorEntity' which is related to this entity using the relation(s) of type 'm:1'
    ''' </summary>
    ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
	''' <returns>VendorEntity</returns>
    Public Overridable Function GetSingleVendor(forceFetch As Boolean) As VendorEntity
        ' Same lazy-load guard as the other single references.
        If ((Not _alreadyFetchedVendor) OrElse forceFetch OrElse _alwaysFetchVendor) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
            Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.VendorEntityUsingStrVendorId)
            Dim toFetch As VendorEntity = New VendorEntity()
            If Me.ParticipatesInTransaction Then
                Me.Transaction.Add(toFetch)
            End If
            Dim fetchResult As Boolean = False
            If performLazyLoading Then
                ' The lookup uses StrVendorId. Field index 12 is the one DesetupSyncVendor resets,
                ' and it is the case PerformDesyncSetupFKFieldChange handles for Vendor.
                fetchResult = toFetch.FetchUsingPK(Me.StrVendorId)
            End If


            If fetchResult Then
                If Not Me.ActiveContext Is Nothing Then
                    toFetch = DirectCast(Me.ActiveContext.[Get](toFetch), VendorEntity)
                End If
                Me.Vendor = toFetch
            Else
                ' A failed lookup with ReturnsNewIfNotFound on replaces the reference with a new
                ' empty VendorEntity. Without a lookup, an existing reference is kept.
                If _vendorReturnsNewIfNotFound Then
                    If performLazyLoading OrElse (Not performLazyLoading AndAlso _vendor Is Nothing) Then
                        Me.Vendor = toFetch
                    End If
                Else
                    Me.Vendor = Nothing
                End If
            End if
             ' A miss leaves the flag False, so Vendor is queried again on the next read.
             _alreadyFetchedVendor = fetchResult
             
             ' The entity that was not used is removed from the transaction on a miss.
             If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                 Me.Transaction.Remove(toFetch)
             End If
        End If
        Return _vendor
    End Function

	''' <summary> Inits all member collections and single entity pointers to point to their own context. This is a requirement for
	''' calling the DAO object's FetchExisting using this entity instance, as the entity has to be contained inside that same
	''' context, but they should not already be fetched. It is likewise used after an insert of the entity in the database, so
	''' sub entities are able to insert using this entity as a parent entity. </summary>
	Protected Overrides Sub AddInternalsToContext()
		' Every member collection and every non-null single reference is moved to this entity's
		' context, so related rows loaded later resolve to the same instances.
		_assetDepreciation.ActiveContext = Me.ActiveContext
		_assetPurchaseDetail.ActiveContext = Me.ActiveContext
		_assetWasteDetail.ActiveContext = Me.ActiveContext
		_customerAssetSaleDetail.ActiveContext = Me.ActiveContext
		_assetPurchaseCollectionViaAssetPurchaseDetail.ActiveContext = Me.ActiveContext
		_assetWasteCollectionViaAssetWasteDetail.ActiveContext = Me.ActiveContext
		_customerAssetSaleCollectionViaCustomerAssetSaleDetail.ActiveContext = Me.ActiveContext
		' Single references may be Nothing, unlike the collections, which InitClassMembers always
		' creates.
		If Not _assetStatus Is Nothing Then
			_assetStatus.ActiveContext = Me.ActiveContext
		End If
		If Not _assetType Is Nothing Then
			_assetType.ActiveContext = Me.ActiveContext
		End If
		If Not _location Is Nothing Then
			_location.ActiveContext = Me.ActiveContext
		End If
		If Not _manufacturer Is Nothing Then
			_manufacturer.ActiveContext = Me.ActiveContext
		End If
		If Not _vendor Is Nothing Then
			_vendor.ActiveContext = Me.ActiveContext
		End If
	End Sub
	
	''' <summary>Saves the entity and returns true if successful. Called by public Save() methods in derived classes.</summary>
	''' <returns>True if succeeded, false otherwise</returns>
	Protected Overrides Function InsertEntity() As Boolean
		' Insert and update pass the entity's own transaction, so a save inside a transaction
		' commits or rolls back with it.
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetDAO = DirectCast(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.AssetDAO)
		return dao.AddNew(Me.Fields, Me.Transaction)
	End Function

	''' <summary>Updates the entity and returns true if successful. Called by public Save() methods in derived classes.</summary>
	''' <returns>True if succeeded, false otherwise</returns>
	Protected Overrides Function UpdateEntity() As Boolean
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetDAO = DirectCast(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.AssetDAO)
		return dao.UpdateExisting(Me.Fields, Me.Transaction)
	End Function

	''' <summary>Updates the entity and returns true if successful. Called by public Save() methods in derived classes. Use this method
	''' to specify an arbitrary updateRestriction.</summary>
	''' <param name="updateRestriction">Predicate expression which defines a filter for which entities should be updated. Not used in preloaded other entities 
	''' mode.</param>
	''' <returns>True if succeeded, false otherwise</returns>
	Protected Overrides Function UpdateEntity(updateRestriction As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
		' The restriction is applied in addition to the key, so an update that matches no row
		' returns False instead of throwing.
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetDAO = DirectCast(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.AssetDAO)
		return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
	End Function
	
    ''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
    ''' <param name="validatorToUse">Validator to use with this entity.</param>
	Protected Overridable Sub InitClassEmpty(validatorToUse As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
		' Fields are created after OnInitializing and before InitClassMembers. Anything in the
		' initializing hook that reads Fields would see Nothing.
		OnInitializing()
		' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
		' __LLBLGENPRO_USER_CODE_REGION_END
		Me.Fields = CreateFields()
		' A new entity is marked IsNew before the members exist, so the save logic sees it as an
		' insert from the start.
		Me.IsNew = True
		Me.Validator = validatorToUse
		InitClassMembers()
		' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_PostInit
		' __LLBLGENPRO_USER_CODE_REGION_END
		OnInitialized()
	End Sub

	''' <summary>Creates empty fields and returns it. Doesn't initialize the fields object. </summary>
	''' <returns></returns>
	Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
		Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetEntity)
	End Function

	''' <summary>Creates a new transaction object.</summary>
	''' <param name="levelOfIsolation">The level of isolation.</param>
	''' <param name="name">The name.</param>
	''' <returns></returns>
	Protected  Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
		Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
	End Function

	''' <summary>Creates a new TypeDefaultValue instance, used as the default value provider for this entity.</summary>
	Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
		Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
	End Function

	''' <summary>Gets the related entities of associations which have been specified to be always prefetched, when an instance of this entity class is being persisted.</summary>
	''' <returns>A hashtable with per association the related entities as an IEntity</returns>
	Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
		' All twelve members are included, Nothing values too, keyed by the same names
		' GetRelationsForField and SetRelatedEntityProperty use.
		Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)() 
		toReturn.Add("AssetStatus", _assetStatus)
		toReturn.Add("AssetType", _assetType)
		toReturn.Add("Location", _location)
		toReturn.Add("Manufacturer", _manufacturer)
		toReturn.Add("Vendor", _vendor)
		toReturn.Add("AssetDepreciation", _assetDepreciation)
		toReturn.Add("AssetPurchaseDetail", _assetPurchaseDetail)
		toReturn.Add("AssetWasteDetail", _assetWasteDetail)
		toReturn.Add("CustomerAssetSaleDetail", _customerAssetSaleDetail)
		toReturn.Add("AssetPurchaseCollectionViaAssetPurchaseDetail", _assetPurchaseCollectionViaAssetPurchaseDetail)
		toReturn.Add("AssetWasteCollectionViaAssetWasteDetail", _assetWasteCollectionViaAssetWasteDetail)
		toReturn.Add("CustomerAssetSaleCollectionViaCustomerAssetSaleDetail", _customerAssetSaleCollectionViaCustomerAssetSaleDetail)
		Return toReturn
	End Function

	''' <summary> Initializes the class for loading an instance of this entity, using the passed in primary key(s)</summary>
	''' <param name="strAssetId">PK value for Asset which data should be fetched into this Asset object</param>
	''' <param name="validator">The validator object for this AssetEntity</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
	Protected Overridable Sub InitClassFetch(strAssetId As System.String, validator as SD.LLBLGen.Pro.ORMSupportClasses.IValidator, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
		OnInitializing()
		Me.Validator = validator
		' In this path the member collections are created before the fetch, unlike in
		' InitClassEmpty. A prefetch path passed to Fetch fills them through
		' SetRelatedEntityProperty, which adds to these collections and needs them to exist.
		InitClassMembers()
		' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
		' __LLBLGENPRO_USER_CODE_REGION_END
		Me.Fields = CreateFields()
		' Fetch is the only step here that touches storage. Its result decides IsNew, and a
		' missing key is not treated as an error.
		Dim wasSuccesful As Boolean = Fetch(strAssetId, prefetchPathToUse, Nothing, Nothing)

		' With a key that has no row, the constructor leaves a new, unsaved entity rather than
		' throwing. For example, New AssetEntity with a key that matches no row gives IsNew =
		' True, and a later save takes the insert path.
		IsNew = Not(wasSuccesful)
		' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch_PostInit
		' __LLBLGENPRO_USER_CODE_REGION_END

		OnInitialized()
	End Sub


	''' <summary>Initializes the class members</summary>
	Private Sub InitClassMembers()
		' The 1:n collections are told this asset contains them under the role "Asset". The m:n
		' collections below get no containing entity.
		_assetDepreciation = new  LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetDepreciationEntityFactory())
		_assetDepreciation.SetContainingEntityInfo(Me, "Asset")
		_alwaysFetchAssetDepreciation = False
		_alreadyFetchedAssetDepreciation = False
		_assetPurchaseDetail = new  LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetPurchaseDetailEntityFactory())
		_assetPurchaseDetail.SetContainingEntityInfo(Me, "Asset")
		_alwaysFetchAssetPurchaseDetail = False
		_alreadyFetchedAssetPurchaseDetail = False
		_assetWasteDetail = new  LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetWasteDetailEntityFactory())
		_assetWasteDetail.SetContainingEntityInfo(Me, "Asset")
		_alwaysFetchAssetWasteDetail = False
		_alreadyFetchedAssetWasteDetail = False
		_customerAssetSaleDetail = new  LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerAssetSaleDetailEntityFactory())
		_customerAssetSaleDetail.SetContainingEntityInfo(Me, "Asset")
		_alwaysFetchCustomerAssetSaleDetail = False
		_alreadyFetchedCustomerAssetSaleDetail = False
		_assetPurchaseCollectionViaAssetPurchaseDetail = new LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetPurchaseEntityFactory())
		_alwaysFetchAssetPurchaseCollectionViaAssetPurchaseDetail = False
		_alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail = False
		_assetWasteCollectionViaAssetWasteDetail = new LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetWasteEntityFactory())
		_alwaysFetchAssetWasteCollectionViaAssetWasteDetail = False
		_alreadyFetchedAssetWasteCollectionViaAssetWasteDetail = False
		_customerAssetSaleCollectionViaCustomerAssetSaleDetail = new LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerAssetSaleEntityFactory())
		_alwaysFetchCustomerAssetSaleCollectionViaCustomerAssetSaleDetail = False
		_alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail = False
		' Every single reference starts as Nothing and not fetched, so the first read lazy-loads
		' it.
		_assetStatus = Nothing
		' By default a missing related row yields a new empty entity, not Nothing. Set
		' AssetStatusReturnsNewIfNotFound to False to get Nothing instead.
		_assetStatusReturnsNewIfNotFound = True
		_alwaysFetchAssetStatus = False
		_alreadyFetchedAssetStatus = False
		_assetType = Nothing
		_assetTypeReturnsNewIfNotFound = True
		_alwaysFetchAssetType = False
		_alreadyFetchedAssetType = False
		_location = Nothing
		_locationReturnsNewIfNotFound = True
		_alwaysFetchLocation = False
		_alreadyFetchedLocation = False
		_manufacturer = Nothing
		_manufacturerReturnsNewIfNotFound = True
		_alwaysFetchManufacturer = False
		_alreadyFetchedManufacturer = False
		_vendor = Nothing
		_vendorReturnsNewIfNotFound = True
		_alwaysFetchVendor = False
		_alreadyFetchedVendor = False


		' Dependency injection runs after every member has its default, so injected values are not
		' overwritten here.
		PerformDependencyInjection()
		
		' other init code
		' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
		' __LLBLGENPRO_USER_CODE_REGION_END
			
		OnInitClassMembersComplete()
	End Sub
	
	''' <summary>Setups the custom property hashtables.</summary>
	Private Shared Sub SetupCustomPropertyHashtables()
        ' Each field gets its own empty dictionary, so the keys match the property names below and
        ' lookups by field name never miss.
        _customProperties = New Dictionary(Of String, String)()
		_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		Dim fieldHashtable As Dictionary(Of String, String) = Nothing

		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("CntId", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrAssetId", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrShortCode", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrLocationId", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrAssetTypeId", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("DtmDateAcquired", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("DtmDateRetired", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrManufacturerId", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrSerialNumber", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrModelNumber", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrVendorId", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("DecAcquisitionCost", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("DecResidualValue", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("DecCurrentCost", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("DtmLastDepreciatedDate", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("IntAssetStatusId", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
		fieldHashtable = new Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrVer", fieldHashtable)
	End Sub
	
	''' <summary> Removes the sync logic for member _assetStatus </summary>
	''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
	''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
    Private Sub DesetupSyncAssetStatus(signalRelatedEntity As Boolean, resetFKFields As Boolean)
        ' The handler passed must be the same method SetupSyncAssetStatus registered, so it can be
        ' detached. Field index 17 is the FK field reset when resetFKFields is True.
        Me.PerformDesetupSyncRelatedEntity(_assetStatus, New PropertyChangedEventHandler(AddressOf OnAssetStatusPropertyChanged), "AssetStatus", 
            Relations.AssetStatusEntityUsingIntAssetStatusId, True, signalRelatedEntity, "Asset", resetFKFields, new Integer() { 17 } )		
        ' The reference is cleared after the base call, which needs the old instance to unhook it.
        _assetStatus = Nothing
    End Sub
    
	''' <summary> setups the sync logic for member _assetStatus </summary>
	''' <param name="relatedEntity">Instance to set as the related entity of type AssetStatusEntity</param>
    Private Sub SetupSyncAssetStatus(relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
        ' A second assignment of the same instance does nothing. Without the check, the handler
        ' and FK would be torn down and set up again for no change.
        If _assetStatus IsNot relatedEntity Then
            ' The old status is signalled and its FK field reset before the new one is attached,
            ' so at no point are two status entities linked to this asset.
            DesetupSyncAssetStatus(True, True)
            _assetStatus = CType(relatedEntity, AssetStatusEntity)
			' The current fetched flag is passed in, so an entity attached by a prefetch is
			' treated as loaded.
			Me.PerformSetupSyncRelatedEntity( _assetStatus, New PropertyChangedEventHandler( AddressOf OnAssetStatusPropertyChanged ), "AssetStatus", Relations.AssetStatusEntityUsingIntAssetStatusId, True, _alreadyFetchedAssetStatus, New String() { })
        End If
    End Sub
    
    ''' <summary>Handles property change notifications which are forwarded by the related entity instance of type AssetStatusEntity</summary>
    Private Sub OnAssetStatusPropertyChanged( sender As Object, e As PropertyChangedEventArgs )
        ' No field of AssetStatus is mirrored into this asset, so every change notification is
        ' ignored. Mirror a field here if the asset should copy it.
        Select Case e.PropertyName
            Case Else
                ' property has no fields to update here.
        End Select
    End Sub
    
    
	''' <summary> Removes the sync logic for member _assetType </summary>
	''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
	''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
    Private Sub DesetupSyncAssetType(signalRelatedEntity As Boolean, resetFKFields As Boolean)
        ' Field index 6 is the FK field reset when resetFKFields is True. The handler must match
        ' the one registered in SetupSyncAssetType.
        Me.PerformDesetupSyncRelatedEntity(_assetType, New PropertyChangedEventHandler(AddressOf OnAssetTypePropertyChanged), "AssetType", 
            Relations.AssetTypeEntityUsingStrAssetTypeId, True, signalRelatedEntity, "Asset", resetFKFields, new Integer() { 6 } )		
        _assetType = Nothing
    End Sub
    
	''' <summary> setups the sync logic for member _assetType </summary>
	''' <param name="relatedEntity">Instance to set as the related entity of type AssetTypeEntity</param>
    Private Sub SetupSyncAssetType(relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
        ' A repeated assignment of the same instance leaves everything as it is.
        If _assetType IsNot relatedEntity Then
            ' The previous type is detached and its FK reset before the new one is linked.
            DesetupSyncAssetType(True, True)
            _assetType = CType(relatedEntity, AssetTypeEntity)
			Me.PerformSetupSyncRelatedEntity( _assetType, New PropertyChangedEventHandler( AddressOf OnAssetTypePropertyChanged ), "AssetType", Relations.AssetTypeEntityUsingStrAssetTypeId, True, _alreadyFetchedAssetType, New String() { })
        End If
    End Sub
    
    ''' <summary>Handles property change notifications which are forwarded by the related entity instance of type AssetTypeEntity</summary>
    Private Sub OnAssetTypePropertyChanged( sender As Object, e As PropertyChangedEventArgs )
        Select Case e.PropertyName
            Case Else
                ' property has no fields to update here.
        End Select
    End Sub
    
    
	''' <summary> Removes the sync logic for member _location </summary>
	''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
	''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
    Private Sub DesetupSyncLocation(signalRelatedEntity As Boolean, resetFKFields As Boolean)
        ' Field index 5 is the FK field reset when resetFKFields is True.
        Me.PerformDesetupSyncRelatedEntity(_location, New PropertyChangedEventHandler(AddressOf OnLocationPropertyChanged), "Location", 
            Relations.LocationEntityUsingStrLocationId, True, signalRelatedEntity, "Asset", resetFKFields, new Integer() { 5 } )		
        _location = Nothing
    End Sub
    
	''' <summary> setups the sync logic for member _location </summary>
	''' <param name="relatedEntity">Instance to set as the related entity of type LocationEntity</param>
    Private Sub SetupSyncLocation(relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
        ' A repeated assignment of the same instance leaves everything as it is.
        If _location IsNot relatedEntity Then
            ' The previous location is detached and its FK reset before the new one is linked.
            DesetupSyncLocation(True, True)
            _location = CType(relatedEntity, LocationEntity)
			Me.PerformSetupSyncRelatedEntity( _location, New PropertyChangedEventHandler( AddressOf OnLocationPropertyChanged ), "Location", Relations.LocationEntityUsingStrLocationId, True, _alreadyFetchedLocation, New String() { })
        End If
    End Sub
    
    ''' <summary>Handles property change notifications which are forwarded by the related entity instance of type LocationEntity</summary>
    Private Sub OnLocationPropertyChanged( sender As Object, e As PropertyChangedEventArgs )
        Select Case e.PropertyName
            Case Else
                ' property has no fields to update here.
        End Select
    End Sub
    
    
	''' <summary> Removes the sync logic for member _manufacturer </summary>
	''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
	''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
    Private Sub DesetupSyncManufacturer(signalRelatedEntity As Boolean, resetFKFields As Boolean)
        ' Field index 9 is the FK field reset when resetFKFields is True.
        Me.PerformDesetupSyncRelatedEntity(_manufacturer, New PropertyChangedEventHandler(AddressOf OnManufacturerPropertyChanged), "Manufacturer", 
            Relations.ManufacturerEntityUsingStrManufacturerId, True, signalRelatedEntity, "Asset", resetFKFields, new Integer() { 9 } )		
        _manufacturer = Nothing
    End Sub
    
	''' <summary> setups the sync logic for member _manufacturer </summary>
	''' <param name="relatedEntity">Instance to set as the related entity of type ManufacturerEntity</param>
    Private Sub SetupSyncManufacturer(relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
        ' A repeated assignment of the same instance leaves everything as it is.
        If _manufacturer IsNot relatedEntity Then
            ' The previous manufacturer is detached and its FK reset before the new one is linked.
            DesetupSyncManufacturer(True, True)
            _manufacturer = CType(relatedEntity, ManufacturerEntity)
			Me.PerformSetupSyncRelatedEntity( _manufacturer, New PropertyChangedEventHandler( AddressOf OnManufacturerPropertyChanged ), "Manufacturer", Relations.ManufacturerEntityUsingStrManufacturerId, True, _alreadyFetchedManufacturer, New String() { })
        End If
    End Sub
    
    ''' <summary>Handles property change notifications which are forwarded by the related entity instance of type ManufacturerEntity</summary>
    Private Sub OnManufacturerPropertyChanged( sender As Object, e As PropertyChangedEventArgs )
        Select Case e.PropertyName
            Case Else
                ' property has no fields to update here.
        End Select
    End Sub
    
    
	''' <summary> Removes the sync logic for member _vendor </summary>
	''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
	''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
    Private Sub DesetupSyncVendor(signalRelatedEntity As Boolean, resetFKFields As Boolean)
        ' Field index 12 is the FK field reset when resetFKFields is True.
        Me.PerformDesetupSyncRelatedEntity(_vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", 
            Relations.VendorEntityUsingStrVendorId, True, signalRelatedEntity, "Asset", resetFKFields, new Integer() { 12 } )		
        _vendor = Nothing
    End Sub
    
	''' <summary> setups the sync logic for member _vendor </summary>
	''' <param name="relatedEntity">Instance to set as the related entity of type VendorEntity</param>
    Private Sub SetupSyncVendor(relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
        ' A repeated assignment of the same instance leaves everything as it is.
        If _vendor IsNot relatedEntity Then
            ' The previous vendor is detached and its FK reset before the new one is linked.
            DesetupSyncVendor(True, True)
            _vendor = CType(relatedEntity, VendorEntity)
			Me.PerformSetupSyncRelatedEntity( _vendor, New PropertyChangedEventHandler( AddressOf OnVendorPropertyChanged ), "Vendor", Relations.VendorEntityUsingStrVendorId, True, _alreadyFetchedVendor, New String() { })
        End If
    End Sub
    
    ''' <summary>Handles property change notifications which are forwarded by the related entity instance of type VendorEntity</summary>
    Private Sub OnVendorPropertyChanged( sender As Object, e As PropertyChangedEventArgs )
        Select Case e.PropertyName
            Case Else
                ' property has no fields to update here.
        End Select
    End Sub
    
    
	''' <summary>Fetches this entity from the persistent storage, using the primary key value specified. Used by the FetchUsingPK and Refetch methods.</summary>
	Private Function Fetch(strAssetId As System.String, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
		' The Finally block makes OnFetchComplete run whether FetchExisting returns or throws, so
		' OnFetch and OnFetchComplete always come in pairs. A failed query still raises its
		' exception to the caller after the hook has run.
		Try
		    OnFetch()
			Dim dao as SD.LLBLGen.Pro.ORMSupportClasses.IDao = CreateDAOInstance()

			' The key reaches FetchExisting only through this entity's own fields, because that
			' call gets no key argument. The value must therefore be written into field 1 before
			' the DAO runs.
			Me.Fields(1).ForcedCurrentValueWrite(strAssetId)
			
			dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
			' A row that is not found does not throw. The state simply does not become Fetched, so
			' the caller gets False and the fields stay as they were before the fetch.
			return (Me.Fields.State=SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
		Finally
			OnFetchComplete()
		End Try
	End Function

	''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
	''' <returns>The IDao instance to use.</returns>
	Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
		return DAOFactory.CreateAssetDAO()
	End Function

	''' <summary>Creates a new instance of the factory related to this entity</summary>
	Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
		return new AssetEntityFactory()
	End Function		

	''' <summary>Returns true if the Entity is a subtype of another Entity, false otherwise.</summary>
	<Browsable(False), XmlIgnore()> _
	Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
		Get
			return False
		End Get
	End Property


	''' <summary>Gets the relations object which contains the relations to adjacent tables to be used
	''' for efficient fetching by prefetch path. Used by prefetch path code.</summary>
	Public Shared ReadOnly Property Relations() As AssetRelations
		Get	
			' A new instance is returned on every read. Aliases set on a relation taken from it do
			' not carry over to other callers.
			return new AssetRelations()
		End Get	
	End Property

	''' <summary>Gets a Hashtable containing all custom properties at Entity level, set in the CDF.</summary>
	Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
		Get
			' The same shared dictionary is returned to every caller, so a change made through it
			' affects all instances.
			return _customProperties
		End Get
	End Property
		
	''' <summary>Gets the prefetch path to the related entity
	''' 'AssetDepreciation'</summary>
	Public Shared ReadOnly Property PrefetchPathAssetDepreciation() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
			' The element reads element (0) of GetRelationsForField("AssetDepreciation"), so that
			' case label and this string must stay identical.
			Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection(), DirectCast(GetRelationsForField("AssetDepreciation")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetDepreciationEntity), 0, Nothing, Nothing, Nothing, "AssetDepreciation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			return toReturn
		End Get
	End Property

	''' <summary>Gets the prefetch path to the related entity
	''' 'AssetPurchaseDetail'</summary>
	Public Shared ReadOnly Property PrefetchPathAssetPurchaseDetail() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
			Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection(), DirectCast(GetRelationsForField("AssetPurchaseDetail")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetPurchaseDetailEntity), 0, Nothing, Nothing, Nothing, "AssetPurchaseDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			return toReturn
		End Get
	End Property

	''' <summary>Gets the prefetch path to the related entity
	''' 'AssetWasteDetail'</summary>
	Public Shared ReadOnly Property PrefetchPathAssetWasteDetail() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
			Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection(), DirectCast(GetRelationsForField("AssetWasteDetail")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetWasteDetailEntity), 0, Nothing, Nothing, Nothing, "AssetWasteDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			return toReturn
		End Get
	End Property

	''' <summary>Gets the prefetch path to the related entity
	''' 'CustomerAssetSaleDetail'</summary>
	Public Shared ReadOnly Property PrefetchPathCustomerAssetSaleDetail() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
			Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection(), DirectCast(GetRelationsForField("CustomerAssetSaleDetail")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerAssetSaleDetailEntity), 0, Nothing, Nothing, Nothing, "CustomerAssetSaleDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			return toReturn
		End Get
	End Property

	''' <summary>Gets the prefetch path to the related entity
	''' 'AssetPurchaseCollectionViaAssetPurchaseDetail'</summary>
	Public Shared ReadOnly Property PrefetchPathAssetPurchaseCollectionViaAssetPurchaseDetail() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
			' Each call of Relations gives a new AssetRelations, so the aliases set on this
			' relation apply only to this prefetch element.
			Dim relation as SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = Relations.AssetPurchaseDetailEntityUsingStrAssetId
			' The detail alias must equal the one GetRelationsForField uses for
			' "AssetPurchaseDetail_", because the second relation list passed below is aliased the
			' same way.
			relation.SetAliases(string.Empty, "AssetPurchaseDetail_")
	        ' The m:n element carries both the aliased asset-to-detail relation and the full
	        ' two-step join from GetRelationsForField.
	        Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetPurchaseEntity), 0, Nothing, Nothing, GetRelationsForField("AssetPurchaseCollectionViaAssetPurchaseDetail"), "AssetPurchaseCollectionViaAssetPurchaseDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			return toReturn
		End Get
	End Property

	''' <summary>Gets the prefetch path to the related entity
	''' 'AssetWasteCollectionViaAssetWasteDetail'</summary>
	Public Shared ReadOnly Property PrefetchPathAssetWasteCollectionViaAssetWasteDetail() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
			' A new relation instance is taken, so setting its aliases does not affect other
			' callers.
			Dim relation as SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = Relations.AssetWasteDetailEntityUsingStrAssetId
			' The alias "AssetWasteDetail_" must match the one in GetRelationsForField for this
			' m:n case.
			relation.SetAliases(string.Empty, "AssetWasteDetail_")
	        Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetWasteEntity), 0, Nothing, Nothing, GetRelationsForField("AssetWasteCollectionViaAssetWasteDetail"), "AssetWasteCollectionViaAssetWasteDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			return toReturn
		End Get
	End Property

	''' <summary>Gets the prefetch path to the related entity
	''' 'CustomerAssetSaleCollectionViaCustomerAssetSaleDetail'</summary>
	Public Shared ReadOnly Property PrefetchPathCustomerAssetSaleCollectionViaCustomerAssetSaleDetail() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
			' A new relation instance is taken, so setting its aliases does not affect other
			' callers.
			Dim relation as SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = Relations.CustomerAssetSaleDetailEntityUsingStrAssetId
			' The alias "CustomerAssetSaleDetail_" must match the one in GetRelationsForField for
			' this m:n case.
			relation.SetAliases(string.Empty, "CustomerAssetSaleDetail_")
	        Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerAssetSaleEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerAssetSaleCollectionViaCustomerAssetSaleDetail"), "CustomerAssetSaleCollectionViaCustomerAssetSaleDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			return toReturn
		End Get
	End Property

	''' <summary>Gets the prefetch path to the related entity
	''' 'AssetStatus'</summary>
	Public Shared ReadOnly Property PrefetchPathAssetStatus() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
		    ' The m:1 prefetch elements use RelationType.ManyToOne and read element (0) of
		    ' GetRelationsForField. The string "AssetStatus" must match that case label and the
		    ' name SetRelatedEntityProperty handles.
		    Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AssetStatusCollection(), DirectCast(GetRelationsForField("AssetStatus")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetStatusEntity), 0, Nothing, Nothing, Nothing, "AssetStatus", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			return toReturn
		End Get
	End Property

	''' <summary>Gets the prefetch path to the related entity
	''' 'AssetType'</summary>
	Public Shared ReadOnly Property PrefetchPathAssetType() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
		    Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AssetTypeCollection(), DirectCast(GetRelationsForField("AssetType")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetTypeEntity), 0, Nothing, Nothing, Nothing, "AssetType", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			return toReturn
		End Get
	End Property

	''' <summary>Gets the prefetch path to the related entity
	''' 'Location'</summary>
	Public Shared ReadOnly Property PrefetchPathLocation() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
		    Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.LocationCollection(), DirectCast(GetRelationsForField("Location")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.LocationEntity), 0, Nothing, Nothing, Nothing, "Location", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			return toReturn
		End Get
	End Property

	''' <summary>Gets the prefetch path to the related entity
	''' 'Manufacturer'</summary>
	Public Shared ReadOnly Property PrefetchPathManufacturer() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
		    Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection(), DirectCast(GetRelationsForField("Manufacturer")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.ManufacturerEntity), 0, Nothing, Nothing, Nothing, "Manufacturer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			return toReturn
		End Get
	End Property

	''' <summary>Gets the prefetch path to the related entity
	''' 'Vendor'</summary>
	Public Shared ReadOnly Property PrefetchPathVendor() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
		Get
		    Dim toReturn as new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), DirectCast(GetRelationsForField("Vendor")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorEntity), 0, Nothing, Nothing, Nothing, "Vendor", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			return toReturn
		End Get
	End Property

	
	''' <summary>Gets the full name of this class</summary>
	<Browsable(False), XmlIgnore> _
	Public Overrides ReadOnly Property LLBLGenProEntityName() As String
		Get
			Return "AssetEntity"
		End Get
	End Property
	
	''' <summary>Gets a Hashtable containing all custom properties of this instance, set in the CDF.</summary>
	<Browsable(False), XmlIgnore> _
	Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
		Get
			Return CustomProperties
		End Get
	End Property

	''' <summary>Gets a Hashtable containing all storages set of the Fields hashtable in the CDF, per fieldname.</summary>
	Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
		Get
			Return _fieldsCustomProperties
		End Get
	End Property

	''' <summary>Gets a Hashtable containing all storages set of the Fields hashtable in the CDF, per fieldname, of this instance.</summary>
	<Browsable(False), XmlIgnore> _
	Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
		Get
			Return FieldsCustomProperties
		End Get
	End Property


	''' <summary>The CntId property of the Entity Asset<br/><br/></summary>
	Public Overridable ReadOnly property CntId() As Integer
		Get
			' CntId has no setter, so it can be read but never assigned through this class.
			Return CType (GetValue((AssetFieldIndex.CntId), True), System.Int32 )
		End Get
	End Property

	''' <summary>The StrAssetId property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrAssetId() As System.String
		Get
			' StrAssetId is the key that Fetch and the 1:n and m:n loads filter on. Changing it on
			' a loaded entity changes which related rows later loads return.
			Return CType (GetValue((AssetFieldIndex.StrAssetId), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrAssetId), Value, True)
		End Set
	End Property

	''' <summary>The StrDescriptionEn property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrDescriptionEn() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrDescriptionEn), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrDescriptionEn), Value, True)
		End Set
	End Property

	''' <summary>The StrDescriptionAr property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrDescriptionAr() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrDescriptionAr), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrDescriptionAr), Value, True)
		End Set
	End Property

	''' <summary>The StrShortCode property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrShortCode() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrShortCode), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrShortCode), Value, True)
		End Set
	End Property

	''' <summary>The StrLocationId property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrLocationId() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrLocationId), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrLocationId), Value, True)
		End Set
	End Property

	''' <summary>The StrAssetTypeId property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrAssetTypeId() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrAssetTypeId), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrAssetTypeId), Value, True)
		End Set
	End Property

	''' <summary>The DtmDateAcquired property of the Entity Asset<br/><br/></summary>
	Public Overridable property DtmDateAcquired() As System.Nullable(Of System.DateTime)
		Get
			' Nullable dates are read with a second argument of False, unlike the non-nullable
			' fields, so an unset value comes back as Nothing.
			Return CType (GetValue((AssetFieldIndex.DtmDateAcquired), False), System.Nullable(of System.DateTime) )
		End Get
		Set
			SetValue ((AssetFieldIndex.DtmDateAcquired), Value, True)
		End Set
	End Property

	''' <summary>The DtmDateRetired property of the Entity Asset<br/><br/></summary>
	Public Overridable property DtmDateRetired() As System.Nullable(Of System.DateTime)
		Get
			Return CType (GetValue((AssetFieldIndex.DtmDateRetired), False), System.Nullable(of System.DateTime) )
		End Get
		Set
			SetValue ((AssetFieldIndex.DtmDateRetired), Value, True)
		End Set
	End Property

	''' <summary>The StrManufacturerId property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrManufacturerId() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrManufacturerId), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrManufacturerId), Value, True)
		End Set
	End Property

	''' <summary>The StrSerialNumber property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrSerialNumber() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrSerialNumber), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrSerialNumber), Value, True)
		End Set
	End Property

	''' <summary>The StrModelNumber property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrModelNumber() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrModelNumber), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrModelNumber), Value, True)
		End Set
	End Property

	''' <summary>The StrVendorId property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrVendorId() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrVendorId), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrVendorId), Value, True)
		End Set
	End Property

	''' <summary>The DecAcquisitionCost property of the Entity Asset<br/><br/></summary>
	Public Overridable property DecAcquisitionCost() As System.Double
		Get
			Return CType (GetValue((AssetFieldIndex.DecAcquisitionCost), True), System.Double )
		End Get
		Set
			SetValue ((AssetFieldIndex.DecAcquisitionCost), Value, True)
		End Set
	End Property

	''' <summary>The DecResidualValue property of the Entity Asset<br/><br/></summary>
	Public Overridable property DecResidualValue() As System.Double
		Get
			Return CType (GetValue((AssetFieldIndex.DecResidualValue), True), System.Double )
		End Get
		Set
			SetValue ((AssetFieldIndex.DecResidualValue), Value, True)
		End Set
	End Property

	''' <summary>The DecCurrentCost property of the Entity Asset<br/><br/></summary>
	Public Overridable property DecCurrentCost() As System.Double
		Get
			Return CType (GetValue((AssetFieldIndex.DecCurrentCost), True), System.Double )
		End Get
		Set
			SetValue ((AssetFieldIndex.DecCurrentCost), Value, True)
		End Set
	End Property

	''' <summary>The DtmLastDepreciatedDate property of the Entity Asset<br/><br/></summary>
	Public Overridable property DtmLastDepreciatedDate() As System.Nullable(Of System.DateTime)
		Get
			Return CType (GetValue((AssetFieldIndex.DtmLastDepreciatedDate), False), System.Nullable(of System.DateTime) )
		End Get
		Set
			SetValue ((AssetFieldIndex.DtmLastDepreciatedDate), Value, True)
		End Set
	End Property

	''' <summary>The IntAssetStatusId property of the Entity Asset<br/><br/></summary>
	Public Overridable property IntAssetStatusId() As System.Int32
		Get
			' IntAssetStatusId is the FK that GetSingleAssetStatus uses as the lookup key.
			Return CType (GetValue((AssetFieldIndex.IntAssetStatusId), True), System.Int32 )
		End Get
		Set
			SetValue ((AssetFieldIndex.IntAssetStatusId), Value, True)
		End Set
	End Property

	''' <summary>The BlnPosted property of the Entity Asset<br/><br/></summary>
	Public Overridable property BlnPosted() As System.Boolean
		Get
			Return CType (GetValue((AssetFieldIndex.BlnPosted), True), System.Boolean )
		End Get
		Set
			SetValue ((AssetFieldIndex.BlnPosted), Value, True)
		End Set
	End Property

	''' <summary>The DtmPostedDate property of the Entity Asset<br/><br/></summary>
	Public Overridable property DtmPostedDate() As System.Nullable(Of System.DateTime)
		Get
			Return CType (GetValue((AssetFieldIndex.DtmPostedDate), False), System.Nullable(of System.DateTime) )
		End Get
		Set
			SetValue ((AssetFieldIndex.DtmPostedDate), Value, True)
		End Set
	End Property

	''' <summary>The StrGeneralLedgerId property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrGeneralLedgerId() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrGeneralLedgerId), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrGeneralLedgerId), Value, True)
		End Set
	End Property

	''' <summary>The StrRemarks property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrRemarks() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrRemarks), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrRemarks), Value, True)
		End Set
	End Property

	''' <summary>The SintRecVer property of the Entity Asset<br/><br/></summary>
	Public Overridable property SintRecVer() As System.Int16
		Get
			Return CType (GetValue((AssetFieldIndex.SintRecVer), True), System.Int16 )
		End Get
		Set
			SetValue ((AssetFieldIndex.SintRecVer), Value, True)
		End Set
	End Property

	''' <summary>The DtmDateEntered property of the Entity Asset<br/><br/></summary>
	Public Overridable property DtmDateEntered() As System.DateTime
		Get
			Return CType (GetValue((AssetFieldIndex.DtmDateEntered), True), System.DateTime )
		End Get
		Set
			SetValue ((AssetFieldIndex.DtmDateEntered), Value, True)
		End Set
	End Property

	''' <summary>The StrUserName property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrUserName() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrUserName), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrUserName), Value, True)
		End Set
	End Property

	''' <summary>The StrTerminalName property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrTerminalName() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrTerminalName), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrTerminalName), Value, True)
		End Set
	End Property

	''' <summary>The StrVer property of the Entity Asset<br/><br/></summary>
	Public Overridable property StrVer() As System.String
		Get
			Return CType (GetValue((AssetFieldIndex.StrVer), True), System.String )
		End Get
		Set
			SetValue ((AssetFieldIndex.StrVer), Value, True)
		End Set
	End Property


	''' <summary>Gets the LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection instance referenced by the property 'AssetDepreciation'</summary>
	Public Overridable ReadOnly Property AssetDepreciation() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetDepreciationCollection
		Get			
			' Reading this property may run a query, as it calls GetMultiAssetDepreciation without
			' forcing.
			Return GetMultiAssetDepreciation(False)
		End Get
	End Property

		
	''' <summary>Gets or sets the AlwaysFetchAssetDepreciation property. If set to true, upon each fetch of this entity, the related entities
	''' for the property "AssetDepreciation" using the relation: "AssetDepreciation" are retrieved / prefetched.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchAssetDepreciation() As Boolean
		Get
			Return _alwaysFetchAssetDepreciation
		End Get
		Set
			_alwaysFetchAssetDepreciation = value
		End Set
	End Property

	
	''' <summary>Gets or sets the AlreadyFetchedAssetDepreciation property. Will be set to true if the property "AssetDepreciation" has
	''' been collected using eager loading (AlwaysFetch or GetMulti with a prefetchpath which includes the relation: "AssetDepreciation"). Otherwise, it will be false.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedAssetDepreciation() As Boolean
		Get
			Return _alreadyFetchedAssetDepreciation
		End Get
		Set
			' Changing the flag from True to False empties the collection, so the next read loads
			' it fresh. Setting it to True leaves the contents as they are.
			If _alreadyFetchedAssetDepreciation AndAlso Not value AndAlso (_assetDepreciation IsNot Nothing) Then
				_assetDepreciation.Clear()
			End If
			_alreadyFetchedAssetDepreciation = value
		End Set
	End Property

	''' <summary>Gets the LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection instance referenced by the property 'AssetPurchaseDetail'</summary>
	Public Overridable ReadOnly Property AssetPurchaseDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseDetailCollection
		Get			
			Return GetMultiAssetPurchaseDetail(False)
		End Get
	End Property

		
	''' <summary>Gets or sets the AlwaysFetchAssetPurchaseDetail property. If set to true, upon each fetch of this entity, the related entities
	''' for the property "AssetPurchaseDetail" using the relation: "AssetPurchaseDetail" are retrieved / prefetched.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchAssetPurchaseDetail() As Boolean
		Get
			Return _alwaysFetchAssetPurchaseDetail
		End Get
		Set
			_alwaysFetchAssetPurchaseDetail = value
		End Set
	End Property

	
	''' <summary>Gets or sets the AlreadyFetchedAssetPurchaseDetail property. Will be set to true if the property "AssetPurchaseDetail" has
	''' been collected using eager loading (AlwaysFetch or GetMulti with a prefetchpath which includes the relation: "AssetPurchaseDetail"). Otherwise, it will be false.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedAssetPurchaseDetail() As Boolean
		Get
			Return _alreadyFetchedAssetPurchaseDetail
		End Get
		Set
			' Changing from fetched to not fetched empties the collection, and unsaved items in it
			' are lost.
			If _alreadyFetchedAssetPurchaseDetail AndAlso Not value AndAlso (_assetPurchaseDetail IsNot Nothing) Then
				_assetPurchaseDetail.Clear()
			End If
			_alreadyFetchedAssetPurchaseDetail = value
		End Set
	End Property

	''' <summary>Gets the LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection instance referenced by the property 'AssetWasteDetail'</summary>
	Public Overridable ReadOnly Property AssetWasteDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteDetailCollection
		Get			
			Return GetMultiAssetWasteDetail(False)
		End Get
	End Property

		
	''' <summary>Gets or sets the AlwaysFetchAssetWasteDetail property. If set to true, upon each fetch of this entity, the related entities
	''' for the property "AssetWasteDetail" using the relation: "AssetWasteDetail" are retrieved / prefetched.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchAssetWasteDetail() As Boolean
		Get
			Return _alwaysFetchAssetWasteDetail
		End Get
		Set
			_alwaysFetchAssetWasteDetail = value
		End Set
	End Property

	
	''' <summary>Gets or sets the AlreadyFetchedAssetWasteDetail property. Will be set to true if the property "AssetWasteDetail" has
	''' been collected using eager loading (AlwaysFetch or GetMulti with a prefetchpath which includes the relation: "AssetWasteDetail"). Otherwise, it will be false.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedAssetWasteDetail() As Boolean
		Get
			Return _alreadyFetchedAssetWasteDetail
		End Get
		Set
			' Changing from fetched to not fetched empties the collection.
			If _alreadyFetchedAssetWasteDetail AndAlso Not value AndAlso (_assetWasteDetail IsNot Nothing) Then
				_assetWasteDetail.Clear()
			End If
			_alreadyFetchedAssetWasteDetail = value
		End Set
	End Property

	''' <summary>Gets the LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection instance referenced by the property 'CustomerAssetSaleDetail'</summary>
	Public Overridable ReadOnly Property CustomerAssetSaleDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleDetailCollection
		Get			
			Return GetMultiCustomerAssetSaleDetail(False)
		End Get
	End Property

		
	''' <summary>Gets or sets the AlwaysFetchCustomerAssetSaleDetail property. If set to true, upon each fetch of this entity, the related entities
	''' for the property "CustomerAssetSaleDetail" using the relation: "CustomerAssetSaleDetail" are retrieved / prefetched.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchCustomerAssetSaleDetail() As Boolean
		Get
			Return _alwaysFetchCustomerAssetSaleDetail
		End Get
		Set
			_alwaysFetchCustomerAssetSaleDetail = value
		End Set
	End Property

	
	''' <summary>Gets or sets the AlreadyFetchedCustomerAssetSaleDetail property. Will be set to true if the property "CustomerAssetSaleDetail" has
	''' been collected using eager loading (AlwaysFetch or GetMulti with a prefetchpath which includes the relation: "CustomerAssetSaleDetail"). Otherwise, it will be false.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedCustomerAssetSaleDetail() As Boolean
		Get
			Return _alreadyFetchedCustomerAssetSaleDetail
		End Get
		Set
			' Changing from fetched to not fetched empties the collection.
			If _alreadyFetchedCustomerAssetSaleDetail AndAlso Not value AndAlso (_customerAssetSaleDetail IsNot Nothing) Then
				_customerAssetSaleDetail.Clear()
			End If
			_alreadyFetchedCustomerAssetSaleDetail = value
		End Set
	End Property

	''' <summary>Gets the LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection instance referenced by the property 'AssetPurchaseCollectionViaAssetPurchaseDetail'</summary>
	Public Overridable ReadOnly Property AssetPurchaseCollectionViaAssetPurchaseDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
		Get			
			Return GetMultiAssetPurchaseCollectionViaAssetPurchaseDetail(False)
		End Get
	End Property

	'''<summary>Gets or sets the AlwaysFetchAssetPurchaseCollectionViaAssetPurchaseDetail property.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchAssetPurchaseCollectionViaAssetPurchaseDetail() As Boolean
		Get
			Return _alwaysFetchAssetPurchaseCollectionViaAssetPurchaseDetail
		End Get
		Set
			_alwaysFetchAssetPurchaseCollectionViaAssetPurchaseDetail = value
		End Set
	End Property


	'''<summary>Gets or sets the AlreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail property.
	''' Setting it to false will clear the related collection property AssetPurchaseCollectionViaAssetPurchaseDetail.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail() As Boolean
		Get
			Return _alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail
		End Get
		Set
			' Changing from fetched to not fetched empties the m:n collection.
			If _alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail AndAlso Not value AndAlso (_assetPurchaseCollectionViaAssetPurchaseDetail IsNot Nothing) Then
				_assetPurchaseCollectionViaAssetPurchaseDetail.Clear()
			End If
			_alreadyFetchedAssetPurchaseCollectionViaAssetPurchaseDetail = value
		End Set
	End Property

	''' <summary>Gets the LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection instance referenced by the property 'AssetWasteCollectionViaAssetWasteDetail'</summary>
	Public Overridable ReadOnly Property AssetWasteCollectionViaAssetWasteDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.AssetWasteCollection
		Get			
			Return GetMultiAssetWasteCollectionViaAssetWasteDetail(False)
		End Get
	End Property

	'''<summary>Gets or sets the AlwaysFetchAssetWasteCollectionViaAssetWasteDetail property.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchAssetWasteCollectionViaAssetWasteDetail() As Boolean
		Get
			Return _alwaysFetchAssetWasteCollectionViaAssetWasteDetail
		End Get
		Set
			_alwaysFetchAssetWasteCollectionViaAssetWasteDetail = value
		End Set
	End Property


	'''<summary>Gets or sets the AlreadyFetchedAssetWasteCollectionViaAssetWasteDetail property.
	''' Setting it to false will clear the related collection property AssetWasteCollectionViaAssetWasteDetail.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedAssetWasteCollectionViaAssetWasteDetail() As Boolean
		Get
			Return _alreadyFetchedAssetWasteCollectionViaAssetWasteDetail
		End Get
		Set
			' Changing from fetched to not fetched empties the m:n collection.
			If _alreadyFetchedAssetWasteCollectionViaAssetWasteDetail AndAlso Not value AndAlso (_assetWasteCollectionViaAssetWasteDetail IsNot Nothing) Then
				_assetWasteCollectionViaAssetWasteDetail.Clear()
			End If
			_alreadyFetchedAssetWasteCollectionViaAssetWasteDetail = value
		End Set
	End Property

	''' <summary>Gets the LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection instance referenced by the property 'CustomerAssetSaleCollectionViaCustomerAssetSaleDetail'</summary>
	Public Overridable ReadOnly Property CustomerAssetSaleCollectionViaCustomerAssetSaleDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection
		Get			
			Return GetMultiCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(False)
		End Get
	End Property

	'''<summary>Gets or sets the AlwaysFetchCustomerAssetSaleCollectionViaCustomerAssetSaleDetail property.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchCustomerAssetSaleCollectionViaCustomerAssetSaleDetail() As Boolean
		Get
			Return _alwaysFetchCustomerAssetSaleCollectionViaCustomerAssetSaleDetail
		End Get
		Set
			_alwaysFetchCustomerAssetSaleCollectionViaCustomerAssetSaleDetail = value
		End Set
	End Property


	'''<summary>Gets or sets the AlreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail property.
	''' Setting it to false will clear the related collection property CustomerAssetSaleCollectionViaCustomerAssetSaleDetail.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail() As Boolean
		Get
			Return _alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail
		End Get
		Set
			' Changing from fetched to not fetched empties the m:n collection.
			If _alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail AndAlso Not value AndAlso (_customerAssetSaleCollectionViaCustomerAssetSaleDetail IsNot Nothing) Then
				_customerAssetSaleCollectionViaCustomerAssetSaleDetail.Clear()
			End If
			_alreadyFetchedCustomerAssetSaleCollectionViaCustomerAssetSaleDetail = value
		End Set
	End Property

	''' <summary>Gets the AssetStatusEntity instance referenced by the property 'AssetStatus'.</summary>
	<Browsable(False)> _
	Public Overridable Property AssetStatus() As AssetStatusEntity
		Get	
			' Reading this property may run a query, as it calls GetSingleAssetStatus without
			' forcing.
			Return GetSingleAssetStatus(False)
		End Get
		Set
			' While deserializing, the link is set up on this side directly, without calling into
			' the related entity.
			If Me.IsDeserializing Then
                SetupSyncAssetStatus(value)
			Else
				' Outside deserialization the field is not assigned directly. The related entity
				' is asked to set or unset the link under the role name "Asset", and _assetStatus
				' changes through SetupSync or DesetupSync.
				If value Is Nothing Then
                    If _assetStatus IsNot Nothing Then
                        _assetStatus.UnsetRelatedEntity(Me, "Asset")
                    End If
				Else
					' Assigning the instance already held skips the call, so nothing is signalled
					' for an unchanged reference.
					If _assetStatus IsNot value Then
                        value.SetRelatedEntity(Me, "Asset")
                    End If
                End If
			End If
		End Set
	End Property

	'''<summary>Gets or sets the AlwaysFetchAssetStatus property.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchAssetStatus() As Boolean
		Get
			Return _alwaysFetchAssetStatus
		End Get
		Set
			_alwaysFetchAssetStatus = value
		End Set
	End Property

	'''<summary>Gets or sets the AlreadyFetchedAssetStatus property.
	''' Setting it to false will clear the related property AssetStatus.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedAssetStatus() As Boolean
		Get
			Return _alreadyFetchedAssetStatus
		End Get
		Set
			' Turning the flag from True to False drops only the reference. The FK field keeps its
			' value, so the next read lazy-loads by that key.
			If _alreadyFetchedAssetStatus AndAlso Not value Then
				_assetStatus = Nothing
			End If
			_alreadyFetchedAssetStatus = value
		End Set
	End Property

	''' <summary>Gets or sets a value indicating whether if the related property AssetStatus, should return a new instance if the related was not already set
	''' and the FK fields are NULL or pointing to a non-existing entity.</summary>
	<Browsable(False)> _
	Public Property AssetStatusReturnsNewIfNotFound() As Boolean
		Get
			Return _assetStatusReturnsNewIfNotFound
		End Get
		Set
			_assetStatusReturnsNewIfNotFound = value
		End Set
	End Property

	'''<summary>Gets the AssetTypeEntity instance referenced by the property 'AssetType'.</summary>
	<Browsable(False)> _
	Public Overridable Property AssetType() As AssetTypeEntity
		Get	
			Return GetSingleAssetType(False)
		End Get
		Set
			' While deserializing, the link is set up on this side directly.
			If Me.IsDeserializing Then
                SetupSyncAssetType(value)
			Else
				' Outside deserialization, the change goes through the related entity under the
				' role name "Asset".
				If value Is Nothing Then
                    If _assetType IsNot Nothing Then
                        _assetType.UnsetRelatedEntity(Me, "Asset")
                    End If
				Else
					If _assetType IsNot value Then
                        value.SetRelatedEntity(Me, "Asset")
                    End If
                End If
			End If
		End Set
	End Property

	'''<summary>Gets or sets the AlwaysFetchAssetType property.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchAssetType() As Boolean
		Get
			Return _alwaysFetchAssetType
		End Get
		Set
			_alwaysFetchAssetType = value
		End Set
	End Property

	'''<summary>Gets or sets the AlreadyFetchedAssetType property.
	''' Setting it to false will clear the related property AssetType.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedAssetType() As Boolean
		Get
			Return _alreadyFetchedAssetType
		End Get
		Set
			' Only the reference is dropped. The next read of AssetType lazy-loads by
			' StrAssetTypeId.
			If _alreadyFetchedAssetType AndAlso Not value Then
				_assetType = Nothing
			End If
			_alreadyFetchedAssetType = value
		End Set
	End Property

	''' <summary>Gets or sets a value indicating whether if the related property AssetType, should return a new instance if the related was not already set
	''' and the FK fields are NULL or pointing to a non-existing entity.</summary>
	<Browsable(False)> _
	Public Property AssetTypeReturnsNewIfNotFound() As Boolean
		Get
			Return _assetTypeReturnsNewIfNotFound
		End Get
		Set
			_assetTypeReturnsNewIfNotFound = value
		End Set
	End Property

	'''<summary>Gets the LocationEntity instance referenced by the property 'Location'.</summary>
	<Browsable(False)> _
	Public Overridable Property Location() As LocationEntity
		Get	
			Return GetSingleLocation(False)
		End Get
		Set
			' While deserializing, the link is set up on this side directly.
			If Me.IsDeserializing Then
                SetupSyncLocation(value)
			Else
				' Outside deserialization, the change goes through the related entity under the
				' role name "Asset".
				If value Is Nothing Then
                    If _location IsNot Nothing Then
                        _location.UnsetRelatedEntity(Me, "Asset")
                    End If
				Else
					If _location IsNot value Then
                        value.SetRelatedEntity(Me, "Asset")
                    End If
                End If
			End If
		End Set
	End Property

	'''<summary>Gets or sets the AlwaysFetchLocation property.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchLocation() As Boolean
		Get
			Return _alwaysFetchLocation
		End Get
		Set
			_alwaysFetchLocation = value
		End Set
	End Property

	'''<summary>Gets or sets the AlreadyFetchedLocation property.
	''' Setting it to false will clear the related property Location.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedLocation() As Boolean
		Get
			Return _alreadyFetchedLocation
		End Get
		Set
			' Only the reference is dropped. The next read lazy-loads by StrLocationId.
			If _alreadyFetchedLocation AndAlso Not value Then
				_location = Nothing
			End If
			_alreadyFetchedLocation = value
		End Set
	End Property

	''' <summary>Gets or sets a value indicating whether if the related property Location, should return a new instance if the related was not already set
	''' and the FK fields are NULL or pointing to a non-existing entity.</summary>
	<Browsable(False)> _
	Public Property LocationReturnsNewIfNotFound() As Boolean
		Get
			Return _locationReturnsNewIfNotFound
		End Get
		Set
			_locationReturnsNewIfNotFound = value
		End Set
	End Property

	'''<summary>Gets the ManufacturerEntity instance referenced by the property 'Manufacturer'.</summary>
	<Browsable(False)> _
	Public Overridable Property Manufacturer() As ManufacturerEntity
		Get	
			Return GetSingleManufacturer(False)
		End Get
		Set
			' While deserializing, the link is set up on this side directly.
			If Me.IsDeserializing Then
                SetupSyncManufacturer(value)
			Else
				' Outside deserialization, the change goes through the related entity under the
				' role name "Asset".
				If value Is Nothing Then
                    If _manufacturer IsNot Nothing Then
                        _manufacturer.UnsetRelatedEntity(Me, "Asset")
                    End If
				Else
					If _manufacturer IsNot value Then
                        value.SetRelatedEntity(Me, "Asset")
                    End If
                End If
			End If
		End Set
	End Property

	'''<summary>Gets or sets the AlwaysFetchManufacturer property.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchManufacturer() As Boolean
		Get
			Return _alwaysFetchManufacturer
		End Get
		Set
			_alwaysFetchManufacturer = value
		End Set
	End Property

	'''<summary>Gets or sets the AlreadyFetchedManufacturer property.
	''' Setting it to false will clear the related property Manufacturer.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedManufacturer() As Boolean
		Get
			Return _alreadyFetchedManufacturer
		End Get
		Set
			' Only the reference is dropped. The next read lazy-loads by StrManufacturerId.
			If _alreadyFetchedManufacturer AndAlso Not value Then
				_manufacturer = Nothing
			End If
			_alreadyFetchedManufacturer = value
		End Set
	End Property

	''' <summary>Gets or sets a value indicating whether if the related property Manufacturer, should return a new instance if the related was not already set
	''' and the FK fields are NULL or pointing to a non-existing entity.</summary>
	<Browsable(False)> _
	Public Property ManufacturerReturnsNewIfNotFound() As Boolean
		Get
			Return _manufacturerReturnsNewIfNotFound
		End Get
		Set
			_manufacturerReturnsNewIfNotFound = value
		End Set
	End Property

	'''<summary>Gets the VendorEntity instance referenced by the property 'Vendor'.</summary>
	<Browsable(False)> _
	Public Overridable Property Vendor() As VendorEntity
		Get	
			Return GetSingleVendor(False)
		End Get
		Set
			' While deserializing, the link is set up on this side directly.
			If Me.IsDeserializing Then
                SetupSyncVendor(value)
			Else
				' Outside deserialization, the change goes through the related entity under the
				' role name "Asset".
				If value Is Nothing Then
                    If _vendor IsNot Nothing Then
                        _vendor.UnsetRelatedEntity(Me, "Asset")
                    End If
				Else
					If _vendor IsNot value Then
                        value.SetRelatedEntity(Me, "Asset")
                    End If
                End If
			End If
		End Set
	End Property

	'''<summary>Gets or sets the AlwaysFetchVendor property.</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchVendor() As Boolean
		Get
			Return _alwaysFetchVendor
		End Get
		Set
			_alwaysFetchVendor = value
		End Set
	End Property

	'''<summary>Gets or sets the AlreadyFetchedVendor property.
	''' Setting it to false will clear the related property Vendor.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedVendor() As Boolean
		Get
			Return _alreadyFetchedVendor
		End Get
		Set
			' Only the reference is dropped. The next read lazy-loads by StrVendorId.
			If _alreadyFetchedVendor AndAlso Not value Then
				_vendor = Nothing
			End If
			_alreadyFetchedVendor = value
		End Set
	End Property

	''' <summary>Gets or sets a value indicating whether if the related property Vendor, should return a new instance if the related was not already set
	''' and the FK fields are NULL or pointing to a non-existing entity.</summary>
	<Browsable(False)> _
	Public Property VendorReturnsNewIfNotFound() As Boolean
		Get
			Return _vendorReturnsNewIfNotFound
		End Get
		Set
			_vendorReturnsNewIfNotFound = value
		End Set
	End Property

	''' <summary>Gets the inheritance hiearchy type of the entity which represents the root of the inheritance hierarchy this entity is a part of. 
	''' Returns None if this entity isn't part of an inheritance hierarchy.</summary>
	<Browsable(false), XmlIgnore()> _
	Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
		Get
			return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
		End Get
	End Property

	''' <summary>
	''' The type value is fixed for this class, as Asset is not part of an inheritance hierarchy.
	''' </summary>
	<Browsable(False), XmlIgnore()> _
	Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
		Get
			Return CInt(LORLETO.MelvoLor.DAL.EntityType.AssetEntity)
		End Get
	End Property

#End Region
	
	''' <summary>Models the structure of the members of this entity. Can be used for a more type-safe way to reference fields, relations etc.</summary>	
	Public NotInheritable Class MemberNames
		''' <summary>Member name AssetStatus</summary>
		Public Shared ReadOnly AssetStatus As String = "AssetStatus"
		''' <summary>Member name AssetType</summary>
		Public Shared ReadOnly AssetType As String = "AssetType"
		''' <summary>Member name Location</summary>
		Public Shared ReadOnly Location As String = "Location"
		''' <summary>Member name Manufacturer</summary>
		Public Shared ReadOnly Manufacturer As String = "Manufacturer"
		''' <summary>Member name Vendor</summary>
		Public Shared ReadOnly Vendor As String = "Vendor"
		''' <summary>Member name AssetDepreciation</summary>
		Public Shared ReadOnly AssetDepreciation As String = "AssetDepreciation"
		''' <summary>Member name AssetPurchaseDetail</summary>
		Public Shared ReadOnly AssetPurchaseDetail As String = "AssetPurchaseDetail"
		''' <summary>Member name AssetWasteDetail</summary>
		Public Shared ReadOnly AssetWasteDetail As String = "AssetWasteDetail"
		''' <summary>Member name CustomerAssetSaleDetail</summary>
		Public Shared ReadOnly CustomerAssetSaleDetail As String = "CustomerAssetSaleDetail"
		''' <summary>Member name AssetPurchaseCollectionViaAssetPurchaseDetail</summary>
		Public Shared ReadOnly AssetPurchaseCollectionViaAssetPurchaseDetail As String = "AssetPurchaseCollectionViaAssetPurchaseDetail"
		''' <summary>Member name AssetWasteCollectionViaAssetWasteDetail</summary>
		Public Shared ReadOnly AssetWasteCollectionViaAssetWasteDetail As String = "AssetWasteCollectionViaAssetWasteDetail"
		''' <summary>Member name CustomerAssetSaleCollectionViaCustomerAssetSaleDetail</summary>
		Public Shared ReadOnly CustomerAssetSaleCollectionViaCustomerAssetSaleDetail As String = "CustomerAssetSaleCollectionViaCustomerAssetSaleDetail"


		''' <summary>
		''' A private constructor prevents instances, so MemberNames is used only for its shared
		''' name strings. These must match the case labels in GetRelationsForField and
		''' SetRelatedEntityProperty.
		''' </summary>
		Private Sub New()
			' no instances
		End Sub
	End Class
End Class
End Namespace
