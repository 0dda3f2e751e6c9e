Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Collections.ObjectModel
Imports System.Xml.Serialization
Imports System.IO
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity PosEntity. This class is generated and should not be modified.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class PosEntityBase
		Inherits CommonEntityBase


#Region "Class Member Declarations"
		Private WithEvents _posdetail As PosdetailCollection
		''' <summary>
		''' AlwaysFetch forces a database read on every access. AlreadyFetched stops repeat reads
		''' once the data is loaded.
		''' </summary>
		Private _alwaysFetchPosdetail, _alreadyFetchedPosdetail As Boolean
		Private WithEvents _pospaymentDetail As PospaymentDetailCollection
		Private _alwaysFetchPospaymentDetail, _alreadyFetchedPospaymentDetail As Boolean
		Private WithEvents _inventoryItemCollectionViaPosdetail As InventoryItemCollection
		Private _alwaysFetchInventoryItemCollectionViaPosdetail, _alreadyFetchedInventoryItemCollectionViaPosdetail As Boolean
		Private WithEvents _paymentTypeCollectionViaPospaymentDetail As PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaPospaymentDetail, _alreadyFetchedPaymentTypeCollectionViaPospaymentDetail As Boolean
		Private WithEvents _customer As CustomerEntity
		''' <summary>
		''' ReturnsNewIfNotFound chooses between an empty new entity and Nothing when the customer
		''' lookup finds no row.
		''' </summary>
		Private _alwaysFetchCustomer, _alreadyFetchedCustomer, _customerReturnsNewIfNotFound As Boolean
		Private WithEvents _warehouse As WarehouseEntity
		Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean
		''' <summary>
		''' These dictionaries are shared by every PosEntity instance and built once by the static
		''' constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			' Creates an empty, new sale with no validator. Nothing is read from the database.
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strPosid">PK value for Pos which data should be fetched into this Pos object</param>
		Public Sub New(ByVal strPosid As System.String)
			' This constructor reads the row for strPosid from the database during construction.
			' When no row matches, the instance is left new instead of failing.
			InitClassFetch(strPosid, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strPosid">PK value for Pos which data should be fetched into this Pos object</param>
		''' <param name="prefetchPathToUse">The prefetch path to default to for this entity instance</param>
		Public Sub New(ByVal strPosid As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strPosid, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strPosid">PK value for Pos which data should be fetched into this Pos object</param>
		''' <param name="validator">The custom validator object for this PosEntity</param>
		Public Sub New(ByVal strPosid As System.String, ByVal validator As IValidator)
			InitClassFetch(strPosid, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info">The serialization info object</param>
		''' <param name="context">The context of the serialization action</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Collections
			_posdetail = DirectCast(info.GetValue("_posdetail", GetType(PosdetailCollection)), PosdetailCollection)
			_alwaysFetchPosdetail = info.GetBoolean("_alwaysFetchPosdetail")
			_alreadyFetchedPosdetail = info.GetBoolean("_alreadyFetchedPosdetail")
			_pospaymentDetail = DirectCast(info.GetValue("_pospaymentDetail", GetType(PospaymentDetailCollection)), PospaymentDetailCollection)
			_alwaysFetchPospaymentDetail = info.GetBoolean("_alwaysFetchPospaymentDetail")
			_alreadyFetchedPospaymentDetail = info.GetBoolean("_alreadyFetchedPospaymentDetail")
			_inventoryItemCollectionViaPosdetail = DirectCast(info.GetValue("_inventoryItemCollectionViaPosdetail", GetType(InventoryItemCollection)), InventoryItemCollection)
			_alwaysFetchInventoryItemCollectionViaPosdetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaPosdetail")
			_alreadyFetchedInventoryItemCollectionViaPosdetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaPosdetail")
			_paymentTypeCollectionViaPospaymentDetail = DirectCast(info.GetValue("_paymentTypeCollectionViaPospaymentDetail", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaPospaymentDetail = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaPospaymentDetail")
			_alreadyFetchedPaymentTypeCollectionViaPospaymentDetail = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaPospaymentDetail")

			' Entities
			_customer = DirectCast(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
			If (Not _customer Is Nothing) Then
				' A deserialized customer gets the AfterSave handler attached again, so its saves
				' reach OnEntityAfterSave.
				AddHandler _customer.AfterSave, AddressOf OnEntityAfterSave
			End If
			_customerReturnsNewIfNotFound = info.GetBoolean("_customerReturnsNewIfNotFound")
			_alwaysFetchCustomer = info.GetBoolean("_alwaysFetchCustomer")
			_alreadyFetchedCustomer = info.GetBoolean("_alreadyFetchedCustomer")
			_warehouse = DirectCast(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
			If (Not _warehouse Is Nothing) Then
				AddHandler _warehouse.AfterSave, AddressOf OnEntityAfterSave
			End If
			_warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
			_alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
			_alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")


			' Perform any required post-deserialization fixup code.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		End Sub

		''' <summary>Performs a fixup for a desync-ed field, by keeping some values in the RelatedData collection which are needed for it</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A direct change to an FK field drops the loaded entity without resetting FK fields,
			' because the new key has just been written. Clearing the fetched flag makes the next
			' read load the entity for the new key.
			Select Case CType(fieldIndex, PosFieldIndex)
				Case PosFieldIndex.StrCustomerId
					DesetupSyncCustomer(True, False)
					_alreadyFetchedCustomer = False
				Case PosFieldIndex.StrWarehouseId
					DesetupSyncWarehouse(True, False)
					_alreadyFetchedWarehouse = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary> Returns the inheritance info provider instance of the project this entity instance is located in. </summary>
		''' <returns>inheritance info provider of this project.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary> Marks the related data as fetched when it is present after reading the XML.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a collection counts as fetched only if it has entries, so an
			' empty one is loaded lazily on next access. The customer and warehouse count as
			' fetched when present.
			_alreadyFetchedPosdetail = (_posdetail.Count > 0)
			_alreadyFetchedPospaymentDetail = (_pospaymentDetail.Count > 0)
			_alreadyFetchedInventoryItemCollectionViaPosdetail = (_inventoryItemCollectionViaPosdetail.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaPospaymentDetail = (_paymentTypeCollectionViaPospaymentDetail.Count > 0)
			_alreadyFetchedCustomer = (Not _customer Is Nothing)
			_alreadyFetchedWarehouse = (Not _warehouse Is Nothing)
		End Sub

#Region "GetRelationsForField override"

		''' <summary> Returns walkable relations for the PosEntity for the field with the name passed in. </summary>
		''' <param name="fieldName">name of the field which has to be checked if it has a relation and for which target relations should be walked.</param>
		''' <returns>relationcollection which will result in the related entit(y|ies) when walked.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return PosEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary> Returns walkable relations for the PosEntity for the field with the name passed in. </summary>
		''' <param name="fieldName">name of the field which has to be checked if it has a relation and for which target relations should be walked.</param>
		''' <returns>relationcollection which will result in the related entit(y|ies) when walked.</returns>
		Public Overloads Shared Function GetRelationsForField(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' An unknown field name falls through and yields an empty RelationCollection, not
			' Nothing.
			Select Case fieldName
				Case "Customer"
					toReturn.Add(Relations.CustomerEntityUsingStrCustomerId)
				Case "Warehouse"
					toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseId)
				Case "Posdetail"
					toReturn.Add(Relations.PosdetailEntityUsingStrPosid)
				Case "PospaymentDetail"
					toReturn.Add(Relations.PospaymentDetailEntityUsingStrPosid)
				Case "InventoryItemCollectionViaPosdetail"
					' Pos is aliased "PosEntity__" and the detail "Posdetail_". The second
					' relation starts from "Posdetail_" and leaves InventoryItem unaliased, which
					' gives the join Pos to Posdetail to InventoryItem.
					toReturn.Add(Relations.PosdetailEntityUsingStrPosid, "PosEntity__", "Posdetail_", JoinHint.None)
					toReturn.Add(PosdetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "Posdetail_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaPospaymentDetail"
					' This uses the same two-hop pattern as the inventory items: Pos to
					' PospaymentDetail (aliased "PospaymentDetail_") to PaymentType, with the Pos
					' side aliased "PosEntity__".
					toReturn.Add(Relations.PospaymentDetailEntityUsingStrPosid, "PosEntity__", "PospaymentDetail_", JoinHint.None)
					toReturn.Add(PospaymentDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentMethodId, "PospaymentDetail_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function

#End Region

#Region "Get Object Data"

		''' <summary> Serialization helper method. Gets the object data for serialization. </summary>
		''' <param name="info">The SerializationInfo to write the data to.</param>
		''' <param name="context">The StreamingContext for the serialize action (not used).</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)

			' init
			Dim toSerialize As IEntity = Nothing
			Dim collectionToSerialize As IEntityCollection = Nothing
			' Related data is only serialized when this entity isn't marked for deletion.

			' Collections
			collectionToSerialize = Nothing
			' For an entity marked for deletion, Nothing is written in place of each related
			' collection and entity. The flags are written in both cases.
			If Not MarkedForDeletion Then
				collectionToSerialize = _posdetail
			End If
			' The key names written here must match those read in the deserialization constructor.
			info.AddValue("_posdetail", collectionToSerialize)
			info.AddValue("_alwaysFetchPosdetail", _alwaysFetchPosdetail)
			info.AddValue("_alreadyFetchedPosdetail", _alreadyFetchedPosdetail)
			collectionToSerialize = Nothing
			If Not MarkedForDeletion Then
				collectionToSerialize = _pospaymentDetail
			End If
			info.AddValue("_pospaymentDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchPospaymentDetail", _alwaysFetchPospaymentDetail)
			info.AddValue("_alreadyFetchedPospaymentDetail", _alreadyFetchedPospaymentDetail)
			collectionToSerialize = Nothing
			If Not MarkedForDeletion Then
				collectionToSerialize = _inventoryItemCollectionViaPosdetail
			End If
			info.AddValue("_inventoryItemCollectionViaPosdetail", collectionToSerialize)
			info.AddValue("_alwaysFetchInventoryItemCollectionViaPosdetail", _alwaysFetchInventoryItemCollectionViaPosdetail)
			info.AddValue("_alreadyFetchedInventoryItemCollectionViaPosdetail", _alreadyFetchedInventoryItemCollectionViaPosdetail)
			collectionToSerialize = Nothing
			If Not MarkedForDeletion Then
				collectionToSerialize = _paymentTypeCollectionViaPospaymentDetail
			End If
			info.AddValue("_paymentTypeCollectionViaPospaymentDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaPospaymentDetail", _alwaysFetchPaymentTypeCollectionViaPospaymentDetail)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaPospaymentDetail", _alreadyFetchedPaymentTypeCollectionViaPospaymentDetail)

			' Entities
			toSerialize = Nothing
			If Not MarkedForDeletion Then
				toSerialize = _customer
			End If
			info.AddValue("_customer", toSerialize)
			info.AddValue("_customerReturnsNewIfNotFound", _customerReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomer", _alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", _alreadyFetchedCustomer)
			toSerialize = Nothing
			If Not MarkedForDeletion Then
				toSerialize = _warehouse
			End If
			info.AddValue("_warehouse", toSerialize)
			info.AddValue("_warehouseReturnsNewIfNotFound", _warehouseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouse", _alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", _alreadyFetchedWarehouse)


			' The base class writes its own entries after this entity's related data.
			MyBase.GetObjectData(info, context)
		End Sub
#End Region

#Region "Related Entity Handling"

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Customer"
					' The customer is marked fetched so a later read of Customer keeps the
					' prefetched entity instead of querying again.
					_alreadyFetchedCustomer = True
					Me.Customer = DirectCast(entity, CustomerEntity)
				Case "Warehouse"
					_alreadyFetchedWarehouse = True
					Me.Warehouse = DirectCast(entity, WarehouseEntity)
				Case "Posdetail"
					' The flag is set before Me.Posdetail is read. With the flag still False,
					' reading the property would query the database first, and the prefetched
					' entity would then be added on top of freshly loaded rows.
					_alreadyFetchedPosdetail = True
					' A Nothing entity still marks the collection as fetched. This records an
					' empty prefetch result, so the next access does not query again.
					If Not entity Is Nothing Then
						Me.Posdetail.Add(DirectCast(entity, PosdetailEntity))
					End If
				Case "PospaymentDetail"
					_alreadyFetchedPospaymentDetail = True
					If Not entity Is Nothing Then
						Me.PospaymentDetail.Add(DirectCast(entity, PospaymentDetailEntity))
					End If
				Case "InventoryItemCollectionViaPosdetail"
					_alreadyFetchedInventoryItemCollectionViaPosdetail = True
					If Not entity Is Nothing Then
						Me.InventoryItemCollectionViaPosdetail.Add(DirectCast(entity, InventoryItemEntity))
					End If
				Case "PaymentTypeCollectionViaPospaymentDetail"
					_alreadyFetchedPaymentTypeCollectionViaPospaymentDetail = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaPospaymentDetail.Add(DirectCast(entity, PaymentTypeEntity))
					End If
			End Select
		End Sub

		''' <summary> Sets the internal parameter related to the fieldname passed to the instance relatedEntity. </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Customer"
					' SetRelatedEntity handles only the two lookups and the two direct detail
					' collections. The two Via collections are filled only by fetching or by
					' SetRelatedEntityProperty.
					SetupSyncCustomer(relatedEntity)
				Case "Warehouse"
					SetupSyncWarehouse(relatedEntity)
				Case "Posdetail"
					_posdetail.Add(DirectCast(relatedEntity, PosdetailEntity))
				Case "PospaymentDetail"
					_pospaymentDetail.Add(DirectCast(relatedEntity, PospaymentDetailEntity))
			End Select
		End Sub

		''' <summary> Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity() </summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Customer"
					' The other side started this change, so it is not signalled back (False), and
					' StrCustomerId is reset (True).
					DesetupSyncCustomer(False, True)
				Case "Warehouse"
					DesetupSyncWarehouse(False, True)
				Case "Posdetail"
					MyBase.PerformRelatedEntityRemoval(_posdetail, relatedEntity, signalRelatedEntityManyToOne)
				Case "PospaymentDetail"
					MyBase.PerformRelatedEntityRemoval(_pospaymentDetail, relatedEntity, signalRelatedEntityManyToOne)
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
			' Only assigned lookups are listed, so the result holds zero to two entities.
			If Not _customer Is Nothing Then
				toReturn.Add(_customer)
			End If
			If Not _warehouse Is Nothing Then
				toReturn.Add(_warehouse)
			End If
			Return toReturn
		End Function

		''' <summary> Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the two direct detail collections are listed. The two Via collections are left
			' out.
			toReturn.Add(_posdetail)
			toReturn.Add(_pospaymentDetail)
			Return toReturn
		End Function

#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each of the sixteen field names gets its own empty dictionary, and CustomProperties
			' stays empty. A repeated name would make Add throw during type initialization.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPosid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionDiscount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntMaxLineNoDetail", fieldHashtable)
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
#End Region

#Region "Sync helper methods for RelatedData"

		''' <summary>Removes the sync logic for member _customer</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The integer array names StrCustomerId as the FK field that resetFKFields clears.
			' _customer is set to Nothing afterwards in every case.
			Me.PerformDesetupSyncRelatedEntity(_customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", PosEntityBase.Relations.CustomerEntityUsingStrCustomerId, True, signalRelatedEntity, "Pos", resetFKFields, New Integer() { CInt(PosFieldIndex.StrCustomerId) } )
			_customer = Nothing
		End Sub

		''' <summary>setups the sync logic for member _customer</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCustomer(ByVal relatedEntity As IEntity)
			' Re-assigning the same instance returns early. Otherwise the desync below would reset
			' StrCustomerId and signal the customer with nothing having changed.
			If _customer Is relatedEntity Then
				Return
			End If
			' The old customer is detached first, with its FK field reset and the customer
			' signalled, before the new one is stored.
			DesetupSyncCustomer(True, True)
			_customer = DirectCast(relatedEntity, CustomerEntity)
			' The empty string array means no customer property is copied into this entity's
			' fields.
			Me.PerformSetupSyncRelatedEntity( _customer, New PropertyChangedEventHandler( AddressOf OnCustomerPropertyChanged ), "Customer", PosEntityBase.Relations.CustomerEntityUsingStrCustomerId, True, _alreadyFetchedCustomer, New String() { } )
		End Sub

		''' <summary>Handles property changed events of related entity of type 'Customer'. This will trigger a re-synchronization of sync-related field mappings</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event parameters.</param>
		Private Sub OnCustomerPropertyChanged( sender As System.Object, e As System.ComponentModel.PropertyChangedEventArgs )
			' No fields are mapped from the customer (see the empty array in SetupSyncCustomer),
			' so a change event has nothing to re-sync. The handler still has to exist because the
			' setup and desetup calls attach and detach it.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _warehouse</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", PosEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, True, signalRelatedEntity, "Pos", resetFKFields, New Integer() { CInt(PosFieldIndex.StrWarehouseId) } )
			_warehouse = Nothing
		End Sub

		''' <summary>setups the sync logic for member _warehouse</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
			If _warehouse Is relatedEntity Then
				Return
			End If
			DesetupSyncWarehouse(True, True)
			_warehouse = DirectCast(relatedEntity, WarehouseEntity)
			Me.PerformSetupSyncRelatedEntity( _warehouse, New PropertyChangedEventHandler( AddressOf OnWarehousePropertyChanged ), "Warehouse", PosEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, True, _alreadyFetchedWarehouse, New String() { } )
		End Sub

		''' <summary>Handles property changed events of related entity of type 'Warehouse'. This will trigger a re-synchronization of sync-related field mappings</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event parameters.</param>
		Private Sub OnWarehousePropertyChanged( sender As System.Object, e As System.ComponentModel.PropertyChangedEventArgs )
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

#End Region

#Region "Fetch/Refetch/Update/Delete"

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPosid">PK value for Pos which data should be fetched into this Pos object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPosid As System.String) As Boolean
			Return FetchUsingPK(strPosid, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPosid">PK value for Pos which data should be fetched into this Pos object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPosid As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strPosid, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPosid">PK value for Pos which data should be fetched into this Pos object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPosid As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strPosid, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPosid">PK value for Pos which data should be fetched into this Pos object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPosid As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strPosid, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the current StrPosid. If the key was changed in memory, it loads the
			' row for the new value.
			Return Fetch(Me.StrPosid, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the entity from the persistent storage. </summary>
		''' <param name="strPosid">PK value for Pos which data should be fetched into this Pos object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch.</param>
		''' <param name="contextToUse">The context to use for the fetch.</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude or include for the fetch. Can be Nothing.</param>
		''' <returns>true if Fetch successful, false otherwise.</returns>
		Private Overloads Function Fetch(ByVal strPosid As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' FetchExisting receives only the entity and not strPosid, so the key must first
				' be forced into the field at index 1. Without this write the DAO would look up
				' whatever key the fields already held.
				Me.Fields(1).ForcedCurrentValueWrite(strPosid)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged by the field state after the call. A key with no matching row
				' therefore comes back as False from this method.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete sits in Finally, so it is paired with OnFetch even when the DAO
				' call throws. There is no Catch, so the exception still reaches the caller.
				OnFetchComplete()
			End Try
		End Function

#End Region

#Region "Custom Methods code"

#Region "Relation Related"
		''' <summary> Gets all relations of the PosEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of all relations for this entity as IEntityRelation objects.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New LORLETO.MelvoLor.DAL.RelationClasses.PosRelations().GetAllRelations()
		End Function
#End Region

#Region "TestCurrentFieldValueForNull"
		''' <summary> Tests if the field with the specified fieldindex is set to Null, in the original values.</summary>
		''' <remarks>It's up to the caller to pass in a field index which is below the maximum field index.</remarks>
		''' <returns>True if field is null, false otherwise</returns>
		Public Overloads Function TestOriginalFieldValueForNull(ByVal fieldIndex As PosFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Tests if the field with the specified fieldindex is set to Null, in the current values.</summary>
		''' <remarks>It's up to the caller to pass in a field index which is below the maximum field index.</remarks>
		''' <returns>True if field is null, false otherwise</returns>
		Public Overloads Function TestCurrentFieldValueForNull(ByVal fieldIndex As PosFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
#End Region

#End Region

#Region "Custom Entity Collection Exposers"
		''' <summary> Gets the collection of Posdetail, using an empty filter (so all related entities) </summary>
		''' <returns>A collection with all related Posdetail entities.</returns>
		Public Function GetMultiPosdetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection
			' Passing the collection's own factory keeps the current one. The full overload
			' replaces the factory only when it receives one that is not Nothing.
			Return GetMultiPosdetail(forceFetch, _posdetail.EntityFactoryToUse, Nothing)
		End Function


		''' <summary> Gets the collection of Posdetail, using an empty filter (so all related entities) </summary>
		''' <param name="entityFactoryToUse">EntityFactory to use for creating a collection of a single type of entity.</param>
		''' <returns>A collection with all related Posdetail entities.</returns>
		Public Function GetMultiPosdetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection
			Return GetMultiPosdetail(forceFetch, entityFactoryToUse, Nothing)
		End Function


		''' <summary> Gets the collection of Posdetail, using a filter object</summary>
		''' <param name="Filter">Filter object. If Nothing is specified, no filter will be used.</param>
		''' <returns>A collection with all Posdetail entities which met the filter criterium specified by the Filter parameter.</returns>
		Public Function GetMultiPosdetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection
			Return GetMultiPosdetail(forceFetch, _posdetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Gets the collection of Posdetail, using a filter object to perform the fetch. When the related collection was already
		'''	filled with entities, subsequent calls to this method will not fetch again and will return the already fetched entities, regardless the filter specified.</summary>
		''' <param name="Filter">[OPTIONAL] Filter object.</param>
		''' <returns>A collection with all Posdetail entities which met the filter criterium specified by the Filter parameter, if any.</returns>
		Public Overridable Function GetMultiPosdetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection
			' Loading runs when the collection is not yet fetched, when forceFetch is set, or when
			' AlwaysFetchPosdetail is set. It never runs while serializing, deserializing or in
			' design mode, so those readers do not reach the database.
			If (Not _alreadyFetchedPosdetail Or forceFetch Or _alwaysFetchPosdetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlisting the collection makes the read use the same transaction as this entity.
				If ParticipatesInTransaction AndAlso Not _posdetail.ParticipatesInTransaction Then
					Transaction.Add(_posdetail)
				End If
				' A non-forced fetch suppresses the clear, so loaded rows join whatever the
				' collection already holds, such as entities added in memory. A forced fetch
				' empties the collection first.
				_posdetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_posdetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_posdetail.GetMultiManyToOne(Nothing, Me, Filter)
				' The suppression is switched off again so later GetMulti calls on the collection
				' behave normally.
				_posdetail.SuppressClearInGetMulti = False
				' The flag is set even when no rows came back. An empty result is therefore not
				' re-queried on every read of Posdetail.
				_alreadyFetchedPosdetail = True
			End If
			Return _posdetail
		End Function


		''' <summary>Sets the collection parameters for the collection for 'Posdetail'. These settings will be taken into account
		''' when the property Posdetail is requested or GetMultiPosdetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersPosdetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' The settings are only stored on the collection. Nothing is fetched here.
			_posdetail.SortClauses = sortClauses
			_posdetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Gets the collection of PospaymentDetail, using an empty filter (so all related entities) </summary>
		''' <returns>A collection with all related PospaymentDetail entities.</returns>
		Public Function GetMultiPospaymentDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection
			Return GetMultiPospaymentDetail(forceFetch, _pospaymentDetail.EntityFactoryToUse, Nothing)
		End Function


		''' <summary> Gets the collection of PospaymentDetail, using an empty filter (so all related entities) </summary>
		''' <param name="entityFactoryToUse">EntityFactory to use for creating a collection of a single type of entity.</param>
		''' <returns>A collection with all related PospaymentDetail entities.</returns>
		Public Function GetMultiPospaymentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection
			Return GetMultiPospaymentDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function


		''' <summary> Gets the collection of PospaymentDetail, using a filter object</summary>
		''' <param name="Filter">Filter object. If Nothing is specified, no filter will be used.</param>
		''' <returns>A collection with all PospaymentDetail entities which met the filter criterium specified by the Filter parameter.</returns>
		Public Function GetMultiPospaymentDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection
			Return GetMultiPospaymentDetail(forceFetch, _pospaymentDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Gets the collection of PospaymentDetail, using a filter object to perform the fetch. When the related collection was already
		'''	filled with entities, subsequent calls to this method will not fetch again and will return the already fetched entities, regardless the filter specified.</summary>
		''' <param name="Filter">[OPTIONAL] Filter object.</param>
		''' <returns>A collection with all PospaymentDetail entities which met the filter criterium specified by the Filter parameter, if any.</returns>
		Public Overridable Function GetMultiPospaymentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection
			If (Not _alreadyFetchedPospaymentDetail Or forceFetch Or _alwaysFetchPospaymentDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _pospaymentDetail.ParticipatesInTransaction Then
					Transaction.Add(_pospaymentDetail)
				End If
				_pospaymentDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_pospaymentDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_pospaymentDetail.GetMultiManyToOne(Nothing, Me, Filter)
				_pospaymentDetail.SuppressClearInGetMulti = False
				_alreadyFetchedPospaymentDetail = True
			End If
			Return _pospaymentDetail
		End Function


		''' <summary>Sets the collection parameters for the collection for 'PospaymentDetail'. These settings will be taken into account
		''' when the property PospaymentDetail is requested or GetMultiPospaymentDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersPospaymentDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_pospaymentDetail.SortClauses = sortClauses
			_pospaymentDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Gets the collection of InventoryItem (via Posdetail) </summary>
		''' <returns>A collection containing the related entities</returns>
		Public Function GetMultiInventoryItemCollectionViaPosdetail(ByVal forceFetch As Boolean) As InventoryItemCollection
			Return GetMultiInventoryItemCollectionViaPosdetail(forceFetch, _inventoryItemCollectionViaPosdetail.EntityFactoryToUse)
		End Function

		''' <summary> Gets the collection of InventoryItem (via Posdetail) </summary>
		''' <returns>A collection containing the related entities</returns>
		Public Overridable Function GetMultiInventoryItemCollectionViaPosdetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As InventoryItemCollection
			If (Not _alreadyFetchedInventoryItemCollectionViaPosdetail Or forceFetch Or _alwaysFetchInventoryItemCollectionViaPosdetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _inventoryItemCollectionViaPosdetail.ParticipatesInTransaction Then
					Transaction.Add(_inventoryItemCollectionViaPosdetail)
				End If
				' filter on the PK of this entity
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "PosEntity__" must match the alias given to the Pos side in
				' GetRelationsForField("InventoryItemCollectionViaPosdetail"). If only one of them
				' changes, the predicate names a table that is not in the join.
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PosFields.StrPosid, ComparisonOperator.Equal, Me.StrPosid, "PosEntity__"))
				_inventoryItemCollectionViaPosdetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_inventoryItemCollectionViaPosdetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relations build the join back from the items to this sale. The filter above
				' then keeps only rows for this sale's StrPosid.
				_inventoryItemCollectionViaPosdetail.GetMulti(filter, GetRelationsForField("InventoryItemCollectionViaPosdetail"))
				_inventoryItemCollectionViaPosdetail.SuppressClearInGetMulti = False
				_alreadyFetchedInventoryItemCollectionViaPosdetail = True
			End If
			Return _inventoryItemCollectionViaPosdetail
		End Function


		''' <summary>Sets the collection parameters for the collection for 'InventoryItemCollectionViaPosdetail'. These settings will be taken into account
		''' when the property InventoryItemCollectionViaPosdetail is requested or GetMultiInventoryItemCollectionViaPosdetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaPosdetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_inventoryItemCollectionViaPosdetail.SortClauses = sortClauses
			_inventoryItemCollectionViaPosdetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Gets the collection of PaymentType (via PospaymentDetail) </summary>
		''' <returns>A collection containing the related entities</returns>
		Public Function GetMultiPaymentTypeCollectionViaPospaymentDetail(ByVal forceFetch As Boolean) As PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaPospaymentDetail(forceFetch, _paymentTypeCollectionViaPospaymentDetail.EntityFactoryToUse)
		End Function

		''' <summary> Gets the collection of PaymentType (via PospaymentDetail) </summary>
		''' <returns>A collection containing the related entities</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaPospaymentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
			If (Not _alreadyFetchedPaymentTypeCollectionViaPospaymentDetail Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaPospaymentDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaPospaymentDetail.ParticipatesInTransaction Then
					Transaction.Add(_paymentTypeCollectionViaPospaymentDetail)
				End If
				' filter on the PK of this entity
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PosFields.StrPosid, ComparisonOperator.Equal, Me.StrPosid, "PosEntity__"))
				_paymentTypeCollectionViaPospaymentDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_paymentTypeCollectionViaPospaymentDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaPospaymentDetail.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaPospaymentDetail"))
				_paymentTypeCollectionViaPospaymentDetail.SuppressClearInGetMulti = False
				_alreadyFetchedPaymentTypeCollectionViaPospaymentDetail = True
			End If
			Return _paymentTypeCollectionViaPospaymentDetail
		End Function


		''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaPospaymentDetail'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaPospaymentDetail is requested or GetMultiPaymentTypeCollectionViaPospaymentDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaPospaymentDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_paymentTypeCollectionViaPospaymentDetail.SortClauses = sortClauses
			_paymentTypeCollectionViaPospaymentDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Gets a single instance of a related entity of CustomerEntity. </summary>
		Public Overridable Function GetSingleCustomer() As CustomerEntity
			Return GetSingleCustomer(False)
		End Function

		''' <summary> Gets a single instance of a related entity of type 'CustomerEntity'. </summary>
		''' <param name="forceFetch">Forces fetch of the data from the physical storage (even if already fetched).</param>
		''' <returns>A single instance of CustomerEntity.</returns>
		Public Overridable Function GetSingleCustomer(ByVal forceFetch As Boolean) As CustomerEntity
			If (Not _alreadyFetchedCustomer Or forceFetch Or _alwaysFetchCustomer) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' sourceAvailable decides whether FetchUsingPK is tried at all. When it is False
				' no query runs and fetchResult stays False.
				Dim sourceAvailable As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CustomerEntityUsingStrCustomerId)
				Dim fetchResult As Boolean = False
				Dim relatedEntity As CustomerEntity = New CustomerEntity()
				If ParticipatesInTransaction Then
					Transaction.Add(relatedEntity)
				End If
				fetchResult = False
				If sourceAvailable Then
					fetchResult = relatedEntity.FetchUsingPK(Me.StrCustomerId)
				End If
				If fetchResult Then
					' When this entity is in a context, the context's instance of the customer
					' replaces the one just fetched. All entities in that context then share one
					' customer object.
					If Not MyBase.ActiveContext Is Nothing Then
						relatedEntity = DirectCast(MyBase.ActiveContext.Get(relatedEntity), CustomerEntity)
					End If
					Me.Customer = relatedEntity
				Else
					If Me._customerReturnsNewIfNotFound Then
						' With ReturnsNewIfNotFound set, a miss assigns the empty new entity when
						' the key was usable or when no customer is assigned yet. If the key could
						' not be used but a customer is already held in memory, that customer is
						' kept.
						If sourceAvailable OrElse (Not sourceAvailable AndAlso _customer Is Nothing) Then
							Me.Customer = relatedEntity
						End If
					Else
						' With ReturnsNewIfNotFound off, a miss clears the relation through the
						' Customer setter.
						Me.Customer = Nothing
					End If
				End If
				' A miss leaves the flag False, so the next read of Customer tries the database
				' again.
				_alreadyFetchedCustomer = fetchResult
				' The entity used for the lookup leaves the transaction when nothing was fetched.
				If ParticipatesInTransaction AndAlso Not fetchResult Then
					Transaction.Remove(relatedEntity)
				End If
			End If
			Return _customer
		End Function

		''' <summary> Gets a single instance of a related entity of WarehouseEntity. </summary>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(False)
		End Function

		''' <summary> Gets a single instance of a related entity of type 'WarehouseEntity'. </summary>
		''' <param name="forceFetch">Forces fetch of the data from the physical storage (even if already fetched).</param>
		''' <returns>A single instance of WarehouseEntity.</returns>
		Public Overridable Function GetSingleWarehouse(ByVal forceFetch As Boolean) As WarehouseEntity
			' The rules are the same as in GetSingleCustomer, applied to the warehouse keyed by
			' StrWarehouseId.
			If (Not _alreadyFetchedWarehouse Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim sourceAvailable As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseId)
				Dim fetchResult As Boolean = False
				Dim relatedEntity As WarehouseEntity = New WarehouseEntity()
				If ParticipatesInTransaction Then
					Transaction.Add(relatedEntity)
				End If
				fetchResult = False
				If sourceAvailable Then
					fetchResult = relatedEntity.FetchUsingPK(Me.StrWarehouseId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						relatedEntity = DirectCast(MyBase.ActiveContext.Get(relatedEntity), WarehouseEntity)
					End If
					Me.Warehouse = relatedEntity
				Else
					If Me._warehouseReturnsNewIfNotFound Then
						If sourceAvailable OrElse (Not sourceAvailable AndAlso _warehouse Is Nothing) Then
							Me.Warehouse = relatedEntity
						End If
					Else
						Me.Warehouse = Nothing
					End If
				End If
				_alreadyFetchedWarehouse = fetchResult
				If ParticipatesInTransaction AndAlso Not fetchResult Then
					Transaction.Remove(relatedEntity)
				End If
			End If
			Return _warehouse
		End Function

		''' <summary> Adds the internals to the context. </summary>
		Protected Overrides Sub AddInternalsToContext()
			' Related members follow this entity's context. Unassigned lookups are skipped.
			_posdetail.ActiveContext = MyBase.ActiveContext
			_pospaymentDetail.ActiveContext = MyBase.ActiveContext
			_inventoryItemCollectionViaPosdetail.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaPospaymentDetail.ActiveContext = MyBase.ActiveContext
			If Not _customer Is Nothing Then
				_customer.ActiveContext = MyBase.ActiveContext
			End If
			If Not _warehouse Is Nothing Then
				_warehouse.ActiveContext = MyBase.ActiveContext
			End If
		End Sub


		Protected Overrides Function InsertEntity() As Boolean
			' The DAO is cast to PosDAO. If CreateDAOInstance were overridden to return another
			' DAO type, this would throw an InvalidCastException.
			Dim dao As PosDAO = DirectCast(CreateDAOInstance(), PosDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As PosDAO = DirectCast(CreateDAOInstance(), PosDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As PosDAO = DirectCast(CreateDAOInstance(), PosDAO)
			' updateRestriction is passed on to the DAO with the fields, narrowing which row the
			' update applies to.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			_posdetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PosdetailEntityFactory())
			' The detail collections are told their owning entity and the field name "Pos". The
			' Via collections below are given no owner.
			_posdetail.SetContainingEntityInfo(Me, "Pos")
			_alwaysFetchPosdetail = False
			_alreadyFetchedPosdetail = False
			_pospaymentDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PospaymentDetailEntityFactory())
			_pospaymentDetail.SetContainingEntityInfo(Me, "Pos")
			_alwaysFetchPospaymentDetail = False
			_alreadyFetchedPospaymentDetail = False
			_inventoryItemCollectionViaPosdetail = New LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.InventoryItemEntityFactory())
			_alwaysFetchInventoryItemCollectionViaPosdetail = False
			_alreadyFetchedInventoryItemCollectionViaPosdetail = False
			_paymentTypeCollectionViaPospaymentDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaPospaymentDetail = False
			_alreadyFetchedPaymentTypeCollectionViaPospaymentDetail = False
			_customer = Nothing
			' Defaults to True, so a customer that cannot be fetched is returned as an empty new
			' CustomerEntity rather than Nothing.
			_customerReturnsNewIfNotFound = True
			_alwaysFetchCustomer = False
			_alreadyFetchedCustomer = False
			_warehouse = Nothing
			_warehouseReturnsNewIfNotFound = True
			_alwaysFetchWarehouse = False
			_alreadyFetchedWarehouse = False


			' Injection runs after the defaults above, so those assignments do not overwrite
			' injected values.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary> Initializes the class after the default constructor was called. If a validator object was supplied, it's set to the
		''' validator member.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			' Only this path marks the instance new unconditionally. The fetching constructors
			' decide from the fetch result.
			Me.IsNew = True
			Me.Validator = validatorToUse

			InitClassMembers()


			OnInitialized()
		End Sub

		''' <summary>Creates an IEntityFields instance so it can be assigned to the Fields property. It uses the custom entityfields factory</summary>
		''' <returns>An implementation of the IEntityFields interface.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PosEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>A new ITransaction implementation, which is a Transaction instance</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Gets the ITypeDefaultValue implementation to use in this entity for supplying the default value for a field based on its type.</summary>
		''' <returns>ITypeDefaultValue implementation or Nothing, if not available</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Gets the related data of this entity as a dictionary of field names and the related entities or collections.</summary>
		''' <returns>Dictionary with per field name the reference to the related entity or collection.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Customer", _customer)
			toReturn.Add("Warehouse", _warehouse)
			toReturn.Add("Posdetail", _posdetail)
			toReturn.Add("PospaymentDetail", _pospaymentDetail)
			toReturn.Add("InventoryItemCollectionViaPosdetail", _inventoryItemCollectionViaPosdetail)
			toReturn.Add("PaymentTypeCollectionViaPospaymentDetail", _paymentTypeCollectionViaPospaymentDetail)
			Return toReturn
		End Function


		''' <summary>Initializes the class members with empty data, when data is fetched.</summary>
		''' <param name="strPosid">PK value for Pos which data should be fetched into this Pos object</param>
		''' <param name="validator">The validator object for this PosEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use to be the default instance's prefetch path.</param>
		Protected Overridable Sub InitClassFetch(ByVal strPosid As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' The members are created before Fetch runs. Related entities loaded by a prefetch
			' path are added to these collections during the fetch.
			InitClassMembers()
			Me.Fields = CreateFields()
			' set fetched flag by Fetch() call, not inside InitClassFetch.
			Dim fetchSucceeded As Boolean = Fetch(strPosid, prefetchPathToUse, Nothing, Nothing)
			' If no row matches strPosid, fetchSucceeded is False and the instance stays marked as
			' new. The constructor does not throw in that case.
			Me.IsNew = Not (fetchSucceeded)
			OnInitialized()
		End Sub

		''' <summary> Creates a new instance of the DAO class for connecting to the physical datasource</summary>
		''' <returns>A new instance of the DAO class to use for this entity class.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreatePosDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>factory to create instances of this entity's related objects</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New PosEntityFactory()
		End Function

		''' <summary> The relationships that exist between elements of the object model that map to the underlying data source.</summary>
		Public Shared ReadOnly Property Relations() As LORLETO.MelvoLor.DAL.RelationClasses.PosRelations
			Get
				' Each read returns a new PosRelations instance.
				Return New LORLETO.MelvoLor.DAL.RelationClasses.PosRelations()
			End Get
		End Property

		''' <summary>Hashtable with the custom properites for this entity. Key is property name, value parent field name. (string.empty for type level).</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Gets the prefetch path for Posdetail</summary>
		Public Shared ReadOnly Property PrefetchPathPosdetail() As IPrefetchPathElement
			Get
				' Index 0 takes the single relation that GetRelationsForField returns for a direct
				' field.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection(), CType(PosEntityBase.GetRelationsForField("Posdetail")(0), IEntityRelation), _
					CType(EntityType.PosEntity, Int32), CType(EntityType.PosdetailEntity, Int32), 0, Nothing, Nothing, Nothing, "Posdetail", RelationType.OneToMany)

			End Get
		End Property

		''' <summary> Gets the prefetch path for PospaymentDetail</summary>
		Public Shared ReadOnly Property PrefetchPathPospaymentDetail() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection(), CType(PosEntityBase.GetRelationsForField("PospaymentDetail")(0), IEntityRelation), _
					CType(EntityType.PosEntity, Int32), CType(EntityType.PospaymentDetailEntity, Int32), 0, Nothing, Nothing, Nothing, "PospaymentDetail", RelationType.OneToMany)

			End Get
		End Property

		''' <summary> Gets the prefetch path for InventoryItemCollectionViaPosdetail</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaPosdetail() As IPrefetchPathElement
			Get
				' The detail end is aliased "Posdetail_", which is the alias the second relation
				' from GetRelationsForField starts from.
				Dim relation As IEntityRelation = PosEntityBase.Relations.PosdetailEntityUsingStrPosid
				relation.SetAliases(String.Empty, "Posdetail_")
				' For this many-to-many path, the full two-hop relation list is passed along with
				' the Pos-to-detail relation above.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection(), relation, _
					CType(EntityType.PosEntity, Int32), CType(EntityType.InventoryItemEntity, Int32), 0, Nothing, Nothing, PosEntityBase.GetRelationsForField("InventoryItemCollectionViaPosdetail"), "InventoryItemCollectionViaPosdetail", RelationType.ManyToMany)

			End Get
		End Property

		''' <summary> Gets the prefetch path for PaymentTypeCollectionViaPospaymentDetail</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaPospaymentDetail() As IPrefetchPathElement
			Get
				' The payment-line end is aliased "PospaymentDetail_" to match the second relation
				' from GetRelationsForField.
				Dim relation As IEntityRelation = PosEntityBase.Relations.PospaymentDetailEntityUsingStrPosid
				relation.SetAliases(String.Empty, "PospaymentDetail_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relation, _
					CType(EntityType.PosEntity, Int32), CType(EntityType.PaymentTypeEntity, Int32), 0, Nothing, Nothing, PosEntityBase.GetRelationsForField("PaymentTypeCollectionViaPospaymentDetail"), "PaymentTypeCollectionViaPospaymentDetail", RelationType.ManyToMany)

			End Get
		End Property

		''' <summary> Gets the prefetch path for Customer</summary>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(), CType(PosEntityBase.GetRelationsForField("Customer")(0), IEntityRelation), _
					CType(EntityType.PosEntity, Int32), CType(EntityType.CustomerEntity, Int32), 0, Nothing, Nothing, Nothing, "Customer", RelationType.ManyToOne)

			End Get
		End Property

		''' <summary> Gets the prefetch path for Warehouse</summary>
		Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(), CType(PosEntityBase.GetRelationsForField("Warehouse")(0), IEntityRelation), _
					CType(EntityType.PosEntity, Int32), CType(EntityType.WarehouseEntity, Int32), 0, Nothing, Nothing, Nothing, "Warehouse", RelationType.ManyToOne)

			End Get
		End Property

		''' <summary>Hashtable with the custom properites for the fields of this entity. Key1 is the name of the field, key2 is the name of the property, value2 is the value of the property.
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

#Region "Custom Entity Properties"

		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "PosEntity"
			End Get
		End Property


		''' <summary>Hashtable with the custom properites for this entity. Key is property name, value parent field name. (string.empty for type level).</summary>
		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property


		''' <summary>Hashtable with the custom properites for the fields of this entity. Key1 is the name of the field, key2 is the name of the property, value2 is the value of the property.
		''' </summary>
		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity Pos<br/><br/></summary>
		Public Overridable ReadOnly Property CntId As Integer
			Get
				' CntId has no setter, so it cannot be assigned through this property.
				Return CType(GetValue(PosFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary>The StrPosid property of the Entity Pos<br/><br/></summary>
		Public Overridable Property StrPosid As String
			Get
				Return CType(GetValue(PosFieldIndex.StrPosid, True), String)
			End Get
			Set
				SetValue(PosFieldIndex.StrPosid, value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity Pos<br/><br/></summary>
		Public Overridable Property DtmDate As Date
			Get
				Return CType(GetValue(PosFieldIndex.DtmDate, True), Date)
			End Get
			Set
				SetValue(PosFieldIndex.DtmDate, value, True)
			End Set
		End Property

		''' <summary>The StrCustomerId property of the Entity Pos<br/><br/></summary>
		Public Overridable Property StrCustomerId As String
			Get
				Return CType(GetValue(PosFieldIndex.StrCustomerId, True), String)
			End Get
			Set
				SetValue(PosFieldIndex.StrCustomerId, value, True)
			End Set
		End Property

		''' <summary>The StrWarehouseId property of the Entity Pos<br/><br/></summary>
		Public Overridable Property StrWarehouseId As String
			Get
				Return CType(GetValue(PosFieldIndex.StrWarehouseId, True), String)
			End Get
			Set
				SetValue(PosFieldIndex.StrWarehouseId, value, True)
			End Set
		End Property

		''' <summary>The DecTransactionDiscount property of the Entity Pos<br/><br/></summary>
		Public Overridable Property DecTransactionDiscount As Double
			Get
				Return CType(GetValue(PosFieldIndex.DecTransactionDiscount, True), Double)
			End Get
			Set
				SetValue(PosFieldIndex.DecTransactionDiscount, value, True)
			End Set
		End Property

		''' <summary>The IntMaxLineNoDetail property of the Entity Pos<br/><br/></summary>
		Public Overridable Property IntMaxLineNoDetail As Integer
			Get
				Return CType(GetValue(PosFieldIndex.IntMaxLineNoDetail, True), Integer)
			End Get
			Set
				SetValue(PosFieldIndex.IntMaxLineNoDetail, value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity Pos<br/><br/></summary>
		Public Overridable Property BlnPosted As Boolean
			Get
				Return CType(GetValue(PosFieldIndex.BlnPosted, True), Boolean)
			End Get
			Set
				SetValue(PosFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity Pos<br/><br/></summary>
		Public Overridable Property DtmPostedDate As Nullable(Of Date)
			Get
				' Unlike the other getters this passes False and checks for Nothing. A null posted
				' date therefore reaches the caller as an empty Nullable(Of Date).
				Dim value As Object = GetValue(PosFieldIndex.DtmPostedDate, False)
				If value Is Nothing Then
					Return CType(Nothing, Nullable(Of Date))
				Else
					Return CType(value, Nullable(Of Date))
				End If
			End Get
			Set
				SetValue(PosFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity Pos<br/><br/></summary>
		Public Overridable Property StrGeneralLedgerId As String
			Get
				Return CType(GetValue(PosFieldIndex.StrGeneralLedgerId, True), String)
			End Get
			Set
				SetValue(PosFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity Pos<br/><br/></summary>
		Public Overridable Property BlnVoid As Boolean
			Get
				Return CType(GetValue(PosFieldIndex.BlnVoid, True), Boolean)
			End Get
			Set
				SetValue(PosFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity Pos<br/><br/></summary>
		Public Overridable Property SintRecVer As Short
			Get
				Return CType(GetValue(PosFieldIndex.SintRecVer, True), Short)
			End Get
			Set
				SetValue(PosFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity Pos<br/><br/></summary>
		Public Overridable Property DtmDateEntered As Date
			Get
				Return CType(GetValue(PosFieldIndex.DtmDateEntered, True), Date)
			End Get
			Set
				SetValue(PosFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity Pos<br/><br/></summary>
		Public Overridable Property StrUserName As String
			Get
				Return CType(GetValue(PosFieldIndex.StrUserName, True), String)
			End Get
			Set
				SetValue(PosFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity Pos<br/><br/></summary>
		Public Overridable Property StrTerminalName As String
			Get
				Return CType(GetValue(PosFieldIndex.StrTerminalName, True), String)
			End Get
			Set
				SetValue(PosFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity Pos<br/><br/></summary>
		Public Overridable Property StrVer As String
			Get
				Return CType(GetValue(PosFieldIndex.StrVer, True), String)
			End Get
			Set
				SetValue(PosFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary>Gets the Posdetail collection. Will contain the related entities, if already fetched.</summary>
		Public Overridable ReadOnly Property Posdetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection
			Get
				' Reading this property can run a database query through GetMultiPosdetail(False).
				Return GetMultiPosdetail(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPosdetail() As Boolean
			Get
				Return _alwaysFetchPosdetail
			End Get
			Set
				_alwaysFetchPosdetail = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPosdetail() As Boolean
			Get
				Return _alreadyFetchedPosdetail
			End Get
			Set
				' Turning the flag from True to False empties the collection. Because non-forced
				' fetches suppress the clear, this makes the next access reload instead of merging
				' into the old contents.
				If _alreadyFetchedPosdetail AndAlso Not value AndAlso Not _posdetail Is Nothing Then
					_posdetail.Clear()
				End If
				_alreadyFetchedPosdetail = value
			End Set
		End Property

		''' <summary>Gets the PospaymentDetail collection. Will contain the related entities, if already fetched.</summary>
		Public Overridable ReadOnly Property PospaymentDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection
			Get
				Return GetMultiPospaymentDetail(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPospaymentDetail() As Boolean
			Get
				Return _alwaysFetchPospaymentDetail
			End Get
			Set
				_alwaysFetchPospaymentDetail = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPospaymentDetail() As Boolean
			Get
				Return _alreadyFetchedPospaymentDetail
			End Get
			Set
				If _alreadyFetchedPospaymentDetail AndAlso Not value AndAlso Not _pospaymentDetail Is Nothing Then
					_pospaymentDetail.Clear()
				End If
				_alreadyFetchedPospaymentDetail = value
			End Set
		End Property

		''' <summary>Gets the InventoryItemCollectionViaPosdetail collection. Will contain the related entities, if already fetched.</summary>
		Public Overridable ReadOnly Property InventoryItemCollectionViaPosdetail() As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
			Get
				Return GetMultiInventoryItemCollectionViaPosdetail(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchInventoryItemCollectionViaPosdetail() As Boolean
			Get
				Return _alwaysFetchInventoryItemCollectionViaPosdetail
			End Get
			Set
				_alwaysFetchInventoryItemCollectionViaPosdetail = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedInventoryItemCollectionViaPosdetail() As Boolean
			Get
				Return _alreadyFetchedInventoryItemCollectionViaPosdetail
			End Get
			Set
				If _alreadyFetchedInventoryItemCollectionViaPosdetail AndAlso Not value AndAlso Not _inventoryItemCollectionViaPosdetail Is Nothing Then
					_inventoryItemCollectionViaPosdetail.Clear()
				End If
				_alreadyFetchedInventoryItemCollectionViaPosdetail = value
			End Set
		End Property

		''' <summary>Gets the PaymentTypeCollectionViaPospaymentDetail collection. Will contain the related entities, if already fetched.</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaPospaymentDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaPospaymentDetail(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaPospaymentDetail() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaPospaymentDetail
			End Get
			Set
				_alwaysFetchPaymentTypeCollectionViaPospaymentDetail = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaPospaymentDetail() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaPospaymentDetail
			End Get
			Set
				If _alreadyFetchedPaymentTypeCollectionViaPospaymentDetail AndAlso Not value AndAlso Not _paymentTypeCollectionViaPospaymentDetail Is Nothing Then
					_paymentTypeCollectionViaPospaymentDetail.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaPospaymentDetail = value
			End Set
		End Property
		''' <summary>Gets / sets related entity of type 'CustomerEntity'. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				' Reading Customer can query the database. With the defaults, a missing customer
				' yields an empty new entity.
				Return GetSingleCustomer(False)
			End Get
			Set(ByVal value As CustomerEntity)
				' During deserialization the member is wired directly with SetupSyncCustomer.
				' Otherwise the change goes through the customer's SetRelatedEntity or
				' UnsetRelatedEntity, passing this side's name "Pos".
				If IsDeserializing Then
					SetupSyncCustomer(value)
				Else
					' Setting Nothing when no customer is assigned does nothing.
					If value Is Nothing Then
						If Not _customer Is Nothing Then
							_customer.UnsetRelatedEntity(Me, "Pos")
						End If
					Else
						' Assigning the customer that is already held is a no-op.
						If Not _customer Is value Then
							value.SetRelatedEntity(Me, "Pos")
						End If
					End If
				End If
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				Return _alwaysFetchCustomer
			End Get
			Set
				_alwaysFetchCustomer = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				Return _alreadyFetchedCustomer
			End Get
			Set
				' Turning the flag off discards the cached customer, so the next read fetches
				' again. Setting it to True keeps the current reference.
				If _alreadyFetchedCustomer AndAlso Not value Then
					_customer = Nothing
				End If
				_alreadyFetchedCustomer = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property CustomerReturnsNewIfNotFound() As Boolean
			Get
				Return _customerReturnsNewIfNotFound
			End Get
			Set
				_customerReturnsNewIfNotFound = value
			End Set
		End Property
		''' <summary>Gets / sets related entity of type 'WarehouseEntity'. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				Return GetSingleWarehouse(False)
			End Get
			Set(ByVal value As WarehouseEntity)
				' The same rules as the Customer setter apply, for the warehouse.
				If IsDeserializing Then
					SetupSyncWarehouse(value)
				Else
					If value Is Nothing Then
						If Not _warehouse Is Nothing Then
							_warehouse.UnsetRelatedEntity(Me, "Pos")
						End If
					Else
						If Not _warehouse Is value Then
							value.SetRelatedEntity(Me, "Pos")
						End If
					End If
				End If
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				Return _alwaysFetchWarehouse
			End Get
			Set
				_alwaysFetchWarehouse = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				Return _alreadyFetchedWarehouse
			End Get
			Set
				If _alreadyFetchedWarehouse AndAlso Not value Then
					_warehouse = Nothing
				End If
				_alreadyFetchedWarehouse = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property WarehouseReturnsNewIfNotFound() As Boolean
			Get
				Return _warehouseReturnsNewIfNotFound
			End Get
			Set
				_warehouseReturnsNewIfNotFound = value
			End Set
		End Property


		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.PosEntity)
			End Get
		End Property

#End Region

#End Region

		''' <summary>Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names used in the Select Case blocks and in
			''' GetRelatedData, which look members up by them.
			''' </summary>
			Public Shared ReadOnly Customer As String = "Customer"
			Public Shared ReadOnly Warehouse As String = "Warehouse"
			Public Shared ReadOnly Posdetail As String = "Posdetail"
			Public Shared ReadOnly PospaymentDetail As String = "PospaymentDetail"
			Public Shared ReadOnly InventoryItemCollectionViaPosdetail As String = "InventoryItemCollectionViaPosdetail"
			Public Shared ReadOnly PaymentTypeCollectionViaPospaymentDetail As String = "PaymentTypeCollectionViaPospaymentDetail"

			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
