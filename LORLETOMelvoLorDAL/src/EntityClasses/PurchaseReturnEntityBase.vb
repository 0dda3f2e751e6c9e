Imports System
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.FieldCollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	''' <summary>Base class for the PurchaseReturnEntity class.</summary>
	<Serializable()> _
	Public MustInherit Class PurchaseReturnEntityBase
		Inherits CommonEntityBase


#Region "Class Member Declarations"
		Private WithEvents _purchaseReturnDetail As PurchaseReturnDetailCollection
		Private _alwaysFetchPurchaseReturnDetail, _alreadyFetchedPurchaseReturnDetail As Boolean
		Private WithEvents _inventoryItemCollectionViaPurchaseReturnDetail As InventoryItemCollection
		Private _alwaysFetchInventoryItemCollectionViaPurchaseReturnDetail, _alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail As Boolean
		Private WithEvents _currency As CurrencyEntity
		''' <summary>
		''' The ReturnsNewIfNotFound flags decide what a lazy fetch yields when no related row
		''' exists: a blank entity when True, Nothing when False.
		''' </summary>
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _vendor As VendorEntity
		Private _alwaysFetchVendor, _alreadyFetchedVendor, _vendorReturnsNewIfNotFound As Boolean
		Private WithEvents _warehouse As WarehouseEntity
		Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean

		''' <summary>
		''' These tables are shared by all instances, so a change through CustomProperties or
		''' FieldsCustomProperties affects every PurchaseReturn.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is constructed.</summary>
		Shared Sub New()
			' The shared constructor fills the custom property tables once, before any instance or
			' shared member is used.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			InitClassEmpty(Nothing)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturn which data should be fetched into this PurchaseReturn object</param>
		Public Sub New(ByVal strPurchaseReturnId As String)
			InitClassFetch(strPurchaseReturnId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturn which data should be fetched into this PurchaseReturn object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strPurchaseReturnId As String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strPurchaseReturnId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturn which data should be fetched into this PurchaseReturn object</param>
		''' <param name="validator">The custom validator object for this PurchaseReturnEntity</param>
		Public Sub New(ByVal strPurchaseReturnId As String, ByVal validator As IValidator)
			InitClassFetch(strPurchaseReturnId, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			_purchaseReturnDetail = CType(info.GetValue("_purchaseReturnDetail", GetType(PurchaseReturnDetailCollection)), PurchaseReturnDetailCollection)
			_alwaysFetchPurchaseReturnDetail = info.GetBoolean("_alwaysFetchPurchaseReturnDetail")
			_alreadyFetchedPurchaseReturnDetail = info.GetBoolean("_alreadyFetchedPurchaseReturnDetail")
			_inventoryItemCollectionViaPurchaseReturnDetail = CType(info.GetValue("_inventoryItemCollectionViaPurchaseReturnDetail", GetType(InventoryItemCollection)), InventoryItemCollection)
			_alwaysFetchInventoryItemCollectionViaPurchaseReturnDetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaPurchaseReturnDetail")
			_alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail")
			_currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If (Not _currency Is Nothing) Then
				' The AfterSave handler is attached again to the restored currency, so saves of
				' that entity still reach OnEntityAfterSave after a round trip.
				AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")
			_vendor = CType(info.GetValue("_vendor", GetType(VendorEntity)), VendorEntity)
			If (Not _vendor Is Nothing) Then
				AddHandler _vendor.AfterSave, AddressOf OnEntityAfterSave
			End If
			_vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
			_alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
			_alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")
			_warehouse = CType(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
			If (Not _warehouse Is Nothing) Then
				AddHandler _warehouse.AfterSave, AddressOf OnEntityAfterSave
			End If
			_warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
			_alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
			_alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")

			' Fixup runs only after every member above is restored, because it works on the
			' complete object graph.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor_AfterFixup
			' __LLBLGENPRO_USER_CODE_REGION_END

		End Sub

		''' <summary>Performs the desync setup when a FK field of the current object is changed.</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		''' <remarks>Currently doesn't sync the setup of the entity relations (performing just the Desync part).</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case fieldIndex
				Case CInt(PurchaseReturnFieldIndex.StrVendorId)
					' Changing the FK value drops the loaded Vendor. The related entity is told of
					' the unlink (True), but the FK fields are not reset (False), which would undo
					' the value just written.
					DesetupSyncVendor(True, False)
					' Clearing the flag makes the next read of Vendor fetch the row for the new
					' StrVendorId.
					_alreadyFetchedVendor = False
				Case CInt(PurchaseReturnFieldIndex.StrCurrencyId)
					DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False
				Case CInt(PurchaseReturnFieldIndex.StrWarehouseId)
					DesetupSyncWarehouse(True, False)
					_alreadyFetchedWarehouse = False
				Case Else
					' Field indexes that aren't FKs to Currency, Vendor or Warehouse are left to
					' the base class.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Required stub called when ReadXml() has read in this entity. At this point, all related entities of this entity will be set, if available in the dataset.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After ReadXml an empty collection counts as not fetched, so the first access still
			' queries the database. A non-empty one is taken as complete and is not queried again.
			_alreadyFetchedPurchaseReturnDetail = (_purchaseReturnDetail.Count > 0)
			_alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail = (_inventoryItemCollectionViaPurchaseReturnDetail.Count > 0)
			' A single related entity counts as fetched only if the XML supplied one. Otherwise
			' the next access to Currency lazy-loads it.
			_alreadyFetchedCurrency = (_currency IsNot Nothing)
			_alreadyFetchedVendor = (_vendor IsNot Nothing)
			_alreadyFetchedWarehouse = (_warehouse IsNot Nothing)

		End Sub

		''' <summary>Gets an array of all RelationCollection elements for this entity</summary>
		''' <param name="fieldName">Member name of the field referencing to the DataObjectContainerBase-derived object to get the related data for. This must be a member name and not a database field name</param>
		''' <returns>Requested related EntityCollection or a Nothing if this relation isn't a multi-entity relation.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets an array of all RelationCollection elements for this entity</summary>
		''' <param name="fieldName">Member name of the field referencing to the DataObjectContainerBase-derived object to get the related data for. This must be a member name and not a database field name</param>
		''' <returns>Requested related EntityCollection or a Nothing if this relation isn't a multi-entity relation.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
				' An unknown field name returns an empty RelationCollection, not Nothing. The
				' prefetch properties index (0) into the result, so a misspelt name fails there.
				Select Case fieldName
					Case "Currency"
						toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
					Case "Vendor"
						toReturn.Add(Relations.VendorEntityUsingStrVendorId)
					Case "Warehouse"
						toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseId)
					Case "PurchaseReturnDetail"
						toReturn.Add(Relations.PurchaseReturnDetailEntityUsingStrPurchaseReturnId)
					Case "InventoryItemCollectionViaPurchaseReturnDetail"
						' Join chain for the m:n read. PurchaseReturn (alias
						' "PurchaseReturnEntity__") to PurchaseReturnDetail (alias
						' "PurchaseReturnDetail_") to InventoryItem (no alias). The aliases here,
						' in the filter of GetMultiInventoryItemCollectionViaPurchaseReturnDetail
						' and in the prefetch path must stay in agreement.
						toReturn.Add(Relations.PurchaseReturnDetailEntityUsingStrPurchaseReturnId, "PurchaseReturnEntity__", "PurchaseReturnDetail_", JoinHint.None)
						toReturn.Add(PurchaseReturnDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "PurchaseReturnDetail_", String.Empty, JoinHint.None)
				End Select
			Return toReturn
		End Function

		''' <summary>Involved with serialization. Serializes the nessecary member variables.</summary>
		''' <param name="info">The serialization info to add the values to.</param>
		''' <param name="context">The streaming context.</param>
		''' <remarks>Base method adds the member variables of this class to the object to serialize as well for proper serialization.</remarks>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END

			Dim toReturn As IEntity = Nothing
			Dim collectionToReturn As IEntityCollection = Nothing

			toReturn = Nothing
			collectionToReturn = Nothing

			' An entity marked for deletion is written without its related entities and
			' collections. Only the flags travel, and the matching keys read back as Nothing in
			' the deserialization constructor.
			If Not Me.MarkedForDeletion Then
				collectionToReturn = _purchaseReturnDetail
			End If
			' Key names here must match the names read in the deserialization constructor exactly,
			' since values are looked up by name, not by position.
			info.AddValue("_purchaseReturnDetail", collectionToReturn)
			info.AddValue("_alwaysFetchPurchaseReturnDetail", _alwaysFetchPurchaseReturnDetail)
			info.AddValue("_alreadyFetchedPurchaseReturnDetail", _alreadyFetchedPurchaseReturnDetail)

			collectionToReturn = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToReturn = _inventoryItemCollectionViaPurchaseReturnDetail
			End If
			info.AddValue("_inventoryItemCollectionViaPurchaseReturnDetail", collectionToReturn)
			info.AddValue("_alwaysFetchInventoryItemCollectionViaPurchaseReturnDetail", _alwaysFetchInventoryItemCollectionViaPurchaseReturnDetail)
			info.AddValue("_alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail", _alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail)
			toReturn = Nothing
			If Not Me.MarkedForDeletion Then
				toReturn = _currency
			End If
			info.AddValue("_currency", toReturn)
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)
			toReturn = Nothing
			If Not Me.MarkedForDeletion Then
				toReturn = _vendor
			End If
			info.AddValue("_vendor", toReturn)
			info.AddValue("_vendorReturnsNewIfNotFound", _vendorReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchVendor", _alwaysFetchVendor)
			info.AddValue("_alreadyFetchedVendor", _alreadyFetchedVendor)
			toReturn = Nothing
			If Not Me.MarkedForDeletion Then
				toReturn = _warehouse
			End If
			info.AddValue("_warehouse", toReturn)
			info.AddValue("_warehouseReturnsNewIfNotFound", _warehouseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouse", _alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", _alreadyFetchedWarehouse)

			' The base data is added after this class's members, so the SerializationInfo holds
			' both sets under distinct names.
			MyBase.GetObjectData(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo_AddValues
			' __LLBLGENPRO_USER_CODE_REGION_END

		End Sub

		''' <summary>Sets a related entity property to this entity. Used in deserialization</summary>
		''' <param name="propertyName">Name of property to set</param>
		''' <param name="entity">Entity to set to property</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Currency"
					' The flag is set before the property, because the setter runs
					' SetupSyncCurrency while deserializing, and that passes
					' _alreadyFetchedCurrency on to the sync setup.
					_alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Vendor"
					_alreadyFetchedVendor = True
					Me.Vendor = CType(entity, VendorEntity)
				Case "Warehouse"
					_alreadyFetchedWarehouse = True
					Me.Warehouse = CType(entity, WarehouseEntity)
				Case "PurchaseReturnDetail"
					' The collection counts as fetched even when entity is Nothing, so a return
					' with no detail lines is not queried again after deserialization.
					_alreadyFetchedPurchaseReturnDetail = True
					If Not entity Is Nothing Then
						Me.PurchaseReturnDetail.Add(CType(entity, PurchaseReturnDetailEntity))
					End If
				Case "InventoryItemCollectionViaPurchaseReturnDetail"
					_alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail = True
					If Not entity Is Nothing Then
						Me.InventoryItemCollectionViaPurchaseReturnDetail.Add(CType(entity, InventoryItemEntity))
					End If
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. DOES NOT modify the FK fields, used on this entity, only the sync backreference, if available.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of the field according to which the related entity is set</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "Vendor"
					SetupSyncVendor(relatedEntity)
				Case "Warehouse"
					SetupSyncWarehouse(relatedEntity)
				' Only the 1:n detail collection is handled.
				' InventoryItemCollectionViaPurchaseReturnDetail has no case here and is filled
				' only by its fetch or by SetRelatedEntityProperty.
				Case "PurchaseReturnDetail"
					_purchaseReturnDetail.Add(CType(relatedEntity, PurchaseReturnDetailEntity))
			End Select

		End Sub

		''' <summary>Unsets the related entity property to the entity specified. DOES NOT modify the FK fields, used on this entity, only the sync backreference, if available.</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity</param>
		''' <param name="fieldName">Name of the field according to which the related entity is set</param>
		''' <param name="signalRelatedEntityManyToOne">flag indicating if the related entity whose property is unset, is also to be informed of this unset action, when it's MANY-TO-ONE or ONE-TO-ONE. Default: true. Leave to true for general use,
		''' set to false only when the related entity itself is calling this method.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Currency"
					' No signal back (False), since this call comes from the related side, and the
					' FK field StrCurrencyId is reset (True) because the link is being removed.
					DesetupSyncCurrency(False, True)
				Case "Vendor"
					DesetupSyncVendor(False, True)
				Case "Warehouse"
					DesetupSyncWarehouse(False, True)
				Case "PurchaseReturnDetail"
					' The signal flag is passed through, so the detail entity is told of its
					' removal only when it didn't start the removal itself.
					MyBase.PerformRelatedEntityRemoval(_purchaseReturnDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a list of all directly depending related entities through a many-to-one / one-to-one relation with this entity.
		''' Directly depending means: if this entity gets deleted, the related entity will be deleted as well, according to SQL / relationmanager actions,
		''' or entity logic.</summary>
		''' <returns>List of related entities</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Nothing is deleted along with a purchase return by this entity's logic. The list is
			' always empty.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			Return toReturn
		End Function

		''' <summary>Gets a list of all related entities through a one-to-one/many-to-one relation with this entity. This entity is considered the FK'er in the relation.</summary>
		''' <returns>List of related entities</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' These are the entities this return holds FKs to. Only ones already loaded are
			' listed, and unloaded references are skipped.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			If Not _currency Is Nothing Then
				toReturn.Add(_currency)
			End If
			If Not _vendor Is Nothing Then
				toReturn.Add(_vendor)
			End If
			If Not _warehouse Is Nothing Then
				toReturn.Add(_warehouse)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a list of all related collections which have to be saved to prevent FK violations. 
		''' An example is when this entity has a many-to-many relation with another entity, where the FK's aren't located in
		''' this entity's table, and line items of the many-to-many collection aren't saved yet as the other side isn't saved.</summary>
		''' <returns>List of related collections which are many-to-many related to this entity and have to be saved prior to this
		''' entity being saved</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			' The detail collection is always returned, even when empty or never fetched.
			toReturn.Add(_purchaseReturnDetail)

			Return toReturn
		End Function


		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key value specified </summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturn which data should be fetched into this PurchaseReturn object</param>
		''' <returns>True if the fetch succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseReturnId As String) As Boolean
			Return FetchUsingPK(strPurchaseReturnId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key value specified </summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturn which data should be fetched into this PurchaseReturn object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if the fetch succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseReturnId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strPurchaseReturnId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key value specified </summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturn which data should be fetched into this PurchaseReturn object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse"></param>
		''' <returns>True if the fetch succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseReturnId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' Both FetchUsingPK overloads taking a context end here. A not-found key returns False
			' and doesn't throw.
			Return Fetch(strPurchaseReturnId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key value specified </summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturn which data should be fetched into this PurchaseReturn object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse"></param>
		''' <param name="excludedIncludedFields">The list of fields to exclude or include from the fetch</param>
		''' <returns>True if the fetch succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseReturnId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strPurchaseReturnId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity based on the current primary key values if this entity is persistent. Will reset any modifications made to the entity compared to what's in the persistent storage if the refetch is successful.
		''' Fails if the current primary key value(s) isn't set or if the entity isn't persistent. </summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overrides Function Refetch() As Boolean
			' The refetch uses the PK currently in the field, so a changed but unsaved
			' StrPurchaseReturnId is fetched under its new value.
			Return Fetch(Me.StrPurchaseReturnId, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Test if the fieldIndex field contains the null value if the current entity is fetched. If the entity is new, it will test the initial value of the field.</summary>
		''' <param name="fieldIndex">index of the field</param>
		''' <returns>true if the original field value is null.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PurchaseReturnFieldIndex) As Boolean
			' This reads the field's stored original state, not the current value, so a value set
			' in memory after the fetch doesn't change the result.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Test if the fieldIndex field contains the null value if the current entity is fetched or if the entity is new and the field contains an incoming value through normal .Net methods such as DataGrid binding.</summary>
		''' <param name="fieldIndex">index of the field</param>
		''' <returns>true if the current field value is null.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PurchaseReturnFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the PurchaseReturnEntity as a collection of IEntityRelation objects.</summary>
		''' <returns>A collection of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PurchaseReturnRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'PurchaseReturnDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'PurchaseReturnDetailEntity'</returns>
		Public Function GetMultiPurchaseReturnDetail(ByVal forceFetch As Boolean) As PurchaseReturnDetailCollection
			' The collection's current factory is passed on, so a factory set by an earlier call
			' stays in effect.
			Return GetMultiPurchaseReturnDetail(forceFetch, _purchaseReturnDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'PurchaseReturnDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Function GetMultiPurchaseReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PurchaseReturnDetailCollection
			Return GetMultiPurchaseReturnDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'PurchaseReturnDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of type 'PurchaseReturnDetailEntity'</returns>
		Public Function GetMultiPurchaseReturnDetail(ByVal forceFetch As Boolean, ByVal filter As IPredicateExpression) As PurchaseReturnDetailCollection
			Return GetMultiPurchaseReturnDetail(forceFetch, _purchaseReturnDetail.EntityFactoryToUse, filter)
		End Function

		''' <summary>Retrieves all related entities of type 'PurchaseReturnDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiPurchaseReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As PurchaseReturnDetailCollection
			' The query runs when the collection is unfetched, forced or set to always fetch. It
			' never runs while serializing, deserializing or in design mode, so touching the
			' property from those paths has no database side effect.
			If (Not _alreadyFetchedPurchaseReturnDetail Or forceFetch Or _alwaysFetchPurchaseReturnDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' The collection joins the transaction only once. Adding it again on every call is
				' avoided by the ParticipatesInTransaction check.
				If MyBase.ParticipatesInTransaction AndAlso Not _purchaseReturnDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_purchaseReturnDetail)
				End If
				' Without forceFetch the fetched rows are merged into the collection, so unsaved
				' in-memory detail lines survive. forceFetch clears the collection first and
				' discards them.
				_purchaseReturnDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					' A Nothing factory keeps the one already on the collection. A non-Nothing one
					' stays set for later fetches too.
					_purchaseReturnDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_purchaseReturnDetail.GetMultiManyToOne(Nothing, Me, filter)
				' Reset right after the fetch, so the merge setting applies only to this call and
				' not to later GetMulti calls made directly on the collection.
				_purchaseReturnDetail.SuppressClearInGetMulti = False
				_alreadyFetchedPurchaseReturnDetail = True
			End If
			Return _purchaseReturnDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PurchaseReturnDetail'. These settings will be taken into account
		''' when the property PurchaseReturnDetail is requested or GetMultiPurchaseReturnDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersPurchaseReturnDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These settings only affect the next fetch. A maxNumberOfItemsToReturn of 0 means no
			' limit, and already loaded items are not re-sorted.
			_purchaseReturnDetail.SortClauses = sortClauses
			_purchaseReturnDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'InventoryItemEntity'</returns>
		Public Function GetMultiInventoryItemCollectionViaPurchaseReturnDetail(ByVal forceFetch As Boolean) As InventoryItemCollection
			Return GetMultiInventoryItemCollectionViaPurchaseReturnDetail(forceFetch, _inventoryItemCollectionViaPurchaseReturnDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiInventoryItemCollectionViaPurchaseReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As InventoryItemCollection
			If (Not _alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail Or forceFetch Or _alwaysFetchInventoryItemCollectionViaPurchaseReturnDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _inventoryItemCollectionViaPurchaseReturnDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_inventoryItemCollectionViaPurchaseReturnDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "PurchaseReturnEntity__" must match the start alias used in
				' GetRelationsForField for this field. Otherwise the filter refers to a table that
				' isn't in the join.
				filter.Add(New FieldCompareValuePredicate(PurchaseReturnFields.StrPurchaseReturnId, ComparisonOperator.Equal, Me.StrPurchaseReturnId, "PurchaseReturnEntity__"))
				' Same merge rule as the detail lines: without forceFetch, items already in memory
				' are kept and the query results are merged in.
				_inventoryItemCollectionViaPurchaseReturnDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_inventoryItemCollectionViaPurchaseReturnDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_inventoryItemCollectionViaPurchaseReturnDetail.GetMulti(filter, GetRelationsForField("InventoryItemCollectionViaPurchaseReturnDetail"))
				_inventoryItemCollectionViaPurchaseReturnDetail.SuppressClearInGetMulti = False
				_alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail = True
			End If
			Return _inventoryItemCollectionViaPurchaseReturnDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'InventoryItemCollectionViaPurchaseReturnDetail'. These settings will be taken into account
		''' when the property InventoryItemCollectionViaPurchaseReturnDetail is requested or GetMultiInventoryItemCollectionViaPurchaseReturnDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaPurchaseReturnDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only affects the next fetch. A maxNumberOfItemsToReturn of 0 means no limit.
			_inventoryItemCollectionViaPurchaseReturnDetail.SortClauses = sortClauses
			_inventoryItemCollectionViaPurchaseReturnDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			If (Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As CurrencyEntity
				' When the framework says lazy loading must not happen for this relation, no query
				' runs and fetchResult stays False. The outcome then depends only on
				' CurrencyReturnsNewIfNotFound and the current _currency.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				newEntity = New CurrencyEntity()
				' The new entity joins this entity's transaction before FetchUsingPK, so the read
				' runs on the same connection and transaction as the pending work.
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' With an active context, the context's instance for this currency
						' replaces the freshly fetched one, so one context holds a single object
						' per row.
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				ElseIf _currencyReturnsNewIfNotFound Then
					' This reduces to "performLazyLoading OrElse _currency Is Nothing". With lazy
					' loading off, an existing Currency instance is kept and the blank entity is
					' only used when nothing is loaded yet.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _currency Is Nothing) Then
						Me.Currency = newEntity
					End If
				Else
					' With CurrencyReturnsNewIfNotFound off, a miss unlinks any currency held so
					' far. The property returns Nothing, and the not-found case can be told apart
					' from a real row.
					Me.Currency = Nothing
				End If
				' The flag takes the fetch result, not True, so a miss, or a blank entity handed
				' back by CurrencyReturnsNewIfNotFound, stays unfetched and the next access to
				' Currency queries again.
				_alreadyFetchedCurrency = fetchResult
				' The blank entity was enlisted before the fetch. It leaves the transaction when
				' nothing was read, so the transaction doesn't carry an entity that was never
				' loaded, even when it was handed out as the new-if-not-found result.
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function

		''' <summary>Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleVendor() As VendorEntity
			Return GetSingleVendor(False)
		End Function

		''' <summary>Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleVendor(ByVal forceFetch As Boolean) As VendorEntity
			If (Not _alreadyFetchedVendor Or forceFetch Or _alwaysFetchVendor) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As VendorEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.VendorEntityUsingStrVendorId)
				newEntity = New VendorEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrVendorId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), VendorEntity)
					End If
					Me.Vendor = newEntity
				ElseIf _vendorReturnsNewIfNotFound Then
					' Reduces to "performLazyLoading OrElse _vendor Is Nothing". With lazy loading
					' off, a vendor already set is not replaced by the blank one.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _vendor Is Nothing) Then
						Me.Vendor = newEntity
					End If
				Else
					Me.Vendor = Nothing
				End If
				' Same rule as Currency. A miss leaves _alreadyFetchedVendor False, so every
				' access to Vendor retries the query until a row is found.
				_alreadyFetchedVendor = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _vendor
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(False)
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse(ByVal forceFetch As Boolean) As WarehouseEntity
			If (Not _alreadyFetchedWarehouse Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As WarehouseEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseId)
				newEntity = New WarehouseEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrWarehouseId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), WarehouseEntity)
					End If
					Me.Warehouse = newEntity
				ElseIf _warehouseReturnsNewIfNotFound Then
					' Reduces to "performLazyLoading OrElse _warehouse Is Nothing". With lazy
					' loading off, a warehouse already set is kept.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _warehouse Is Nothing) Then
						Me.Warehouse = newEntity
					End If
				Else
					Me.Warehouse = Nothing
				End If
				' Same rule as Currency. A miss leaves _alreadyFetchedWarehouse False, so every
				' access to Warehouse retries the query.
				_alreadyFetchedWarehouse = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _warehouse
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The collections always exist and get the context. The single related entities get it
			' only when loaded.
			_purchaseReturnDetail.ActiveContext = MyBase.ActiveContext
			_inventoryItemCollectionViaPurchaseReturnDetail.ActiveContext = MyBase.ActiveContext
			If Not _currency Is Nothing Then
				_currency.ActiveContext = MyBase.ActiveContext
			End If
			If Not _vendor Is Nothing Then
				_vendor.ActiveContext = MyBase.ActiveContext
			End If
			If Not _warehouse Is Nothing Then
				_warehouse.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As DaoClasses.PurchaseReturnDAO = CType(CreateDAOInstance(), DaoClasses.PurchaseReturnDAO)
			' The insert writes only this entity's fields. Related entities and collections are
			' not saved by this call.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As DaoClasses.PurchaseReturnDAO = CType(CreateDAOInstance(), DaoClasses.PurchaseReturnDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As DaoClasses.PurchaseReturnDAO = CType(CreateDAOInstance(), DaoClasses.PurchaseReturnDAO)
			' The update applies only where updateRestriction holds, which lets a concurrency
			' check make it affect no row and return False.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' Fields are created and IsNew is set before InitClassMembers, so code run from
			' OnInitClassMembersComplete sees a complete new entity.
			OnInitializing()
			MyBase.Fields = CreateFields()
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or Nothing</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Keys match the member names used in GetRelationsForField and MemberNames. Values may
			' be Nothing for related entities not loaded.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Currency", _currency)
			toReturn.Add("Vendor", _vendor)
			toReturn.Add("Warehouse", _warehouse)
			toReturn.Add("PurchaseReturnDetail", _purchaseReturnDetail)
			toReturn.Add("InventoryItemCollectionViaPurchaseReturnDetail", _inventoryItemCollectionViaPurchaseReturnDetail)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturn which data should be fetched into this PurchaseReturn object</param>
		''' <param name="validator">The validator object for this PurchaseReturnEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strPurchaseReturnId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			InitClassMembers()
			MyBase.Fields = CreateFields()
			' Fields exist before Fetch because Fetch writes the PK into them. InitClassMembers
			' runs first here, the reverse of InitClassEmpty.
			Dim wasSuccesful As Boolean = Fetch(strPurchaseReturnId, prefetchPathToUse, Nothing, Nothing)
			' A missing row leaves the entity new, with the requested PK already in its field, so
			' a later save inserts under that key.
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' The detail collection is told its containing entity, so items added to it get linked
			' to this return. The m:n inventory collection gets no such link.
			_purchaseReturnDetail = New PurchaseReturnDetailCollection(New PurchaseReturnDetailEntityFactory())
			_purchaseReturnDetail.SetContainingEntityInfo(Me, "PurchaseReturn")
			_alwaysFetchPurchaseReturnDetail = False
			_alreadyFetchedPurchaseReturnDetail = False
			_inventoryItemCollectionViaPurchaseReturnDetail = New InventoryItemCollection(New InventoryItemEntityFactory())
			_alwaysFetchInventoryItemCollectionViaPurchaseReturnDetail = False
			_alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail = False
			_currency = Nothing
			' ReturnsNewIfNotFound starts True for all three single relations, so by default a
			' missing related row yields a blank entity, not Nothing.
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = False
			_alreadyFetchedCurrency = False
			_vendor = Nothing
			_vendorReturnsNewIfNotFound = True
			_alwaysFetchVendor = False
			_alreadyFetchedVendor = False
			_warehouse = Nothing
			_warehouseReturnsNewIfNotFound = True
			_alwaysFetchWarehouse = False
			_alreadyFetchedWarehouse = False

			' Dependency injection runs after every member is set, so injected code sees the
			' initial state.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Every mapped field gets its own empty dictionary. Keys must match the field property
			' names, and adding a name twice throws.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPurchaseReturnId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorPurchaseNumber", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionDiscount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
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

		''' <summary>Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The index array lists StrCurrencyId as the FK field to reset when resetFKFields is
			' True.
			MyBase.PerformDesetupSyncRelatedEntity(_currency, AddressOf OnCurrencyPropertyChanged, "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "PurchaseReturn", resetFKFields, New Integer() {CInt(PurchaseReturnFieldIndex.StrCurrencyId)})
			' _currency is cleared after teardown, because PerformDesetupSyncRelatedEntity
			' receives the old instance and needs it to detach the handler.
			_currency = Nothing
		End Sub

		''' <summary>setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Setting the same instance again does nothing, which avoids unlinking and relinking
			' an entity that is already in place.
			If Not _currency Is relatedEntity Then
				' The old currency is unlinked with a signal to it and with FK reset, before the
				' new one is stored and synced.
				DesetupSyncCurrency(True, True)
				_currency = CType(relatedEntity, CurrencyEntity)
				' The current _alreadyFetchedCurrency value is handed to the sync setup, so
				' callers that need a fetched state set the flag before calling here.
				MyBase.PerformSetupSyncRelatedEntity(_currency, AddressOf OnCurrencyPropertyChanged, "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No property of the related currency triggers any action. The handler exists only to
			' be passed to the sync setup and teardown.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _vendor</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncVendor(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_vendor, AddressOf OnVendorPropertyChanged, "Vendor", Relations.VendorEntityUsingStrVendorId, True, signalRelatedEntity, "PurchaseReturn", resetFKFields, New Integer() {CInt(PurchaseReturnFieldIndex.StrVendorId)})
			' Cleared after teardown, which needs the old instance to detach
			' OnVendorPropertyChanged.
			_vendor = Nothing
		End Sub

		''' <summary>setups the sync logic for member _vendor</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncVendor(ByVal relatedEntity As IEntity)
			If Not _vendor Is relatedEntity Then
				' The old vendor is unlinked with a signal and with StrVendorId reset before the
				' new one is synced in.
				DesetupSyncVendor(True, True)
				_vendor = CType(relatedEntity, VendorEntity)
				MyBase.PerformSetupSyncRelatedEntity(_vendor, AddressOf OnVendorPropertyChanged, "Vendor", Relations.VendorEntityUsingStrVendorId, True, _alreadyFetchedVendor, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnVendorPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _warehouse</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_warehouse, AddressOf OnWarehousePropertyChanged, "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, signalRelatedEntity, "PurchaseReturn", resetFKFields, New Integer() {CInt(PurchaseReturnFieldIndex.StrWarehouseId)})
			' Cleared after teardown, which needs the old instance to detach
			' OnWarehousePropertyChanged.
			_warehouse = Nothing
		End Sub

		''' <summary>setups the sync logic for member _warehouse</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
			If Not _warehouse Is relatedEntity Then
				' The old warehouse is unlinked with a signal and with StrWarehouseId reset before
				' the new one is synced in.
				DesetupSyncWarehouse(True, True)
				_warehouse = CType(relatedEntity, WarehouseEntity)
				MyBase.PerformSetupSyncRelatedEntity(_warehouse, AddressOf OnWarehousePropertyChanged, "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, _alreadyFetchedWarehouse, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnWarehousePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Fetches the entity from the persistent storage. Fetch simply reads the entity into an EntityFields object.</summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturn which data should be fetched into this PurchaseReturn object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <param name="excludedIncludedFields">The list of fields to exclude or include from the fetch</param>
		''' <returns>True if succeeded, False otherwise.</returns>
		Private Function Fetch(ByVal strPurchaseReturnId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' OnFetchComplete runs in Finally, so it fires even when the DAO throws. The exception
			' still propagates to the caller.
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The PK is forced into the field before the fetch, bypassing read-only and change
				' checks, because the DAO reads the key to fetch by from the entity's own fields.
				MyBase.Fields(CInt(PurchaseReturnFieldIndex.StrPurchaseReturnId)).ForcedCurrentValueWrite(strPurchaseReturnId)
				' A row that isn't found doesn't throw. It leaves the fields in a non-fetched
				' state, which the next line reports as False.
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				Return (MyBase.Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
		End Function


		''' <summary>Gets (or creates) a concrete DAO instance which performs all persistence specific behavior for a PurchaseReturnEntity instance.</summary>
		''' <returns></returns>
		Protected Overrides Function CreateDAOInstance() As IDao
				Return DAOFactory.CreatePurchaseReturnDAO()
		End Function

		''' <summary>Creates a new instance of the EntityFactory related to this entity</summary>
		''' <returns></returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
				Return New PurchaseReturnEntityFactory()
		End Function

		''' <summary>Gets the relations object which contains the relation objects which represent the relations to other entities</summary>
		Public Shared ReadOnly Property Relations as PurchaseReturnRelations
			Get
				Return New PurchaseReturnRelations()
			End Get
		End Property

		''' <summary>Gets the custom properties for this entity type</summary>
		Public Shared ReadOnly Property CustomProperties as Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PurchaseReturnDetailEntity' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseReturnDetail as IPrefetchPathElement
			Get
				' (0) takes the single relation GetRelationsForField returns for a 1:n or m:1
				' field name.
				Return New PrefetchPathElement(New PurchaseReturnDetailCollection(), _
							CType(GetRelationsForField("PurchaseReturnDetail")(0), IEntityRelation), _
							CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnDetailEntity), 0, _
							Nothing, Nothing, Nothing, "PurchaseReturnDetail", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'InventoryItemEntity' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaPurchaseReturnDetail as IPrefetchPathElement
			Get
				' Relations builds a new PurchaseReturnRelations on every call. SetAliases
				' therefore changes only this path element's relation object and leaves other
				' callers' relations unaliased.
				Dim relationObject As IEntityRelation = Relations.PurchaseReturnDetailEntityUsingStrPurchaseReturnId
				' The alias "PurchaseReturnDetail_" must equal the alias the detail entity carries
				' in GetRelationsForField("InventoryItemCollectionViaPurchaseReturnDetail"), so
				' that both halves of the m:n path join on the same table.
				relationObject.SetAliases(String.Empty, "PurchaseReturnDetail_")
				Return New PrefetchPathElement(New InventoryItemCollection(), _
					relationObject, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.InventoryItemEntity), 0, _
					Nothing, Nothing, GetRelationsForField("InventoryItemCollectionViaPurchaseReturnDetail"), "InventoryItemCollectionViaPurchaseReturnDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CurrencyEntity' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency as IPrefetchPathElement
			Get
				' The currency prefetch is a many-to-one element. At most one currency is attached
				' per purchase return.
				Return New PrefetchPathElement(New CurrencyCollection(), _
							CType(GetRelationsForField("Currency")(0), IEntityRelation), _
							CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, _
							Nothing, Nothing, Nothing, "Currency", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'VendorEntity' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathVendor as IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New VendorCollection(), _
							CType(GetRelationsForField("Vendor")(0), IEntityRelation), _
							CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorEntity), 0, _
							Nothing, Nothing, Nothing, "Vendor", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'WarehouseEntity' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathWarehouse as IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New WarehouseCollection(), _
							CType(GetRelationsForField("Warehouse")(0), IEntityRelation), _
							CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.WarehouseEntity), 0, _
							Nothing, Nothing, Nothing, "Warehouse", RelationType.ManyToOne)
			End Get
		End Property


		''' <summary>Gets a value indicating the inheritance hierarchy type of this entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets a value indicating if this entity is a subtype in an inheritance structure.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Gets a value indicating the LLBLGenProEntityTypeValue for this entity instance.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnEntity)
			End Get
		End Property

		''' <summary> The name of this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "PurchaseReturnEntity"
			End Get
		End Property

		''' <summary>Gets the custom properties for this entity type</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the field custom properties for this entity type</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the field custom properties for this entity's fields. The returned dictionary contains per fieldname a collection of custom property key-values.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the value of the CntId field<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."cntId"<br/>
		''' Data type: Int32<br/>
		''' Field Length: 4<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: True</li>
		''' <li>Is Part Of PK: True</li>
		''' <li>Is Identity: True</li>
		''' <li>Is NullableType: False</li>
		''' </ul></remarks>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Identity column. It has no setter, and its value is only known after the row
				' exists in the database.
				Return CType(GetValue(0, True), Integer)
			End Get
		End Property


		''' <summary>Gets or sets the StrPurchaseReturnId field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."Str_PurchaseReturn_ID"<br/>
		''' Data type: String<br/>
		''' Field Length: 15<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: True</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrPurchaseReturnId() As String
			Get
				Return CType(GetValue(1, True), String)
			End Get
			Set(value As String)
				' The field index passed to GetValue/SetValue must match PurchaseReturnFieldIndex.
				' Indexes 0 to 22 cover the 23 mapped fields.
				SetValue(1, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the DtmDate field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."dtmDate"<br/>
		''' Data type: DateTime<br/>
		''' Field Length: 8<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property DtmDate() As Date
			Get
				Return CType(GetValue(2, True), Date)
			End Get
			Set(value As Date)
				SetValue(2, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the StrVendorId field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."Str_Vendor_ID"<br/>
		''' Data type: String<br/>
		''' Field Length: 15<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: True</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrVendorId() As String
			Get
				Return CType(GetValue(3, True), String)
			End Get
			Set(value As String)
				' StrVendorId has index 3, the FK whose change PerformDesyncSetupFKFieldChange
				' reacts to by dropping a loaded Vendor.
				SetValue(3, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the StrOriginalDocument field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."Str_Original_Document"<br/>
		''' Data type: String<br/>
		''' Field Length: 50<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrOriginalDocument() As String
			Get
				Return CType(GetValue(4, True), String)
			End Get
			Set(value As String)
				SetValue(4, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the StrOriginalDocumentType field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."Str_Original_Document_Type"<br/>
		''' Data type: String<br/>
		''' Field Length: 50<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrOriginalDocumentType() As String
			Get
				Return CType(GetValue(5, True), String)
			End Get
			Set(value As String)
				SetValue(5, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the StrCurrencyId field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."Str_Currency_ID"<br/>
		''' Data type: String<br/>
		''' Field Length: 15<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: True</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrCurrencyId() As String
			Get
				Return CType(GetValue(6, True), String)
			End Get
			Set(value As String)
				' StrCurrencyId has index 6, the FK whose change drops a loaded Currency.
				SetValue(6, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the DecExchangeRate field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."dec_Exchange_Rate"<br/>
		''' Data type: Double<br/>
		''' Field Length: 8<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property DecExchangeRate() As Double
			Get
				Return CType(GetValue(7, True), Double)
			End Get
			Set(value As Double)
				SetValue(7, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the StrRemarks field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."Str_Remarks"<br/>
		''' Data type: String<br/>
		''' Field Length: 50<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(GetValue(8, True), String)
			End Get
			Set(value As String)
				SetValue(8, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the StrWarehouseId field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."Str_Warehouse_ID"<br/>
		''' Data type: String<br/>
		''' Field Length: 15<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: True</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrWarehouseId() As String
			Get
				Return CType(GetValue(9, True), String)
			End Get
			Set(value As String)
				' StrWarehouseId has index 9, the FK whose change drops a loaded Warehouse.
				SetValue(9, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the StrVendorPurchaseNumber field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."Str_Vendor_Purchase_Number"<br/>
		''' Data type: String<br/>
		''' Field Length: 15<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrVendorPurchaseNumber() As String
			Get
				Return CType(GetValue(10, True), String)
			End Get
			Set(value As String)
				SetValue(10, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the DecTransactionDiscount field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."Dec_Transaction_Discount"<br/>
		''' Data type: Double<br/>
		''' Field Length: 8<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property DecTransactionDiscount() As Double
			Get
				Return CType(GetValue(11, True), Double)
			End Get
			Set(value As Double)
				SetValue(11, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the BlnPosted field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."bln_Posted"<br/>
		''' Data type: Boolean<br/>
		''' Field Length: 1<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(GetValue(12, True), Boolean)
			End Get
			Set(value As Boolean)
				SetValue(12, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the DtmPostedDate field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."dtm_Posted_Date"<br/>
		''' Data type: Nullable`1(Of DateTime)<br/>
		''' Field Length: 8<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: True</li>
		''' </ul></remarks>
		Public Overridable Property DtmPostedDate() As Nullable(Of Date)
			Get
				' GetValue is called with False, so a database NULL comes back as Nothing instead
				' of a type default, and the property returns an empty Nullable.
				Dim lu_dtmpostedDate As Object = GetValue(13, False)
				if lu_dtmpostedDate Is Nothing then
					Return CType(Nothing, Nullable(Of Date))
				else
					Return CType(lu_dtmpostedDate, Nullable(Of Date))
				end if
			End Get
			Set(value As Nullable(Of Date))
				SetValue(13, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the StrGeneralLedgerId field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."Str_General_Ledger_ID"<br/>
		''' Data type: String<br/>
		''' Field Length: 15<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CType(GetValue(14, True), String)
			End Get
			Set(value As String)
				SetValue(14, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the BlnAllocated field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."bln_Allocated"<br/>
		''' Data type: Boolean<br/>
		''' Field Length: 1<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(GetValue(15, True), Boolean)
			End Get
			Set(value As Boolean)
				SetValue(15, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the DecAmountAllocated field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."dec_Amount_Allocated"<br/>
		''' Data type: Double<br/>
		''' Field Length: 8<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CType(GetValue(16, True), Double)
			End Get
			Set(value As Double)
				SetValue(16, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the BlnVoid field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."bln_void"<br/>
		''' Data type: Boolean<br/>
		''' Field Length: 1<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(GetValue(17, True), Boolean)
			End Get
			Set(value As Boolean)
				SetValue(17, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the SintRecVer field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."sint_Rec_Ver"<br/>
		''' Data type: Int16<br/>
		''' Field Length: 2<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue(18, True), Short)
			End Get
			Set(value As Short)
				SetValue(18, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the DtmDateEntered field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."dtm_Date_Entered"<br/>
		''' Data type: DateTime<br/>
		''' Field Length: 8<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property DtmDateEntered() As Date
			Get
				Return CType(GetValue(19, True), Date)
			End Get
			Set(value As Date)
				SetValue(19, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the StrUserName field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."str_User_Name"<br/>
		''' Data type: String<br/>
		''' Field Length: 20<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(20, True), String)
			End Get
			Set(value As String)
				SetValue(20, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the StrTerminalName field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."str_Terminal_Name"<br/>
		''' Data type: String<br/>
		''' Field Length: 50<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(21, True), String)
			End Get
			Set(value As String)
				SetValue(21, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the StrVer field.<br/><br/></summary>
		''' <remarks>Mapped on  table field: "tblPurchaseReturn"."str_ver"<br/>
		''' Data type: String<br/>
		''' Field Length: 10<br/>
		''' Properties of this field:<br/><ul>
		''' <li>Is Read Only: False</li>
		''' <li>Is Part Of PK: False</li>
		''' <li>Is Part Of FK: False</li>
		''' <li>Is Nullable: False</li>
		''' </ul></remarks>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(22, True), String)
			End Get
			Set(value As String)
				SetValue(22, value, True)
			End Set
		End Property


		''' <summary>Gets the multi-value collection with the related entities of type PurchaseReturnDetailEntity over the 1:n relationship FK_tblPurchaseReturnDetail_tblPurchaseReturn</summary>
		Public Overridable ReadOnly Property PurchaseReturnDetail() As PurchaseReturnDetailCollection
			Get
				' Reading the property can run a query. Repeated reads return the same collection
				' without a query once fetched, unless AlwaysFetchPurchaseReturnDetail is set.
				Return GetMultiPurchaseReturnDetail(False)
			End Get
		End Property


		''' <summary>Gets / sets a value indicating whether the collection property 'PurchaseReturnDetail' should always be refetched from persistent storage, even if it's already fetched in memory. </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseReturnDetail() As Boolean
			Get
				Return _alwaysFetchPurchaseReturnDetail 
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchaseReturnDetail = Value
			End Set
		End Property
		
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseReturnDetail() As Boolean
			Get
				Return _alreadyFetchedPurchaseReturnDetail 
			End Get
			Set(ByVal value As Boolean)
				' Only a change from True to False clears the collection. Setting False on an
				' unfetched collection keeps its items.
				If _alreadyFetchedPurchaseReturnDetail AndAlso Not value AndAlso (Not _purchaseReturnDetail Is Nothing) Then
					_purchaseReturnDetail.Clear()
				End If
				_alreadyFetchedPurchaseReturnDetail = Value
			End Set
		End Property
		Public Overridable ReadOnly Property InventoryItemCollectionViaPurchaseReturnDetail() As InventoryItemCollection
			Get
				' Read-only view of inventory items reached through the detail lines. Reading it
				' can run the joined query.
				Return GetMultiInventoryItemCollectionViaPurchaseReturnDetail(False)
			End Get
		End Property


		''' <summary>Gets / sets a value indicating whether the collection property 'InventoryItemCollectionViaPurchaseReturnDetail' should always be refetched from persistent storage, even if it's already fetched in memory. </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItemCollectionViaPurchaseReturnDetail() As Boolean
			Get
				Return _alwaysFetchInventoryItemCollectionViaPurchaseReturnDetail 
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchInventoryItemCollectionViaPurchaseReturnDetail = Value
			End Set
		End Property
		
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail() As Boolean
			Get
				Return _alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail 
			End Get
			Set(ByVal value As Boolean)
				' Only a change from True to False clears the m:n collection. Setting True never
				' loads anything.
				If _alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail AndAlso Not value AndAlso (Not _inventoryItemCollectionViaPurchaseReturnDetail Is Nothing) Then
					_inventoryItemCollectionViaPurchaseReturnDetail.Clear()
				End If
				_alreadyFetchedInventoryItemCollectionViaPurchaseReturnDetail = Value
			End Set
		End Property

		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				' Reading this property can run a database query, per the rules in
				' GetSingleCurrency.
				Return GetSingleCurrency(False)
			End Get
			Set(ByVal value As CurrencyEntity)
				' During deserialization the link is wired directly, without going through the
				' related entity. Outside it, the change is routed through the related currency's
				' Set/UnsetRelatedEntity.
				If IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					' Assigning Nothing while no currency is loaded does nothing. StrCurrencyId is
					' left unchanged in that case.
					If value Is Nothing Then
						If Not _currency Is Nothing Then
							_currency.UnsetRelatedEntity(Me, "PurchaseReturn")
						End If
					Else
						' Assigning the instance already held does nothing.
						If _currency IsNot value Then
							value.SetRelatedEntity(Me, "PurchaseReturn")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency 
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrency = Value
			End Set
		End Property
		
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency 
			End Get
			Set(ByVal value As Boolean)
				' Going from fetched to not fetched drops the loaded currency, so the next read
				' refetches it. Setting True never loads anything.
				If _alreadyFetchedCurrency AndAlso Not value Then
					_currency = Nothing
				End If
				_alreadyFetchedCurrency = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound 
			End Get
			Set(ByVal value As Boolean)
				_currencyReturnsNewIfNotFound = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Overridable Property Vendor() As VendorEntity
			Get
				Return GetSingleVendor(False)
			End Get
			Set(ByVal value As VendorEntity)
				' During deserialization the link is wired directly. Otherwise the change goes
				' through the related vendor's Set/UnsetRelatedEntity.
				If IsDeserializing Then
					SetupSyncVendor(value)
				Else
					If value Is Nothing Then
						If Not _vendor Is Nothing Then
							_vendor.UnsetRelatedEntity(Me, "PurchaseReturn")
						End If
					Else
						If _vendor IsNot value Then
							value.SetRelatedEntity(Me, "PurchaseReturn")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchVendor() As Boolean
			Get
				Return _alwaysFetchVendor 
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchVendor = Value
			End Set
		End Property
		
		<Browsable(False)> _
		Public Property AlreadyFetchedVendor() As Boolean
			Get
				Return _alreadyFetchedVendor 
			End Get
			Set(ByVal value As Boolean)
				' Going from fetched to not fetched drops the loaded vendor. The next read of
				' Vendor refetches it.
				If _alreadyFetchedVendor AndAlso Not value Then
					_vendor = Nothing
				End If
				_alreadyFetchedVendor = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property VendorReturnsNewIfNotFound() As Boolean
			Get
				Return _vendorReturnsNewIfNotFound 
			End Get
			Set(ByVal value As Boolean)
				_vendorReturnsNewIfNotFound = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				Return GetSingleWarehouse(False)
			End Get
			Set(ByVal value As WarehouseEntity)
				' During deserialization the link is wired directly. Otherwise the change goes
				' through the related warehouse's Set/UnsetRelatedEntity.
				If IsDeserializing Then
					SetupSyncWarehouse(value)
				Else
					If value Is Nothing Then
						If Not _warehouse Is Nothing Then
							_warehouse.UnsetRelatedEntity(Me, "PurchaseReturn")
						End If
					Else
						If _warehouse IsNot value Then
							value.SetRelatedEntity(Me, "PurchaseReturn")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				Return _alwaysFetchWarehouse 
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchWarehouse = Value
			End Set
		End Property
		
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				Return _alreadyFetchedWarehouse 
			End Get
			Set(ByVal value As Boolean)
				' Going from fetched to not fetched drops the loaded warehouse. The next read of
				' Warehouse refetches it.
				If _alreadyFetchedWarehouse AndAlso Not value Then
					_warehouse = Nothing
				End If
				_alreadyFetchedWarehouse = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property WarehouseReturnsNewIfNotFound() As Boolean
			Get
				Return _warehouseReturnsNewIfNotFound 
			End Get
			Set(ByVal value As Boolean)
				_warehouseReturnsNewIfNotFound = Value
			End Set
		End Property

		''' <summary>Member names class for this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Currency</summary>
			Public Shared ReadOnly Currency As String = "Currency"
			''' <summary>Member name Vendor</summary>
			Public Shared ReadOnly Vendor As String = "Vendor"
			''' <summary>Member name Warehouse</summary>
			Public Shared ReadOnly Warehouse As String = "Warehouse"
			''' <summary>Member name PurchaseReturnDetail</summary>
			Public Shared ReadOnly PurchaseReturnDetail As String = "PurchaseReturnDetail"
			''' <summary>Member name InventoryItemCollectionViaPurchaseReturnDetail</summary>
			Public Shared ReadOnly InventoryItemCollectionViaPurchaseReturnDetail As String = "InventoryItemCollectionViaPurchaseReturnDetail"
			''' <summary>
			''' The private constructor stops instantiation. The class only holds the shared name
			''' constants.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class

End Namespace
