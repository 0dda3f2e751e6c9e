Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses

	''' <summary>Entity base class which represents the base class for the entity 'Purchase'.</summary>
	<Serializable()> _
	Public MustInherit Class PurchaseEntityBase
		Inherits CommonEntityBase

		Private WithEvents _purchaseCost As PurchaseCostCollection
		Private _alwaysFetchPurchaseCost, _alreadyFetchedPurchaseCost As Boolean
		Private WithEvents _purchaseDetail As PurchaseDetailCollection
		Private _alwaysFetchPurchaseDetail, _alreadyFetchedPurchaseDetail As Boolean
		Private WithEvents _currencyCollectionViaPurchaseCost As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaPurchaseCost, _alreadyFetchedCurrencyCollectionViaPurchaseCost As Boolean
		Private WithEvents _inventoryItemCollectionViaPurchaseDetail As InventoryItemCollection
		Private _alwaysFetchInventoryItemCollectionViaPurchaseDetail, _alreadyFetchedInventoryItemCollectionViaPurchaseDetail As Boolean
		Private WithEvents _purchaseCostTypeCollectionViaPurchaseCost As PurchaseCostTypeCollection
		Private _alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost, _alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost As Boolean
		Private WithEvents _vendorCollectionViaPurchaseCost As VendorCollection
		Private _alwaysFetchVendorCollectionViaPurchaseCost, _alreadyFetchedVendorCollectionViaPurchaseCost As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _vendor As VendorEntity
		Private _alwaysFetchVendor, _alreadyFetchedVendor, _vendorReturnsNewIfNotFound As Boolean
		Private WithEvents _warehouse As WarehouseEntity
		Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Constructors"

		''' <summary>
		''' Initializes the shared custom property tables.
		''' </summary>
		Shared Sub New()
			' Runs once per type before first use, so the shared tables exist before any instance
			' reads them.
			Call SetupCustomPropertyHashtables()

		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="PurchaseEntityBase"/> class.
		''' </summary>
		Public Sub New()

			' A fresh entity: IsNew is True and no validator is set.
			Me.InitClassEmpty(Nothing)

		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="PurchaseEntityBase"/> class.
		''' </summary>
		''' <param name="strPurchaseId">PK value for Purchase which data should be fetched into this Purchase object</param>
		Public Sub New(ByVal strPurchaseId As System.String)


			' When no row has this key, the instance stays marked as new.
			Me.InitClassFetch(strPurchaseId, Nothing, Nothing)

		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="PurchaseEntityBase"/> class.
		''' </summary>
		''' <param name="strPurchaseId">PK value for Purchase which data should be fetched into this Purchase object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strPurchaseId As System.String, ByVal prefetchPathToUse As IPrefetchPath)


			Me.InitClassFetch(strPurchaseId, Nothing, prefetchPathToUse)

		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="PurchaseEntityBase"/> class.
		''' </summary>
		''' <param name="strPurchaseId">PK value for Purchase which data should be fetched into this Purchase object</param>
		''' <param name="validator">The custom validator object for this PurchaseEntity</param>
		Public Sub New(ByVal strPurchaseId As System.String, ByVal validator As IValidator)


			Me.InitClassFetch(strPurchaseId, validator, Nothing)

		End Sub

		''' <summary>
		''' Protected constructor, for deserialization
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Keys must match the names written in GetObjectData exactly. SerializationInfo looks
			' values up by name, so the read order need not follow the write order. Each of these
			' members comes back as Nothing if the entity was marked for deletion when it was
			' serialized.
			Me._purchaseCost = CType(info.GetValue("_purchaseCost", GetType(PurchaseCostCollection)), PurchaseCostCollection)
			Me._alwaysFetchPurchaseCost = info.GetBoolean("_alwaysFetchPurchaseCost")
			Me._alreadyFetchedPurchaseCost = info.GetBoolean("_alreadyFetchedPurchaseCost")
			Me._purchaseDetail = CType(info.GetValue("_purchaseDetail", GetType(PurchaseDetailCollection)), PurchaseDetailCollection)
			Me._alwaysFetchPurchaseDetail = info.GetBoolean("_alwaysFetchPurchaseDetail")
			Me._alreadyFetchedPurchaseDetail = info.GetBoolean("_alreadyFetchedPurchaseDetail")
			Me._currencyCollectionViaPurchaseCost = CType(info.GetValue("_currencyCollectionViaPurchaseCost", GetType(CurrencyCollection)), CurrencyCollection)
			Me._alwaysFetchCurrencyCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchCurrencyCollectionViaPurchaseCost")
			Me._alreadyFetchedCurrencyCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaPurchaseCost")
			Me._inventoryItemCollectionViaPurchaseDetail = CType(info.GetValue("_inventoryItemCollectionViaPurchaseDetail", GetType(InventoryItemCollection)), InventoryItemCollection)
			Me._alwaysFetchInventoryItemCollectionViaPurchaseDetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaPurchaseDetail")
			Me._alreadyFetchedInventoryItemCollectionViaPurchaseDetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaPurchaseDetail")
			Me._purchaseCostTypeCollectionViaPurchaseCost = CType(info.GetValue("_purchaseCostTypeCollectionViaPurchaseCost", GetType(PurchaseCostTypeCollection)), PurchaseCostTypeCollection)
			Me._alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost")
			Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost")
			Me._vendorCollectionViaPurchaseCost = CType(info.GetValue("_vendorCollectionViaPurchaseCost", GetType(VendorCollection)), VendorCollection)
			Me._alwaysFetchVendorCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchVendorCollectionViaPurchaseCost")
			Me._alreadyFetchedVendorCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedVendorCollectionViaPurchaseCost")
			Me._currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			' Only the single related entities get an AfterSave handler attached here; the
			' collections get none.
			If (Not Me._currency Is Nothing) Then
				AddHandler Me._currency.AfterSave, New EventHandler(AddressOf OnEntityAfterSave)
			End If
			Me._currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			Me._alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			Me._alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")
			Me._vendor = CType(info.GetValue("_vendor", GetType(VendorEntity)), VendorEntity)
			If (Not Me._vendor Is Nothing) Then
				AddHandler Me._vendor.AfterSave, New EventHandler(AddressOf OnEntityAfterSave)
			End If
			Me._vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
			Me._alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
			Me._alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")
			Me._warehouse = CType(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
			If (Not Me._warehouse Is Nothing) Then
				AddHandler Me._warehouse.AfterSave, New EventHandler(AddressOf OnEntityAfterSave)
			End If
			Me._warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
			Me._alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
			Me._alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")


			' Runs after every member is restored, so the fixup sees the whole related graph.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		End Sub

#End Region


		''' <summary> Performs Relation field value changes which have to be handled on the level of this Entity. </summary>
		''' <param name="fieldIndex">Index of field of which the value was changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' An FK field was changed directly, so the linked entity no longer matches the key. It
			' is unlinked, and its fetched flag is cleared so the next read loads the entity for
			' the new key. resetFKFields is False so the value just written is kept.
			Select Case CType(fieldIndex, PurchaseFieldIndex)
				Case PurchaseFieldIndex.StrVendorId
					Me.DesetupSyncVendor(True, False)
					Me._alreadyFetchedVendor = False

				Case PurchaseFieldIndex.StrCurrencyId
					Me.DesetupSyncCurrency(True, False)
					Me._alreadyFetchedCurrency = False

				Case PurchaseFieldIndex.StrWarehouseId
					Me.DesetupSyncWarehouse(True, False)
					Me._alreadyFetchedWarehouse = False

				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>
		''' Gets the inheritance info provider instance of the project this entity instance is located in.
		''' </summary>
		''' <returns>Ready to use inheritance info provider instance.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>
		''' Performs any required post-XML reading action.
		''' </summary>
		Protected Overrides Sub PostReadXmlFixups()

			' Flags are rebuilt from what the XML contained: an empty collection or a missing
			' single entity counts as not fetched. For example, XML with zero PurchaseCost rows
			' leaves the flag False, and the next access to PurchaseCost queries the database.
			Me._alreadyFetchedPurchaseCost = (Me._purchaseCost.Count > 0)
			Me._alreadyFetchedPurchaseDetail = (Me._purchaseDetail.Count > 0)
			Me._alreadyFetchedCurrencyCollectionViaPurchaseCost = (Me._currencyCollectionViaPurchaseCost.Count > 0)
			Me._alreadyFetchedInventoryItemCollectionViaPurchaseDetail = (Me._inventoryItemCollectionViaPurchaseDetail.Count > 0)
			Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = (Me._purchaseCostTypeCollectionViaPurchaseCost.Count > 0)
			Me._alreadyFetchedVendorCollectionViaPurchaseCost = (Me._vendorCollectionViaPurchaseCost.Count > 0)
			Me._alreadyFetchedCurrency = (Not Me._currency Is Nothing)
			Me._alreadyFetchedVendor = (Not Me._vendor Is Nothing)
			Me._alreadyFetchedWarehouse = (Not Me._warehouse Is Nothing)
		End Sub

		''' <summary> Returns the relations for the property with the name specified.</summary>
		''' <param name="fieldName">Name of the field.</param>
		''' <returns>RelationCollection for the fieldname specified. Empty if not found.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return PurchaseEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary> Returns the relations for the property with the name specified.</summary>
		''' <param name="fieldName">Name of the field.</param>
		''' <returns>RelationCollection for the fieldname specified. Empty if not found.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection
			' Names must match MemberNames and the property names. An unknown name falls to Case
			' Else and yields an empty collection, not an error.
			Select Case fieldName
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Vendor"
					toReturn.Add(Relations.VendorEntityUsingStrVendorId)
				Case "Warehouse"
					toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseId)
				Case "PurchaseCost"
					toReturn.Add(Relations.PurchaseCostEntityUsingStrPurchaseId)
				Case "PurchaseDetail"
					toReturn.Add(Relations.PurchaseDetailEntityUsingStrPurchaseId)
				Case "CurrencyCollectionViaPurchaseCost"
					' Two hops. The first joins Purchase (alias "PurchaseEntity__") to
					' PurchaseCost (alias "PurchaseCost_"). The second joins from PurchaseCost_ to
					' Currency, and the end entity gets no alias. The middle alias must be
					' identical in both adds.
					toReturn.Add(Relations.PurchaseCostEntityUsingStrPurchaseId, "PurchaseEntity__", "PurchaseCost_", JoinHint.None)
					toReturn.Add(PurchaseCostEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseCost_", String.Empty, JoinHint.None)
				Case "InventoryItemCollectionViaPurchaseDetail"
					' Same two-hop shape through PurchaseDetail_ to InventoryItem.
					' "PurchaseEntity__" must match the filter in
					' GetMultiInventoryItemCollectionViaPurchaseDetail.
					toReturn.Add(Relations.PurchaseDetailEntityUsingStrPurchaseId, "PurchaseEntity__", "PurchaseDetail_", JoinHint.None)
					toReturn.Add(PurchaseDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "PurchaseDetail_", String.Empty, JoinHint.None)
				Case "PurchaseCostTypeCollectionViaPurchaseCost"
					toReturn.Add(Relations.PurchaseCostEntityUsingStrPurchaseId, "PurchaseEntity__", "PurchaseCost_", JoinHint.None)
					toReturn.Add(PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId, "PurchaseCost_", String.Empty, JoinHint.None)
				Case "VendorCollectionViaPurchaseCost"
					toReturn.Add(Relations.PurchaseCostEntityUsingStrPurchaseId, "PurchaseEntity__", "PurchaseCost_", JoinHint.None)
					toReturn.Add(PurchaseCostEntityBase.Relations.VendorEntityUsingStrVendorId, "PurchaseCost_", String.Empty, JoinHint.None)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>Serializes the member fields of this entity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)

			' Serialize the 'persistent' classvariables
			Dim toBeSerializedCollection As IEntityCollection = Nothing
			Dim toBeSerializedEntity As IEntity = Nothing
			toBeSerializedCollection = Nothing
			' A purchase marked for deletion is written without its related collections and
			' entities. Nothing is stored under each key instead, and the deserializing
			' constructor restores Nothing for that member.
			If Not Me.MarkedForDeletion Then
				toBeSerializedCollection = Me._purchaseCost
			End If
			info.AddValue("_purchaseCost", toBeSerializedCollection)
			info.AddValue("_alwaysFetchPurchaseCost", Me._alwaysFetchPurchaseCost)
			info.AddValue("_alreadyFetchedPurchaseCost", Me._alreadyFetchedPurchaseCost)
			toBeSerializedCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerializedCollection = Me._purchaseDetail
			End If
			info.AddValue("_purchaseDetail", toBeSerializedCollection)
			info.AddValue("_alwaysFetchPurchaseDetail", Me._alwaysFetchPurchaseDetail)
			info.AddValue("_alreadyFetchedPurchaseDetail", Me._alreadyFetchedPurchaseDetail)
			toBeSerializedCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerializedCollection = Me._currencyCollectionViaPurchaseCost
			End If
			info.AddValue("_currencyCollectionViaPurchaseCost", toBeSerializedCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaPurchaseCost", Me._alwaysFetchCurrencyCollectionViaPurchaseCost)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaPurchaseCost", Me._alreadyFetchedCurrencyCollectionViaPurchaseCost)
			toBeSerializedCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerializedCollection = Me._inventoryItemCollectionViaPurchaseDetail
			End If
			info.AddValue("_inventoryItemCollectionViaPurchaseDetail", toBeSerializedCollection)
			info.AddValue("_alwaysFetchInventoryItemCollectionViaPurchaseDetail", Me._alwaysFetchInventoryItemCollectionViaPurchaseDetail)
			info.AddValue("_alreadyFetchedInventoryItemCollectionViaPurchaseDetail", Me._alreadyFetchedInventoryItemCollectionViaPurchaseDetail)
			toBeSerializedCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerializedCollection = Me._purchaseCostTypeCollectionViaPurchaseCost
			End If
			info.AddValue("_purchaseCostTypeCollectionViaPurchaseCost", toBeSerializedCollection)
			info.AddValue("_alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost", Me._alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost)
			info.AddValue("_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost", Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost)
			toBeSerializedCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerializedCollection = Me._vendorCollectionViaPurchaseCost
			End If
			info.AddValue("_vendorCollectionViaPurchaseCost", toBeSerializedCollection)
			info.AddValue("_alwaysFetchVendorCollectionViaPurchaseCost", Me._alwaysFetchVendorCollectionViaPurchaseCost)
			info.AddValue("_alreadyFetchedVendorCollectionViaPurchaseCost", Me._alreadyFetchedVendorCollectionViaPurchaseCost)
			toBeSerializedEntity = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerializedEntity = Me._currency
			End If
			info.AddValue("_currency", toBeSerializedEntity)
			info.AddValue("_currencyReturnsNewIfNotFound", Me._currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", Me._alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", Me._alreadyFetchedCurrency)
			toBeSerializedEntity = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerializedEntity = Me._vendor
			End If
			info.AddValue("_vendor", toBeSerializedEntity)
			info.AddValue("_vendorReturnsNewIfNotFound", Me._vendorReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchVendor", Me._alwaysFetchVendor)
			info.AddValue("_alreadyFetchedVendor", Me._alreadyFetchedVendor)
			toBeSerializedEntity = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerializedEntity = Me._warehouse
			End If
			info.AddValue("_warehouse", toBeSerializedEntity)
			info.AddValue("_warehouseReturnsNewIfNotFound", Me._warehouseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouse", Me._alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", Me._alreadyFetchedWarehouse)

			' Base class data is added after this entity's own members.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by data-binding and by the O/R mapper to update related entities in the graph when an entity is saved.
		''' Not to be used by user code.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' Property names must match MemberNames; an unknown name is ignored.
			Select Case propertyName
				Case "Currency"
					' Marked as fetched first, so the link set below is not replaced by a lazy
					' load on the next read.
					Me._alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Vendor"
					Me._alreadyFetchedVendor = True
					Me.Vendor = CType(entity, VendorEntity)
				Case "Warehouse"
					Me._alreadyFetchedWarehouse = True
					Me.Warehouse = CType(entity, WarehouseEntity)
				Case "PurchaseCost"
					' The flag is set before Me.PurchaseCost is read. The getter therefore does
					' not query the database for the collection being filled, unless
					' AlwaysFetchPurchaseCost is set. With entity Nothing the flag is still set
					' and nothing is added.
					Me._alreadyFetchedPurchaseCost = True
					If Not entity Is Nothing Then
						Me.PurchaseCost.Add(CType(entity, PurchaseCostEntity))
					End If
				Case "PurchaseDetail"
					Me._alreadyFetchedPurchaseDetail = True
					If Not entity Is Nothing Then
						Me.PurchaseDetail.Add(CType(entity, PurchaseDetailEntity))
					End If
				Case "CurrencyCollectionViaPurchaseCost"
					Me._alreadyFetchedCurrencyCollectionViaPurchaseCost = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaPurchaseCost.Add(CType(entity, CurrencyEntity))
					End If
				Case "InventoryItemCollectionViaPurchaseDetail"
					Me._alreadyFetchedInventoryItemCollectionViaPurchaseDetail = True
					If Not entity Is Nothing Then
						Me.InventoryItemCollectionViaPurchaseDetail.Add(CType(entity, InventoryItemEntity))
					End If
				Case "PurchaseCostTypeCollectionViaPurchaseCost"
					Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = True
					If Not entity Is Nothing Then
						Me.PurchaseCostTypeCollectionViaPurchaseCost.Add(CType(entity, PurchaseCostTypeEntity))
					End If
				Case "VendorCollectionViaPurchaseCost"
					Me._alreadyFetchedVendorCollectionViaPurchaseCost = True
					If Not entity Is Nothing Then
						Me.VendorCollectionViaPurchaseCost.Add(CType(entity, VendorEntity))
					End If
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified.</summary>
		''' <remarks>Used by data-binding and by the O/R mapper to update related entities in the graph when an entity is saved.
		''' Not to be used by user code.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Called from the related side to complete a link. Only the three n:1 relations and
			' the two 1:n collections are handled; the via-collections have no case and are
			' ignored. Collections are filled through their fields, bypassing the lazy load of the
			' properties.
			Select Case fieldName
				Case "Currency"
					Me.SetupSyncCurrency(relatedEntity)
				Case "Vendor"
					Me.SetupSyncVendor(relatedEntity)
				Case "Warehouse"
					Me.SetupSyncWarehouse(relatedEntity)
				Case "PurchaseCost"
					Me._purchaseCost.Add(CType(relatedEntity, PurchaseCostEntity))
				Case "PurchaseDetail"
					Me._purchaseDetail.Add(CType(relatedEntity, PurchaseDetailEntity))
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property which matches with the name specified, including possible back references in the related entity.</summary>
		''' <remarks>Used by the O/R mapper to clean up related entities when they're no longer referenced by this entity.
		''' Not to be used by user code.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' resetFKFields True clears the FK field. signalRelatedEntity False keeps the call
			' from going back to the related entity, which started the unlink.
			Select Case fieldName
				Case "Currency"
					Me.DesetupSyncCurrency(False, True)
				Case "Vendor"
					Me.DesetupSyncVendor(False, True)
				Case "Warehouse"
					Me.DesetupSyncWarehouse(False, True)
				Case "PurchaseCost"
					' The 1:n children are removed through the base class, which receives
					' signalRelatedEntityManyToOne unchanged.
					MyBase.PerformRelatedEntityRemoval(Me._purchaseCost, relatedEntity, signalRelatedEntityManyToOne)
				Case "PurchaseDetail"
					MyBase.PerformRelatedEntityRemoval(Me._purchaseDetail, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields). These
		''' entities will have to be persisted after this entity during a recursive save.</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always empty; the 1:n children are returned by GetMemberEntityCollections.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields). These
		''' entities will have to be persisted before this entity during a recursive save.</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Only entities actually linked are listed. Per the summary, they are saved before
			' this purchase so that their keys exist for its FK fields.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			If Not Me._currency Is Nothing Then
				toReturn.Add(Me._currency)
			End If
			If Not Me._vendor Is Nothing Then
				toReturn.Add(Me._vendor)
			End If
			If Not Me._warehouse Is Nothing Then
				toReturn.Add(Me._warehouse)
			End If
			Return toReturn
		End Function

		''' <summary>Gets the related entity collections of this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity, which are the related entity collections</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()

			' Only the two 1:n collections are listed; the via-collections are not.
			Call toReturn.Add(Me._purchaseCost)
			Call toReturn.Add(Me._purchaseDetail)
			Return toReturn
		End Function

		''' <summary>
		''' Retrieves the entity using a PK value.
		''' </summary>
		''' <param name="strPurchaseId">PK value for Purchase which data should be fetched into this Purchase object.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strPurchaseId As System.String) As Boolean
			' Every overload ends in Fetch, with Nothing for each argument it leaves out.
			Return FetchUsingPK(strPurchaseId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Retrieves the entity using a PK value.
		''' </summary>
		''' <param name="strPurchaseId">PK value for Purchase which data should be fetched into this Purchase object.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strPurchaseId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strPurchaseId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>
		''' Retrieves the entity using a PK value and the specified context.
		''' </summary>
		''' <param name="strPurchaseId">PK value for Purchase which data should be fetched into this Purchase object.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strPurchaseId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strPurchaseId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>
		''' Retrieves the entity using a PK value and the specified context. This method takes in an ExcludeIncludeFieldsList object, which specifies
		''' what fields to include / exclude from fetch.
		''' </summary>
		''' <param name="strPurchaseId">PK value for Purchase which data should be fetched into this Purchase object.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to use in the fetch query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strPurchaseId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strPurchaseId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches this entity from the persistent storage. Any changes made to this instance will be rolled back to the current values in the database.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the current value of StrPurchaseId, so a key edited since the last fetch is the
			' one looked up.
			Return Fetch(Me.StrPurchaseId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Determines whether the original field value is null.</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		''' <returns>true if the field is null; otherwise, false.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PurchaseFieldIndex) As Boolean
			' Reads IsNull on the field itself, while TestCurrentFieldValueForNull checks the
			' value the entity holds now.
			Return Me.Fields(CType(fieldIndex, Integer)).IsNull
		End Function

		''' <summary>Determines whether the current value of the specified field is Null.</summary>
		''' <param name="fieldIndex">Index of the field to test.</param>
		''' <returns>true if the value of the field is null, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PurchaseFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CType(fieldIndex, Integer))
		End Function

		''' <summary> Returns all IEntityRelation implementations which are available for this entity. </summary>
		''' <returns>IEntityRelation implementations for all relations this entity has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PurchaseRelations().GetAllRelations()
		End Function

		''' <summary> Retrieves the related entities of type 'PurchaseCost' (relation '1:n').</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean) As PurchaseCostCollection
			' Passes the collection's current factory, so one set by an earlier call stays in use.
			Return GetMultiPurchaseCost(forceFetch, Me._purchaseCost.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'PurchaseCost' (relation '1:n').</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <param name="entityFactoryToUse">IEntityFactory implementation which will be used to produce new related entities of type 'PurchaseCostEntity'.</param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PurchaseCostCollection
			Return GetMultiPurchaseCost(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'PurchaseCost' (relation '1:n').</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <param name="Filter">Extra filter to limit the amount of PurchaseCostEntity entities fetched.</param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As PurchaseCostCollection
			Return GetMultiPurchaseCost(forceFetch, Me._purchaseCost.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves the related entities of type 'PurchaseCost' (relation '1:n').</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <param name="entityFactoryToUse">IEntityFactory implementation which will be used to produce new related entities of type 'PurchaseCostEntity'.</param>
		''' <param name="Filter">Extra filter to limit the amount of PurchaseCostEntity entities fetched.</param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Overridable Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As PurchaseCostCollection
			' A load happens when the collection was never fetched, when a refetch is forced, or
			' when AlwaysFetchPurchaseCost is set. During serialization, deserialization or design
			' mode the current content is returned without a query.
			If ((Not Me._alreadyFetchedPurchaseCost) Or forceFetch Or Me._alwaysFetchPurchaseCost) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
				' The collection's query joins the transaction this entity already takes part in.
				' The check keeps it from being enlisted twice.
				If Me.ParticipatesInTransaction AndAlso (Not Me._purchaseCost.ParticipatesInTransaction) Then
					Me.Transaction.Add(Me._purchaseCost)
				End If
				' With forceFetch False the collection is not cleared before the query, so
				' entities already in it stay next to the fetched ones. With forceFetch True it is
				' cleared first and its content replaced.
				Me._purchaseCost.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					' The factory is stored on the collection. It therefore stays in effect for
					' later loads through the overloads that pass the collection's current
					' factory.
					Me._purchaseCost.EntityFactoryToUse = entityFactoryToUse
				End If
				' Only this purchase is supplied as a parent entity; the other parent slots are
				' Nothing, and Filter narrows the rows further.
				Me._purchaseCost.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Filter)
				' Reset right after the call so that later GetMulti calls made directly on the
				' collection clear it as usual.
				Me._purchaseCost.SuppressClearInGetMulti = False
				' Set only after the query returns. If GetMultiManyToOne throws, the flag keeps
				' its old value and the next access tries again.
				Me._alreadyFetchedPurchaseCost = True
			End If
			Return Me._purchaseCost
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PurchaseCost'. These settings will be taken into account
		''' when the property PurchaseCost is requested or GetMultiPurchaseCost is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass Nothing if no sorting is required.</param>
		Public Overridable Sub SetCollectionParametersPurchaseCost(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._purchaseCost.SortClauses = sortClauses
			' set the limit
			Me._purchaseCost.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entities of type 'PurchaseDetail' (relation '1:n').</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Function GetMultiPurchaseDetail(ByVal forceFetch As Boolean) As PurchaseDetailCollection
			Return GetMultiPurchaseDetail(forceFetch, Me._purchaseDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'PurchaseDetail' (relation '1:n').</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <param name="entityFactoryToUse">IEntityFactory implementation which will be used to produce new related entities of type 'PurchaseDetailEntity'.</param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Function GetMultiPurchaseDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PurchaseDetailCollection
			Return GetMultiPurchaseDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves the related entities of type 'PurchaseDetail' (relation '1:n').</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <param name="Filter">Extra filter to limit the amount of PurchaseDetailEntity entities fetched.</param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Function GetMultiPurchaseDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As PurchaseDetailCollection
			Return GetMultiPurchaseDetail(forceFetch, Me._purchaseDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves the related entities of type 'PurchaseDetail' (relation '1:n').</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <param name="entityFactoryToUse">IEntityFactory implementation which will be used to produce new related entities of type 'PurchaseDetailEntity'.</param>
		''' <param name="Filter">Extra filter to limit the amount of PurchaseDetailEntity entities fetched.</param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Overridable Function GetMultiPurchaseDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As PurchaseDetailCollection
			If ((Not Me._alreadyFetchedPurchaseDetail) Or forceFetch Or Me._alwaysFetchPurchaseDetail) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso (Not Me._purchaseDetail.ParticipatesInTransaction) Then
					Me.Transaction.Add(Me._purchaseDetail)
				End If
				' Same merge rule as PurchaseCost: without forceFetch the rows already in the
				' collection are kept.
				Me._purchaseDetail.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._purchaseDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Only this purchase is supplied as a parent; the other parent slot is Nothing.
				Me._purchaseDetail.GetMultiManyToOne(Nothing, Me, Filter)
				Me._purchaseDetail.SuppressClearInGetMulti = False
				Me._alreadyFetchedPurchaseDetail = True
			End If
			Return Me._purchaseDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PurchaseDetail'. These settings will be taken into account
		''' when the property PurchaseDetail is requested or GetMultiPurchaseDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass Nothing if no sorting is required.</param>
		Public Overridable Sub SetCollectionParametersPurchaseDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._purchaseDetail.SortClauses = sortClauses
			' set the limit
			Me._purchaseDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entities of type 'CurrencyEntity' via the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseCost_.StrPurchaseId
		''' PurchaseCost_.StrCurrencyId - (n:1) - CurrencyEntity.StrCurrencyId (multi-step).</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Function GetMultiCurrencyCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As CurrencyCollection
			' Passes the collection's current factory, so one set by an earlier call stays in use.
			Return GetMultiCurrencyCollectionViaPurchaseCost(forceFetch, Me._currencyCollectionViaPurchaseCost.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entities of type 'CurrencyEntity' via the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseCost_.StrPurchaseId
		''' PurchaseCost_.StrCurrencyId - (n:1) - CurrencyEntity.StrCurrencyId (multi-step).</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <param name="entityFactoryToUse">IEntityFactory implementation which will be used to produce new related entities.</param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			If ((Not Me._alreadyFetchedCurrencyCollectionViaPurchaseCost) Or forceFetch Or Me._alwaysFetchCurrencyCollectionViaPurchaseCost) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso (Not Me._currencyCollectionViaPurchaseCost.ParticipatesInTransaction) Then
					Me.Transaction.Add(Me._currencyCollectionViaPurchaseCost)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "PurchaseEntity__" must be the one given to the Purchase side of the
				' first hop in GetRelationsForField. With another alias the predicate would name a
				' table that is not in the join.
				filter.Add(New FieldCompareValuePredicate(PurchaseFields.StrPurchaseId, ComparisonOperator.Equal, Me.StrPurchaseId, "PurchaseEntity__"))
				' As for the 1:n collections, existing content is kept unless forceFetch is True.
				Me._currencyCollectionViaPurchaseCost.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._currencyCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
				End If
				' GetRelationsForField builds a new RelationCollection on every call, so the joins
				' used here cannot have been altered by another caller.
				Me._currencyCollectionViaPurchaseCost.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaPurchaseCost"))
				Me._currencyCollectionViaPurchaseCost.SuppressClearInGetMulti = False
				Me._alreadyFetchedCurrencyCollectionViaPurchaseCost = True
			End If
			Return Me._currencyCollectionViaPurchaseCost
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaPurchaseCost'. These settings will be taken into account
		''' when the property CurrencyCollectionViaPurchaseCost is requested or GetMultiCurrencyCollectionViaPurchaseCost is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass Nothing if no sorting is required.</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._currencyCollectionViaPurchaseCost.SortClauses = sortClauses
			' set the limit
			Me._currencyCollectionViaPurchaseCost.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entities of type 'InventoryItemEntity' via the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseDetail_.StrPurchaseId
		''' PurchaseDetail_.StrProductId - (n:1) - InventoryItem_.StrProductId (multi-step).</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Function GetMultiInventoryItemCollectionViaPurchaseDetail(ByVal forceFetch As Boolean) As InventoryItemCollection
			Return GetMultiInventoryItemCollectionViaPurchaseDetail(forceFetch, Me._inventoryItemCollectionViaPurchaseDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entities of type 'InventoryItemEntity' via the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseDetail_.StrPurchaseId
		''' PurchaseDetail_.StrProductId - (n:1) - InventoryItem_.StrProductId (multi-step).</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <param name="entityFactoryToUse">IEntityFactory implementation which will be used to produce new related entities.</param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Overridable Function GetMultiInventoryItemCollectionViaPurchaseDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As InventoryItemCollection
			If ((Not Me._alreadyFetchedInventoryItemCollectionViaPurchaseDetail) Or forceFetch Or Me._alwaysFetchInventoryItemCollectionViaPurchaseDetail) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso (Not Me._inventoryItemCollectionViaPurchaseDetail.ParticipatesInTransaction) Then
					Me.Transaction.Add(Me._inventoryItemCollectionViaPurchaseDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(PurchaseFields.StrPurchaseId, ComparisonOperator.Equal, Me.StrPurchaseId, "PurchaseEntity__"))
				Me._inventoryItemCollectionViaPurchaseDetail.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._inventoryItemCollectionViaPurchaseDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._inventoryItemCollectionViaPurchaseDetail.GetMulti(filter, GetRelationsForField("InventoryItemCollectionViaPurchaseDetail"))
				Me._inventoryItemCollectionViaPurchaseDetail.SuppressClearInGetMulti = False
				Me._alreadyFetchedInventoryItemCollectionViaPurchaseDetail = True
			End If
			Return Me._inventoryItemCollectionViaPurchaseDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'InventoryItemCollectionViaPurchaseDetail'. These settings will be taken into account
		''' when the property InventoryItemCollectionViaPurchaseDetail is requested or GetMultiInventoryItemCollectionViaPurchaseDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass Nothing if no sorting is required.</param>
		Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaPurchaseDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._inventoryItemCollectionViaPurchaseDetail.SortClauses = sortClauses
			' set the limit
			Me._inventoryItemCollectionViaPurchaseDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entities of type 'PurchaseCostTypeEntity' via the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseCost_.StrPurchaseId
		''' PurchaseCost_.StrPurchaseCostTypeId - (n:1) - PurchaseCostType_.StrPurchaseCostTypeId (multi-step).</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Function GetMultiPurchaseCostTypeCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As PurchaseCostTypeCollection
			Return GetMultiPurchaseCostTypeCollectionViaPurchaseCost(forceFetch, Me._purchaseCostTypeCollectionViaPurchaseCost.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entities of type 'PurchaseCostTypeEntity' via the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseCost_.StrPurchaseId
		''' PurchaseCost_.StrPurchaseCostTypeId - (n:1) - PurchaseCostType_.StrPurchaseCostTypeId (multi-step).</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <param name="entityFactoryToUse">IEntityFactory implementation which will be used to produce new related entities.</param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Overridable Function GetMultiPurchaseCostTypeCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PurchaseCostTypeCollection
			If ((Not Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost) Or forceFetch Or Me._alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso (Not Me._purchaseCostTypeCollectionViaPurchaseCost.ParticipatesInTransaction) Then
					Me.Transaction.Add(Me._purchaseCostTypeCollectionViaPurchaseCost)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(PurchaseFields.StrPurchaseId, ComparisonOperator.Equal, Me.StrPurchaseId, "PurchaseEntity__"))
				Me._purchaseCostTypeCollectionViaPurchaseCost.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._purchaseCostTypeCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._purchaseCostTypeCollectionViaPurchaseCost.GetMulti(filter, GetRelationsForField("PurchaseCostTypeCollectionViaPurchaseCost"))
				Me._purchaseCostTypeCollectionViaPurchaseCost.SuppressClearInGetMulti = False
				Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = True
			End If
			Return Me._purchaseCostTypeCollectionViaPurchaseCost
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PurchaseCostTypeCollectionViaPurchaseCost'. These settings will be taken into account
		''' when the property PurchaseCostTypeCollectionViaPurchaseCost is requested or GetMultiPurchaseCostTypeCollectionViaPurchaseCost is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass Nothing if no sorting is required.</param>
		Public Overridable Sub SetCollectionParametersPurchaseCostTypeCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._purchaseCostTypeCollectionViaPurchaseCost.SortClauses = sortClauses
			' set the limit
			Me._purchaseCostTypeCollectionViaPurchaseCost.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entities of type 'VendorEntity' via the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseCost_.StrPurchaseId
		''' PurchaseCost_.StrVendorId - (n:1) - Vendor_.StrVendorId (multi-step).</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Function GetMultiVendorCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As VendorCollection
			Return GetMultiVendorCollectionViaPurchaseCost(forceFetch, Me._vendorCollectionViaPurchaseCost.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entities of type 'VendorEntity' via the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseCost_.StrPurchaseId
		''' PurchaseCost_.StrVendorId - (n:1) - Vendor_.StrVendorId (multi-step).</summary>
		''' <param name="forceFetch">When set to true, will force a refetch of the data of this Purchase </param>
		''' <param name="entityFactoryToUse">IEntityFactory implementation which will be used to produce new related entities.</param>
		''' <returns>Filled collection with the related entities.</returns>
		Public Overridable Function GetMultiVendorCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCollection
			If ((Not Me._alreadyFetchedVendorCollectionViaPurchaseCost) Or forceFetch Or Me._alwaysFetchVendorCollectionViaPurchaseCost) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso (Not Me._vendorCollectionViaPurchaseCost.ParticipatesInTransaction) Then
					Me.Transaction.Add(Me._vendorCollectionViaPurchaseCost)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(PurchaseFields.StrPurchaseId, ComparisonOperator.Equal, Me.StrPurchaseId, "PurchaseEntity__"))
				Me._vendorCollectionViaPurchaseCost.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._vendorCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._vendorCollectionViaPurchaseCost.GetMulti(filter, GetRelationsForField("VendorCollectionViaPurchaseCost"))
				Me._vendorCollectionViaPurchaseCost.SuppressClearInGetMulti = False
				Me._alreadyFetchedVendorCollectionViaPurchaseCost = True
			End If
			Return Me._vendorCollectionViaPurchaseCost
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaPurchaseCost'. These settings will be taken into account
		''' when the property VendorCollectionViaPurchaseCost is requested or GetMultiVendorCollectionViaPurchaseCost is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass Nothing if no sorting is required.</param>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			Me._vendorCollectionViaPurchaseCost.SortClauses = sortClauses
			' set the limit
			Me._vendorCollectionViaPurchaseCost.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			If ((Not Me._alreadyFetchedCurrency) Or forceFetch Or Me._alwaysFetchCurrency) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
				Dim foundResult As Boolean = False
				' When this is False no query is made. foundResult then stays False and the
				' outcome falls to the not-found branches below.
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				' The instance is created before the lookup so one object can either receive the
				' fetched row or serve as the empty placeholder when CurrencyReturnsNewIfNotFound
				' is True.
				Dim currencyInstance As CurrencyEntity = New CurrencyEntity()

				If (Me.ParticipatesInTransaction) Then
					' Enlisting the instance makes its FetchUsingPK run on this entity's
					' transaction. It is removed again below when nothing was found, so an unused
					' instance does not stay in the transaction.
					Me.Transaction.Add(currencyInstance)
				End If

				foundResult = False
				If (performLazyLoading) Then
					foundResult = currencyInstance.FetchUsingPK(Me.StrCurrencyId)
				End If
				If (foundResult) Then
					If (Not Me.ActiveContext Is Nothing) Then
						' With an active context, the instance the context holds for this row
						' replaces the one just fetched. Entities sharing the context then share
						' one CurrencyEntity per row.
						currencyInstance = CType(Me.ActiveContext.[Get](currencyInstance), CurrencyEntity)
					End If
					Me.Currency = currencyInstance
				ElseIf (Me._currencyReturnsNewIfNotFound) Then
					' This reduces to "a lookup ran, or nothing is linked yet". After a lookup
					' that missed, the link is replaced by the new empty CurrencyEntity. When no
					' lookup was made, an entity already linked is kept and only an empty slot is
					' filled.
					If (performLazyLoading OrElse (Not performLazyLoading AndAlso Me._currency Is Nothing)) Then
						Me.Currency = currencyInstance
					End If
				Else
					' Assigning Nothing through the property unlinks any current currency. With
					' CurrencyReturnsNewIfNotFound False, a miss therefore leaves this purchase
					' with no currency at all.
					Me.Currency = Nothing
				End If
				' The flag follows the lookup, not the assignment. After a miss it stays False
				' even if an empty instance was just linked, so the next read queries the database
				' again.
				Me._alreadyFetchedCurrency = foundResult
				If (Me.ParticipatesInTransaction AndAlso (Not foundResult)) Then
					Me.Transaction.Remove(currencyInstance)
				End If

			End If
			Return Me._currency
		End Function


		''' <summary> Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleVendor() As VendorEntity
			Return GetSingleVendor(False)
		End Function

		''' <summary> Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleVendor(ByVal forceFetch As Boolean) As VendorEntity
			If ((Not Me._alreadyFetchedVendor) Or forceFetch Or Me._alwaysFetchVendor) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
				Dim foundResult As Boolean = False
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.VendorEntityUsingStrVendorId)
				Dim vendorInstance As VendorEntity = New VendorEntity()

				If (Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(vendorInstance)
				End If

				foundResult = False
				If (performLazyLoading) Then
					foundResult = vendorInstance.FetchUsingPK(Me.StrVendorId)
				End If
				If (foundResult) Then
					If (Not Me.ActiveContext Is Nothing) Then
						vendorInstance = CType(Me.ActiveContext.[Get](vendorInstance), VendorEntity)
					End If
					Me.Vendor = vendorInstance
				ElseIf (Me._vendorReturnsNewIfNotFound) Then
					' Same rule as for the currency: a miss after a lookup links the empty
					' VendorEntity, while with no lookup an already linked vendor is kept.
					If (performLazyLoading OrElse (Not performLazyLoading AndAlso Me._vendor Is Nothing)) Then
						Me.Vendor = vendorInstance
					End If
				Else
					Me.Vendor = Nothing
				End If
				' Stays False after a miss, so the next read of Vendor queries again.
				Me._alreadyFetchedVendor = foundResult
				If (Me.ParticipatesInTransaction AndAlso (Not foundResult)) Then
					Me.Transaction.Remove(vendorInstance)
				End If

			End If
			Return Me._vendor
		End Function


		''' <summary> Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(False)
		End Function

		''' <summary> Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse(ByVal forceFetch As Boolean) As WarehouseEntity
			If ((Not Me._alreadyFetchedWarehouse) Or forceFetch Or Me._alwaysFetchWarehouse) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
				Dim foundResult As Boolean = False
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseId)
				Dim warehouseInstance As WarehouseEntity = New WarehouseEntity()

				If (Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(warehouseInstance)
				End If

				foundResult = False
				If (performLazyLoading) Then
					foundResult = warehouseInstance.FetchUsingPK(Me.StrWarehouseId)
				End If
				If (foundResult) Then
					If (Not Me.ActiveContext Is Nothing) Then
						warehouseInstance = CType(Me.ActiveContext.[Get](warehouseInstance), WarehouseEntity)
					End If
					Me.Warehouse = warehouseInstance
				ElseIf (Me._warehouseReturnsNewIfNotFound) Then
					' Same rule as for the currency: a miss after a lookup links the empty
					' WarehouseEntity, while with no lookup an already linked warehouse is kept.
					If (performLazyLoading OrElse (Not performLazyLoading AndAlso Me._warehouse Is Nothing)) Then
						Me.Warehouse = warehouseInstance
					End If
				Else
					Me.Warehouse = Nothing
				End If
				' Stays False after a miss, so the next read of Warehouse queries again.
				Me._alreadyFetchedWarehouse = foundResult
				If (Me.ParticipatesInTransaction AndAlso (Not foundResult)) Then
					Me.Transaction.Remove(warehouseInstance)
				End If

			End If
			Return Me._warehouse
		End Function

		''' <summary>Adds the internal Entity collections and single related Entities to the Active Context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The collections always exist once InitClassMembers has run; the single entities are
			' updated only when linked.
			Me._purchaseCost.ActiveContext = Me.ActiveContext
			Me._purchaseDetail.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaPurchaseCost.ActiveContext = Me.ActiveContext
			Me._inventoryItemCollectionViaPurchaseDetail.ActiveContext = Me.ActiveContext
			Me._purchaseCostTypeCollectionViaPurchaseCost.ActiveContext = Me.ActiveContext
			Me._vendorCollectionViaPurchaseCost.ActiveContext = Me.ActiveContext
			If (Not Me._currency Is Nothing) Then
				Me._currency.ActiveContext = Me.ActiveContext
			End If
			If (Not Me._vendor Is Nothing) Then
				Me._vendor.ActiveContext = Me.ActiveContext
			End If
			If (Not Me._warehouse Is Nothing) Then
				Me._warehouse.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Adds a new Entity to the database.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' A new DAO instance is created for every insert.
			Dim dao As PurchaseDAO = DirectCast(Me.CreateDAOInstance(), PurchaseDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Updates a current Entity in the database.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As PurchaseDAO = DirectCast(Me.CreateDAOInstance(), PurchaseDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Updates a current Entity in the database using an updateRestriction.</summary>
		''' <param name="updateRestriction">The filter clause for specifying an 'update where' statement</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As PurchaseDAO = DirectCast(Me.CreateDAOInstance(), PurchaseDAO)
			' updateRestriction is passed to the DAO with the fields, to limit which row the
			' update may touch.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>
		''' Initializes the class members
		''' </summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()
			Me.Fields = Me.CreateFields()
			Me.IsNew = True
			' Initialize the EntityValidator.
			Me.Validator = validatorToUse

			' Initialize other data members with data.
			Me.InitClassMembers()


			OnInitialized()
		End Sub

		''' <summary> Creates a new EntityFields object which is set up to the Purchase structure</summary>
		''' <returns>A ready to use EntityFields object</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseEntity)
		End Function

		''' <summary> Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation">The requested level of isolation in the transaction.</param>
		''' <param name="name">The name for the transaction.</param>
		''' <returns>A ready to use ITransaction implementation.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates the ITypeDefaultValue implementation used by this Entity.</summary>
		''' <returns>The ITypeDefaultValue implementation to use for this entity or derived entities.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets the data of all related entity instances for this Entity, keyed by the property names to which
		''' the related entities should be assigned.</summary>
		''' <returns>Filled Dictionary with the related entities and collections.</returns>
		''' <remarks>Internally used.</remarks>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Keys are the property names from MemberNames. Unlike GetMemberEntityCollections,
			' this includes the via-collections and the single entities, which may be Nothing.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Currency", Me._currency)
			toReturn.Add("Vendor", Me._vendor)
			toReturn.Add("Warehouse", Me._warehouse)
			toReturn.Add("PurchaseCost", Me._purchaseCost)
			toReturn.Add("PurchaseDetail", Me._purchaseDetail)
			toReturn.Add("CurrencyCollectionViaPurchaseCost", Me._currencyCollectionViaPurchaseCost)
			toReturn.Add("InventoryItemCollectionViaPurchaseDetail", Me._inventoryItemCollectionViaPurchaseDetail)
			toReturn.Add("PurchaseCostTypeCollectionViaPurchaseCost", Me._purchaseCostTypeCollectionViaPurchaseCost)
			toReturn.Add("VendorCollectionViaPurchaseCost", Me._vendorCollectionViaPurchaseCost)
			Return toReturn
		End Function

		''' <summary>
		''' Initializes this instance with data existing in the persistent storage
		''' </summary>
		''' <param name="strPurchaseId">Primary key value of the entity to fetch</param>
		''' <param name="validator">The validator object for this PurchaseEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strPurchaseId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()
			Me.Validator = validator

			' Initialize other data members with data.
			Me.InitClassMembers()

			' Fields are created after InitClassMembers and before the fetch, which writes the key
			' into them.
			Me.Fields = Me.CreateFields()
			Dim fetchSucceeded As Boolean = Fetch(strPurchaseId, prefetchPathToUse, Nothing, Nothing)
			' A missing row leaves the entity marked as new.
			Me.IsNew = Not fetchSucceeded
			OnInitialized()
		End Sub


		''' <summary>
		''' Initializes the class members
		''' </summary>
		Private Sub InitClassMembers()
			' The 1:n collections are tied to this purchase under the related-side name
			' "Purchase". The via-collections get no containing entity.
			Me._purchaseCost = New PurchaseCostCollection(New PurchaseCostEntityFactory())
			Me._purchaseCost.SetContainingEntityInfo(Me, "Purchase")
			Me._alwaysFetchPurchaseCost = False
			Me._alreadyFetchedPurchaseCost = False
			Me._purchaseDetail = New PurchaseDetailCollection(New PurchaseDetailEntityFactory())
			Me._purchaseDetail.SetContainingEntityInfo(Me, "Purchase")
			Me._alwaysFetchPurchaseDetail = False
			Me._alreadyFetchedPurchaseDetail = False
			Me._currencyCollectionViaPurchaseCost = New CurrencyCollection(New CurrencyEntityFactory())
			Me._alwaysFetchCurrencyCollectionViaPurchaseCost = False
			Me._alreadyFetchedCurrencyCollectionViaPurchaseCost = False
			Me._inventoryItemCollectionViaPurchaseDetail = New InventoryItemCollection(New InventoryItemEntityFactory())
			Me._alwaysFetchInventoryItemCollectionViaPurchaseDetail = False
			Me._alreadyFetchedInventoryItemCollectionViaPurchaseDetail = False
			Me._purchaseCostTypeCollectionViaPurchaseCost = New PurchaseCostTypeCollection(New PurchaseCostTypeEntityFactory())
			Me._alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost = False
			Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = False
			Me._vendorCollectionViaPurchaseCost = New VendorCollection(New VendorEntityFactory())
			Me._alwaysFetchVendorCollectionViaPurchaseCost = False
			Me._alreadyFetchedVendorCollectionViaPurchaseCost = False
			Me._currency = Nothing
			' Defaults to True, so a lookup that misses yields an empty new entity rather than
			' Nothing.
			Me._currencyReturnsNewIfNotFound = True
			Me._alwaysFetchCurrency = False
			Me._alreadyFetchedCurrency = False
			Me._vendor = Nothing
			Me._vendorReturnsNewIfNotFound = True
			Me._alwaysFetchVendor = False
			Me._alreadyFetchedVendor = False
			Me._warehouse = Nothing
			Me._warehouseReturnsNewIfNotFound = True
			Me._alwaysFetchWarehouse = False
			Me._alreadyFetchedWarehouse = False


			' Other initialization code
			PerformDependencyInjection()
			' Runs after every member above is set.
			OnInitClassMembersComplete()
		End Sub

		''' <summary>
		''' Initializes the hashtables for the entity type and entity field custom properties.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' One empty dictionary per field, keyed by field name. The tables are built once by
			' the shared constructor and shared by all instances. Dictionary.Add throws on a
			' duplicate key, so a field name listed twice would make the type's initializer fail.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			' CntId custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)

			' StrPurchaseId custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPurchaseId", fieldHashtable)

			' DtmDate custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)

			' StrVendorId custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorId", fieldHashtable)

			' StrOriginalDocument custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)

			' StrOriginalDocumentType custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)

			' StrCurrencyId custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)

			' DecExchangeRate custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)

			' DecExchangeFactor custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeFactor", fieldHashtable)

			' StrRemarks custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)

			' StrWarehouseId custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)

			' StrVendorPurchaseNumber custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorPurchaseNumber", fieldHashtable)

			' DecOtherExpenses custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecOtherExpenses", fieldHashtable)

			' DecTransactionDiscount custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionDiscount", fieldHashtable)

			' BlnPosted custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)

			' DtmPostedDate custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)

			' StrGeneralLedgerId custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)

			' DtmExpectedPaymentDate custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmExpectedPaymentDate", fieldHashtable)

			' BlnAllocated custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)

			' DecAmountAllocated custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)

			' BlnVoid custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)

			' SintRecVer custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)

			' DtmDateEntered custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)

			' StrUserName custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)

			' StrTerminalName custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)

			' StrVer custom properties.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)

		End Sub

		''' <summary>Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related Entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' A new delegate for the same method on Me compares equal to the one passed in
			' SetupSyncCurrency, which lets the handler be detached. "Purchase" is the property
			' name on the currency side, and StrCurrencyId is the FK field that may be reset.
			Call Me.PerformDesetupSyncRelatedEntity(Me._currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "Purchase", resetFKFields, New Integer() {CInt(PurchaseFieldIndex.StrCurrencyId)})
			' Cleared after the desync, which still needs the old reference.
			Me._currency = Nothing
		End Sub

		''' <summary>setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityName</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Assigning the instance that is already linked does nothing, so the link is not torn
			' down and signalled again.
			If (Object.ReferenceEquals(Me._currency, relatedEntity) = False) Then
				' The old link is torn down first, including the reset of its FK field, and only
				' then is the new entity stored and synced.
				Me.DesetupSyncCurrency(True, True)
				Me._currency = CType(relatedEntity, CurrencyEntity)
				' The current fetched flag is passed along; no extra field names are given.
				Call Me.PerformSetupSyncRelatedEntity(Me._currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, Me._alreadyFetchedCurrency, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type CurrencyEntity.</summary>
		''' <param name="sender">Sender of the event</param>
		''' <param name="e">Event args</param>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' Every change on the linked currency is ignored here.
			Select Case e.PropertyName
				Case Else
					' swallow Event, the parent object who holds the child object is responsible for resolving any conflicts which occur when
					' multiple properties are changed simultaneously.
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _vendor</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related Entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncVendor(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Same pattern as DesetupSyncCurrency, with StrVendorId as the FK field.
			Call Me.PerformDesetupSyncRelatedEntity(Me._vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", Relations.VendorEntityUsingStrVendorId, True, signalRelatedEntity, "Purchase", resetFKFields, New Integer() {CInt(PurchaseFieldIndex.StrVendorId)})
			Me._vendor = Nothing
		End Sub

		''' <summary>setups the sync logic for member _vendor</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityName</param>
		Private Sub SetupSyncVendor(ByVal relatedEntity As IEntity)
			' Reassigning the same vendor instance does nothing.
			If (Object.ReferenceEquals(Me._vendor, relatedEntity) = False) Then
				Me.DesetupSyncVendor(True, True)
				Me._vendor = CType(relatedEntity, VendorEntity)
				Call Me.PerformSetupSyncRelatedEntity(Me._vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", Relations.VendorEntityUsingStrVendorId, True, Me._alreadyFetchedVendor, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type VendorEntity.</summary>
		''' <param name="sender">Sender of the event</param>
		''' <param name="e">Event args</param>
		Private Sub OnVendorPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' swallow Event, the parent object who holds the child object is responsible for resolving any conflicts which occur when
					' multiple properties are changed simultaneously.
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _warehouse</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related Entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Same pattern as DesetupSyncCurrency, with StrWarehouseId as the FK field.
			Call Me.PerformDesetupSyncRelatedEntity(Me._warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, signalRelatedEntity, "Purchase", resetFKFields, New Integer() {CInt(PurchaseFieldIndex.StrWarehouseId)})
			Me._warehouse = Nothing
		End Sub

		''' <summary>setups the sync logic for member _warehouse</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityName</param>
		Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
			' Reassigning the same warehouse instance does nothing.
			If (Object.ReferenceEquals(Me._warehouse, relatedEntity) = False) Then
				Me.DesetupSyncWarehouse(True, True)
				Me._warehouse = CType(relatedEntity, WarehouseEntity)
				Call Me.PerformSetupSyncRelatedEntity(Me._warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, Me._alreadyFetchedWarehouse, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type WarehouseEntity.</summary>
		''' <param name="sender">Sender of the event</param>
		''' <param name="e">Event args</param>
		Private Sub OnWarehousePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' swallow Event, the parent object who holds the child object is responsible for resolving any conflicts which occur when
					' multiple properties are changed simultaneously.
			End Select
		End Sub

		''' <summary>
		''' Fetches the content of this Entity using the passed in prefetchPathToUse or null if not specified, with the
		''' passed in context object, using a transaction if one is passed in.
		''' </summary>
		''' <param name="strPurchaseId">PK value of Purchase which data should be fetched into this Purchase object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The Context instance to use for this fetch. </param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to use in the fetch query</param>
		''' <returns>True if fetch succeeded</returns>
		Private Function Fetch(ByVal strPurchaseId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean = False

			Try
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()

				' The key is forced into the field before the query, because FetchExisting
				' receives only this entity and must find the key to look up in its fields.
				Me.Fields(CInt(PurchaseFieldIndex.StrPurchaseId)).ForcedCurrentValueWrite(strPurchaseId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields ended in the Fetched state; no matching row leaves the
				' result False.
				toReturn = (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the fetch throws; the exception still reaches the
				' caller.
				Me.OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object. </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreatePurchaseDAO()
		End Function

		''' <summary> Creates a new instance of the EntityFactory related to this entity </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New PurchaseEntityFactory()
		End Function
#Region "Class Property Declarations"

		''' <summary>Returns a new, clean PurchaseRelations object.</summary>
		Public Shared ReadOnly Property Relations() As PurchaseRelations
			Get
				' A new instance on every call, so callers may set aliases on the relations they
				' get without side effects elsewhere.
				Return New PurchaseRelations()
			End Get
		End Property

		''' <summary>Returns the custom properties of this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns a IPrefetchPathElement implementation, pointing to a set of related entities of type 'PurchaseCost', using a relation of type '1:n'</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseCost() As IPrefetchPathElement
			Get
				' The relation list for "PurchaseCost" holds one entry, taken at index 0.
				Return New PrefetchPathElement(New PurchaseCostCollection(), CType(GetRelationsForField("PurchaseCost")(0), IEntityRelation), CType(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity, Integer), CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseCostEntity), 0, Nothing, Nothing, Nothing, "PurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Returns a IPrefetchPathElement implementation, pointing to a set of related entities of type 'PurchaseDetail', using a relation of type '1:n'</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseDetail() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New PurchaseDetailCollection(), CType(GetRelationsForField("PurchaseDetail")(0), IEntityRelation), CType(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity, Integer), CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseDetailEntity), 0, Nothing, Nothing, Nothing, "PurchaseDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Returns a IPrefetchPathElement implementation, pointing to a set of related entities of type 'CurrencyEntity', using the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseCost_.StrPurchaseId
		''' PurchaseCost_.StrCurrencyId - (n:1) - CurrencyEntity.StrCurrencyId (multi-step)</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaPurchaseCost() As IPrefetchPathElement
			Get
				' Relations returns a new PurchaseRelations on every call. Setting aliases on this
				' relation object therefore touches no other user of it.
				Dim relation As IEntityRelation = Relations.PurchaseCostEntityUsingStrPurchaseId
				' Here the start entity stays unaliased. The intermediate PurchaseCost gets
				' "PurchaseCost_", the alias that the second hop in GetRelationsForField joins
				' from.
				relation.SetAliases(String.Empty, "PurchaseCost_")
				Return New PrefetchPathElement(New CurrencyCollection(), relation, CType(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity, Integer), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaPurchaseCost"), "CurrencyCollectionViaPurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a IPrefetchPathElement implementation, pointing to a set of related entities of type 'InventoryItemEntity', using the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseDetail_.StrPurchaseId
		''' PurchaseDetail_.StrProductId - (n:1) - InventoryItem_.StrProductId (multi-step)</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaPurchaseDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.PurchaseDetailEntityUsingStrPurchaseId
				relation.SetAliases(String.Empty, "PurchaseDetail_")
				Return New PrefetchPathElement(New InventoryItemCollection(), relation, CType(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity, Integer), CInt(LORLETO.MelvoLor.DAL.EntityType.InventoryItemEntity), 0, Nothing, Nothing, GetRelationsForField("InventoryItemCollectionViaPurchaseDetail"), "InventoryItemCollectionViaPurchaseDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a IPrefetchPathElement implementation, pointing to a set of related entities of type 'PurchaseCostTypeEntity', using the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseCost_.StrPurchaseId
		''' PurchaseCost_.StrPurchaseCostTypeId - (n:1) - PurchaseCostType_.StrPurchaseCostTypeId (multi-step)</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseCostTypeCollectionViaPurchaseCost() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.PurchaseCostEntityUsingStrPurchaseId
				relation.SetAliases(String.Empty, "PurchaseCost_")
				Return New PrefetchPathElement(New PurchaseCostTypeCollection(), relation, CType(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity, Integer), CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseCostTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PurchaseCostTypeCollectionViaPurchaseCost"), "PurchaseCostTypeCollectionViaPurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a IPrefetchPathElement implementation, pointing to a set of related entities of type 'VendorEntity', using the relations:
		''' PurchaseEntity.StrPurchaseId - (1:n) - PurchaseCost_.StrPurchaseId
		''' PurchaseCost_.StrVendorId - (n:1) - Vendor_.StrVendorId (multi-step)</summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaPurchaseCost() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.PurchaseCostEntityUsingStrPurchaseId
				relation.SetAliases(String.Empty, "PurchaseCost_")
				Return New PrefetchPathElement(New VendorCollection(), relation, CType(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity, Integer), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaPurchaseCost"), "VendorCollectionViaPurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a IPrefetchPathElement implementation, pointing to the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				' Even for an n:1 relation, the prefetch element uses a collection as its
				' container.
				Return New PrefetchPathElement(New CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), CType(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity, Integer), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a IPrefetchPathElement implementation, pointing to the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		Public Shared ReadOnly Property PrefetchPathVendor() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New VendorCollection(), CType(GetRelationsForField("Vendor")(0), IEntityRelation), CType(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity, Integer), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorEntity), 0, Nothing, Nothing, Nothing, "Vendor", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a IPrefetchPathElement implementation, pointing to the related entity of type 'WarehouseEntity', using a relation of type 'n:1'</summary>
		Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New WarehouseCollection(), CType(GetRelationsForField("Warehouse")(0), IEntityRelation), CType(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity, Integer), CInt(LORLETO.MelvoLor.DAL.EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary> The name of the EntityName. </summary>
		<Browsable(False), _
		XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "PurchaseEntity"
			End Get
		End Property
		''' <summary> the hashtable with custom properties for the EntityType this instance is pointing to</summary>
		<Browsable(False), _
		XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' Returns the shared table, so a change made through any instance is seen by every
				' instance.
				Return CustomProperties
			End Get
		End Property
		''' <summary> the Hashtable with hashtables for each field in this Entity with the customproperties for those fields</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		''' <summary> the hashtable with hashtables for each field in this Entity with the customproperties for those fields for this particular instance</summary>
		<Browsable(False), _
		XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Returns the shared table, so a change made through any instance is seen by every
				' instance.
				Return FieldsCustomProperties
			End Get
		End Property
#End Region

#Region "Field Properties"
		''' <summary> Gets the value of the CntId field.</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary> Gets / sets the value of the StrPurchaseId field.</summary>
		Public Overridable Property StrPurchaseId() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrPurchaseId, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrPurchaseId, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the DtmDate field.</summary>
		Public Overridable Property DtmDate() As Date
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.DtmDate, True), Date)
			End Get
			Set(ByVal value As Date)
				Me.SetValue(PurchaseFieldIndex.DtmDate, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the StrVendorId field.</summary>
		Public Overridable Property StrVendorId() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrVendorId, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrVendorId, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the StrOriginalDocument field.</summary>
		Public Overridable Property StrOriginalDocument() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrOriginalDocument, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrOriginalDocument, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the StrOriginalDocumentType field.</summary>
		Public Overridable Property StrOriginalDocumentType() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrOriginalDocumentType, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrOriginalDocumentType, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the StrCurrencyId field.</summary>
		Public Overridable Property StrCurrencyId() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrCurrencyId, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrCurrencyId, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the DecExchangeRate field.</summary>
		Public Overridable Property DecExchangeRate() As Double
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.DecExchangeRate, True), Double)
			End Get
			Set(ByVal value As Double)
				Me.SetValue(PurchaseFieldIndex.DecExchangeRate, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the DecExchangeFactor field.</summary>
		Public Overridable Property DecExchangeFactor() As Double
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.DecExchangeFactor, True), Double)
			End Get
			Set(ByVal value As Double)
				Me.SetValue(PurchaseFieldIndex.DecExchangeFactor, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the StrRemarks field.</summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrRemarks, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrRemarks, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the StrWarehouseId field.</summary>
		Public Overridable Property StrWarehouseId() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrWarehouseId, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrWarehouseId, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the StrVendorPurchaseNumber field.</summary>
		Public Overridable Property StrVendorPurchaseNumber() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrVendorPurchaseNumber, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrVendorPurchaseNumber, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the DecOtherExpenses field.</summary>
		Public Overridable Property DecOtherExpenses() As Double
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.DecOtherExpenses, True), Double)
			End Get
			Set(ByVal value As Double)
				Me.SetValue(PurchaseFieldIndex.DecOtherExpenses, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the DecTransactionDiscount field.</summary>
		Public Overridable Property DecTransactionDiscount() As Double
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.DecTransactionDiscount, True), Double)
			End Get
			Set(ByVal value As Double)
				Me.SetValue(PurchaseFieldIndex.DecTransactionDiscount, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the BlnPosted field.</summary>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.BlnPosted, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				Me.SetValue(PurchaseFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the DtmPostedDate field.</summary>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of Date)
			Get
				' Passes False, unlike the non-nullable getters, so a database NULL comes back as
				' Nothing.
				Dim value As Object = Me.GetValue(PurchaseFieldIndex.DtmPostedDate, False)
				If value Is Nothing Then
					Return Nothing
				Else
					Return CType(value, System.Nullable(Of Date))
				End If
			End Get
			Set(ByVal value As System.Nullable(Of Date))
				Me.SetValue(PurchaseFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the StrGeneralLedgerId field.</summary>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrGeneralLedgerId, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the DtmExpectedPaymentDate field.</summary>
		Public Overridable Property DtmExpectedPaymentDate() As System.Nullable(Of Date)
			Get
				' Passes False, so a database NULL comes back as Nothing.
				Dim value As Object = Me.GetValue(PurchaseFieldIndex.DtmExpectedPaymentDate, False)
				If value Is Nothing Then
					Return Nothing
				Else
					Return CType(value, System.Nullable(Of Date))
				End If
			End Get
			Set(ByVal value As System.Nullable(Of Date))
				Me.SetValue(PurchaseFieldIndex.DtmExpectedPaymentDate, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the BlnAllocated field.</summary>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.BlnAllocated, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				Me.SetValue(PurchaseFieldIndex.BlnAllocated, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the DecAmountAllocated field.</summary>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.DecAmountAllocated, True), Double)
			End Get
			Set(ByVal value As Double)
				Me.SetValue(PurchaseFieldIndex.DecAmountAllocated, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the BlnVoid field.</summary>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.BlnVoid, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				Me.SetValue(PurchaseFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the SintRecVer field.</summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.SintRecVer, True), Short)
			End Get
			Set(ByVal value As Short)
				Me.SetValue(PurchaseFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the DtmDateEntered field.</summary>
		Public Overridable Property DtmDateEntered() As Date
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.DtmDateEntered, True), Date)
			End Get
			Set(ByVal value As Date)
				Me.SetValue(PurchaseFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the StrUserName field.</summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrUserName, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the StrTerminalName field.</summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrTerminalName, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the StrVer field.</summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(Me.GetValue(PurchaseFieldIndex.StrVer, True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(PurchaseFieldIndex.StrVer, value, True)
			End Set
		End Property
#End Region

#Region "Related Entity Properties"
		''' <summary> Gets the related entities of type 'PurchaseCostCollection'. </summary>
		Public Overridable ReadOnly Property PurchaseCost() As PurchaseCostCollection
			Get
				' Reading the property queries the database when the collection was not loaded yet
				' or AlwaysFetchPurchaseCost is set.
				Return GetMultiPurchaseCost(False)
			End Get
		End Property
		''' <summary> Gets / sets the lazy loading flag for PurchaseCost. </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseCost() As Boolean
			Get
				Return Me._alwaysFetchPurchaseCost
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchPurchaseCost = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the property PurchaseCost already has been fetched or not.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseCost() As Boolean
			Get
				Return Me._alreadyFetchedPurchaseCost
			End Get
			Set(ByVal value As Boolean)
				' Only the change from True to False clears the collection, so the next read
				' reloads it. Setting True on a collection never loaded stops it from being loaded
				' lazily.
				If Me._alreadyFetchedPurchaseCost AndAlso Not value AndAlso (Not Me._purchaseCost Is Nothing) Then
					Me._purchaseCost.Clear()
				End If
				Me._alreadyFetchedPurchaseCost = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'PurchaseDetailCollection'. </summary>
		Public Overridable ReadOnly Property PurchaseDetail() As PurchaseDetailCollection
			Get
				Return GetMultiPurchaseDetail(False)
			End Get
		End Property
		''' <summary> Gets / sets the lazy loading flag for PurchaseDetail. </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseDetail() As Boolean
			Get
				Return Me._alwaysFetchPurchaseDetail
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchPurchaseDetail = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the property PurchaseDetail already has been fetched or not.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseDetail() As Boolean
			Get
				Return Me._alreadyFetchedPurchaseDetail
			End Get
			Set(ByVal value As Boolean)
				If Me._alreadyFetchedPurchaseDetail AndAlso Not value AndAlso (Not Me._purchaseDetail Is Nothing) Then
					Me._purchaseDetail.Clear()
				End If
				Me._alreadyFetchedPurchaseDetail = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'CurrencyCollection' via a m:n relation. </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaPurchaseCost() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaPurchaseCost(False)
			End Get
		End Property
		''' <summary> Gets / sets the lazy loading flag for CurrencyCollectionViaPurchaseCost. </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaPurchaseCost() As Boolean
			Get
				Return Me._alwaysFetchCurrencyCollectionViaPurchaseCost
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchCurrencyCollectionViaPurchaseCost = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the property CurrencyCollectionViaPurchaseCost already has been fetched or not.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaPurchaseCost() As Boolean
			Get
				Return Me._alreadyFetchedCurrencyCollectionViaPurchaseCost
			End Get
			Set(ByVal value As Boolean)
				If Me._alreadyFetchedCurrencyCollectionViaPurchaseCost AndAlso Not value AndAlso (Not Me._currencyCollectionViaPurchaseCost Is Nothing) Then
					Me._currencyCollectionViaPurchaseCost.Clear()
				End If
				Me._alreadyFetchedCurrencyCollectionViaPurchaseCost = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'InventoryItemCollection' via a m:n relation. </summary>
		Public Overridable ReadOnly Property InventoryItemCollectionViaPurchaseDetail() As InventoryItemCollection
			Get
				Return GetMultiInventoryItemCollectionViaPurchaseDetail(False)
			End Get
		End Property
		''' <summary> Gets / sets the lazy loading flag for InventoryItemCollectionViaPurchaseDetail. </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItemCollectionViaPurchaseDetail() As Boolean
			Get
				Return Me._alwaysFetchInventoryItemCollectionViaPurchaseDetail
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchInventoryItemCollectionViaPurchaseDetail = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the property InventoryItemCollectionViaPurchaseDetail already has been fetched or not.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItemCollectionViaPurchaseDetail() As Boolean
			Get
				Return Me._alreadyFetchedInventoryItemCollectionViaPurchaseDetail
			End Get
			Set(ByVal value As Boolean)
				If Me._alreadyFetchedInventoryItemCollectionViaPurchaseDetail AndAlso Not value AndAlso (Not Me._inventoryItemCollectionViaPurchaseDetail Is Nothing) Then
					Me._inventoryItemCollectionViaPurchaseDetail.Clear()
				End If
				Me._alreadyFetchedInventoryItemCollectionViaPurchaseDetail = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'PurchaseCostTypeCollection' via a m:n relation. </summary>
		Public Overridable ReadOnly Property PurchaseCostTypeCollectionViaPurchaseCost() As PurchaseCostTypeCollection
			Get
				Return GetMultiPurchaseCostTypeCollectionViaPurchaseCost(False)
			End Get
		End Property
		''' <summary> Gets / sets the lazy loading flag for PurchaseCostTypeCollectionViaPurchaseCost. </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseCostTypeCollectionViaPurchaseCost() As Boolean
			Get
				Return Me._alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the property PurchaseCostTypeCollectionViaPurchaseCost already has been fetched or not.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost() As Boolean
			Get
				Return Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost
			End Get
			Set(ByVal value As Boolean)
				If Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost AndAlso Not value AndAlso (Not Me._purchaseCostTypeCollectionViaPurchaseCost Is Nothing) Then
					Me._purchaseCostTypeCollectionViaPurchaseCost.Clear()
				End If
				Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = value
			End Set
		End Property

		''' <summary> Gets the related entities of type 'VendorCollection' via a m:n relation. </summary>
		Public Overridable ReadOnly Property VendorCollectionViaPurchaseCost() As VendorCollection
			Get
				Return GetMultiVendorCollectionViaPurchaseCost(False)
			End Get
		End Property
		''' <summary> Gets / sets the lazy loading flag for VendorCollectionViaPurchaseCost. </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaPurchaseCost() As Boolean
			Get
				Return Me._alwaysFetchVendorCollectionViaPurchaseCost
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchVendorCollectionViaPurchaseCost = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the property VendorCollectionViaPurchaseCost already has been fetched or not.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaPurchaseCost() As Boolean
			Get
				Return Me._alreadyFetchedVendorCollectionViaPurchaseCost
			End Get
			Set(ByVal value As Boolean)
				If Me._alreadyFetchedVendorCollectionViaPurchaseCost AndAlso Not value AndAlso (Not Me._vendorCollectionViaPurchaseCost Is Nothing) Then
					Me._vendorCollectionViaPurchaseCost.Clear()
				End If
				Me._alreadyFetchedVendorCollectionViaPurchaseCost = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CurrencyEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				' Reading the property may query the database, following the rules of
				' GetSingleCurrency.
				Return GetSingleCurrency(False)
			End Get
			Set(ByVal value As CurrencyEntity)
				' While deserializing, the link is set here directly. Otherwise the change is
				' routed through the currency's SetRelatedEntity or UnsetRelatedEntity under the
				' name "Purchase". Assigning Nothing when nothing is linked, or the instance
				' already linked, does nothing.
				If Me.IsDeserializing Then
					Me.SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If Not Me._currency Is Nothing Then
							Me._currency.UnsetRelatedEntity(Me, "Purchase")
						End If
					Else
						If Not Object.ReferenceEquals(Me._currency, value) Then
							value.SetRelatedEntity(Me, "Purchase")
						End If
					End If
				End If
			End Set
		End Property
		''' <summary> Gets / sets the lazy loading flag for the related entity of type 'CurrencyEntity'. If set to true, the related entity is
		''' automatically refetched on next retrieval.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return Me._alwaysFetchCurrency
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchCurrency = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the related entity of type 'CurrencyEntity' already has been fetched.
		''' Setting this property to false when the related entity has already been fetched will set the related entity to Nothing.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return Me._alreadyFetchedCurrency
			End Get
			Set(ByVal value As Boolean)
				' Only the change from True to False drops the reference, so the next read fetches
				' again. The field is cleared directly, and StrCurrencyId keeps its value.
				If Me._alreadyFetchedCurrency AndAlso Not value Then
					Me._currency = Nothing
				End If
				Me._alreadyFetchedCurrency = value
			End Set
		End Property

		''' <summary>Gets / sets if the related CurrencyEntity is to be set to a new instance if a Fetch action fails to retrieve a related CurrencyEntity.</summary>
		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return Me._currencyReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._currencyReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'VendorEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Vendor() As VendorEntity
			Get
				Return GetSingleVendor(False)
			End Get
			Set(ByVal value As VendorEntity)
				' Same routing as the Currency setter, using the vendor's SetRelatedEntity or
				' UnsetRelatedEntity.
				If Me.IsDeserializing Then
					Me.SetupSyncVendor(value)
				Else
					If value Is Nothing Then
						If Not Me._vendor Is Nothing Then
							Me._vendor.UnsetRelatedEntity(Me, "Purchase")
						End If
					Else
						If Not Object.ReferenceEquals(Me._vendor, value) Then
							value.SetRelatedEntity(Me, "Purchase")
						End If
					End If
				End If
			End Set
		End Property
		''' <summary> Gets / sets the lazy loading flag for the related entity of type 'VendorEntity'. If set to true, the related entity is
		''' automatically refetched on next retrieval.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchVendor() As Boolean
			Get
				Return Me._alwaysFetchVendor
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchVendor = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the related entity of type 'VendorEntity' already has been fetched.
		''' Setting this property to false when the related entity has already been fetched will set the related entity to Nothing.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendor() As Boolean
			Get
				Return Me._alreadyFetchedVendor
			End Get
			Set(ByVal value As Boolean)
				' Only the change from True to False drops the reference; StrVendorId keeps its
				' value.
				If Me._alreadyFetchedVendor AndAlso Not value Then
					Me._vendor = Nothing
				End If
				Me._alreadyFetchedVendor = value
			End Set
		End Property

		''' <summary>Gets / sets if the related VendorEntity is to be set to a new instance if a Fetch action fails to retrieve a related VendorEntity.</summary>
		<Browsable(False)> _
		Public Property VendorReturnsNewIfNotFound() As Boolean
			Get
				Return Me._vendorReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._vendorReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'WarehouseEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				Return GetSingleWarehouse(False)
			End Get
			Set(ByVal value As WarehouseEntity)
				' Same routing as the Currency setter, using the warehouse's SetRelatedEntity or
				' UnsetRelatedEntity.
				If Me.IsDeserializing Then
					Me.SetupSyncWarehouse(value)
				Else
					If value Is Nothing Then
						If Not Me._warehouse Is Nothing Then
							Me._warehouse.UnsetRelatedEntity(Me, "Purchase")
						End If
					Else
						If Not Object.ReferenceEquals(Me._warehouse, value) Then
							value.SetRelatedEntity(Me, "Purchase")
						End If
					End If
				End If
			End Set
		End Property
		''' <summary> Gets / sets the lazy loading flag for the related entity of type 'WarehouseEntity'. If set to true, the related entity is
		''' automatically refetched on next retrieval.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				Return Me._alwaysFetchWarehouse
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchWarehouse = value
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag if the related entity of type 'WarehouseEntity' already has been fetched.
		''' Setting this property to false when the related entity has already been fetched will set the related entity to Nothing.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				Return Me._alreadyFetchedWarehouse
			End Get
			Set(ByVal value As Boolean)
				' Only the change from True to False drops the reference; StrWarehouseId keeps its
				' value.
				If Me._alreadyFetchedWarehouse AndAlso Not value Then
					Me._warehouse = Nothing
				End If
				Me._alreadyFetchedWarehouse = value
			End Set
		End Property

		''' <summary>Gets / sets if the related WarehouseEntity is to be set to a new instance if a Fetch action fails to retrieve a related WarehouseEntity.</summary>
		<Browsable(False)> _
		Public Property WarehouseReturnsNewIfNotFound() As Boolean
			Get
				Return Me._warehouseReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._warehouseReturnsNewIfNotFound = value
			End Set
		End Property

#End Region

#Region "Overridden properties for inheritance / typing"
		''' <summary>Returns what kind of inheritance structure this type of entity is part of</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Purchase takes part in no inheritance hierarchy, which matches
				' LLBLGenProIsSubType returning False.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns true if this entity is a subtype. </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the entity type value of this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity)
			End Get
		End Property
#End Region

		''' <summary>The names of the related entity properties of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings are the names the Select Case blocks in SetRelatedEntityProperty,
			''' SetRelatedEntity, UnsetRelatedEntity and GetRelationsForField compare against.
			''' </summary>
			Public Shared ReadOnly Currency As String = "Currency"
			Public Shared ReadOnly Vendor As String = "Vendor"
			Public Shared ReadOnly Warehouse As String = "Warehouse"
			Public Shared ReadOnly PurchaseCost As String = "PurchaseCost"
			Public Shared ReadOnly PurchaseDetail As String = "PurchaseDetail"
			Public Shared ReadOnly CurrencyCollectionViaPurchaseCost As String = "CurrencyCollectionViaPurchaseCost"
			Public Shared ReadOnly InventoryItemCollectionViaPurchaseDetail As String = "InventoryItemCollectionViaPurchaseDetail"
			Public Shared ReadOnly PurchaseCostTypeCollectionViaPurchaseCost As String = "PurchaseCostTypeCollectionViaPurchaseCost"
			Public Shared ReadOnly VendorCollectionViaPurchaseCost As String = "VendorCollectionViaPurchaseCost"

			''' <summary>
			''' The private constructor keeps the class from being instantiated; it only holds
			''' shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
