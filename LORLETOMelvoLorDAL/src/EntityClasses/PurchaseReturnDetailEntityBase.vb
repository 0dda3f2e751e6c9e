Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'PurchaseReturnDetail'.<br/><br/></summary>
	<Serializable()> _
	Public MustInherit Class PurchaseReturnDetailEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' The type-level custom property tables are shared by all instances and filled once by the
		''' shared constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		Private WithEvents _inventoryItem As InventoryItemEntity
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean
		Private WithEvents _purchaseReturn As PurchaseReturnEntity
		Private _alwaysFetchPurchaseReturn, _alreadyFetchedPurchaseReturn, _purchaseReturnReturnsNewIfNotFound As Boolean
#End Region

		''' <summary>Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These names must match the strings used in the Select Case branches and prefetch
			''' paths of this class.
			''' </summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"
			Public Shared ReadOnly PurchaseReturn As String = "PurchaseReturn"

			''' <summary>
			''' The private constructor keeps this holder of names from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

		''' <summary>
		''' The tables are filled once per type, before any instance is built.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>Initializes a new instance of the <see cref="PurchaseReturnDetailEntityBase"/> class.</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="PurchaseReturnDetailEntityBase"/> class, fetching the entity with the primary key values specified.</summary>
		Public Sub New(ByVal strPurchaseReturnId As String, ByVal intLineNo As Integer)
			InitClassFetch(strPurchaseReturnId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="PurchaseReturnDetailEntityBase"/> class, fetching the entity with the primary key values specified, using a prefetch path.</summary>
		Public Sub New(ByVal strPurchaseReturnId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strPurchaseReturnId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="PurchaseReturnDetailEntityBase"/> class, fetching the entity with the primary key values specified, using a custom validator.</summary>
		''' <param name="validator">The custom validator object for this PurchaseReturnDetailEntity</param>
		Public Sub New(ByVal strPurchaseReturnId As String, ByVal intLineNo As Integer, ByVal validator As IValidator)
			InitClassFetch(strPurchaseReturnId, intLineNo, validator, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="info">The info object to deserialize from.</param>
		''' <param name="context">The context for the serialization action</param>
		''' <remarks>Used for deserialization of the object</remarks>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base state is restored first, then the related entities and their flags.
			' FixupDeserialization runs last, after every field is set. The AfterSave handler is
			' reattached only for related entities that were actually serialized, meaning not
			' Nothing.
			MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			_inventoryItem = CType(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			' Event handlers are not carried through serialization, so the AfterSave subscription
			' is rebuilt here.
			If (Not _inventoryItem Is Nothing) Then
				AddHandler _inventoryItem.AfterSave, AddressOf OnEntityAfterSave
			End If
			_inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			_alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			_alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")

			_purchaseReturn = CType(info.GetValue("_purchaseReturn", GetType(PurchaseReturnEntity)), PurchaseReturnEntity)
			' Event handlers are not carried through serialization, so the AfterSave subscription
			' is rebuilt here.
			If (Not _purchaseReturn Is Nothing) Then
				AddHandler _purchaseReturn.AfterSave, AddressOf OnEntityAfterSave
			End If
			_purchaseReturnReturnsNewIfNotFound = info.GetBoolean("_purchaseReturnReturnsNewIfNotFound")
			_alwaysFetchPurchaseReturn = info.GetBoolean("_alwaysFetchPurchaseReturn")
			_alreadyFetchedPurchaseReturn = info.GetBoolean("_alreadyFetchedPurchaseReturn")

			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructorEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Performs the desync setup when a FK field change occurs, to sync up the fetch/sync logic/status of related entities.</summary>
		''' <param name="fieldIndex">The field index.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' When a foreign key field changes, the cached related entity no longer matches it. It
			' is unlinked (the related side is signalled, but FK fields are not reset, since the
			' caller just set them) and marked unfetched, so the next access loads the entity for
			' the new key.
			Select Case fieldIndex
				Case PurchaseReturnDetailFieldIndex.StrPurchaseReturnId
					DesetupSyncPurchaseReturn(True, False)
					_alreadyFetchedPurchaseReturn = False
				Case PurchaseReturnDetailFieldIndex.StrProductId
					DesetupSyncInventoryItem(True, False)
					_alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>InheritanceInfoProvider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Performs post-ReadXml event tasks. Is used by ReadXml() implementation in derived classes</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After XML reading, a related entity that is present counts as fetched, so it is not
			' replaced by a lazy load. One that is absent stays unfetched and will load on first
			' access.
			_alreadyFetchedInventoryItem = (Not _inventoryItem Is Nothing)
			_alreadyFetchedPurchaseReturn = (Not _purchaseReturn Is Nothing)

		End Sub

		''' <summary>Get the Relation objects which represent the relation this entity has with the entity passed using the fieldName. Used by prefetch path logic.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation to return the relation object for</param>
		''' <returns>Active relation to entity type passed which is mapped onto fieldName.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Get the Relation objects which represent the relation this entity has with the entity passed using the fieldName. Used by prefetch path logic.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation to return the relation object for</param>
		''' <returns>Active relation to entity type passed which is mapped onto fieldName.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "InventoryItem"
					toReturn.Add(Relations.InventoryItemEntityUsingStrProductId)
				Case "PurchaseReturn"
					toReturn.Add(Relations.PurchaseReturnEntityUsingStrPurchaseReturnId)
				Case Else
					' No relation for fieldname
			End Select
			' An unknown field name yields an empty collection, never Nothing.
			Return toReturn
		End Function

		''' <summary>ISerializable.GetObjectData, completed with framework required information for proper deserialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim iEntity As IEntity
			Dim iEntityCollection As IEntityCollection = Nothing

			iEntity = Nothing

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END
			iEntity = Nothing
			' An entity marked for deletion is serialized without its related entities, which are
			' written as Nothing. The key names here must match those read in the deserialization
			' constructor.
			If Not MarkedForDeletion Then
				iEntity = _inventoryItem
			End If
			info.AddValue("_inventoryItem", iEntity)
			info.AddValue("_inventoryItemReturnsNewIfNotFound", _inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", _alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", _alreadyFetchedInventoryItem)
			iEntity = Nothing
			If Not MarkedForDeletion Then
				iEntity = _purchaseReturn
			End If
			info.AddValue("_purchaseReturn", iEntity)
			info.AddValue("_purchaseReturnReturnsNewIfNotFound", _purchaseReturnReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPurchaseReturn", _alwaysFetchPurchaseReturn)
			info.AddValue("_alreadyFetchedPurchaseReturn", _alreadyFetchedPurchaseReturn)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfoEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "InventoryItem"
					' The flag is set before the property assignment, so it is already True when
					' the sync setup triggered by that assignment reads it, and the getter will
					' not refetch.
					_alreadyFetchedInventoryItem = True
					Me.InventoryItem = CType(entity, InventoryItemEntity)
				Case "PurchaseReturn"
					' The flag is set before the assignment for the same reason as InventoryItem:
					' the sync setup then sees the entity as already fetched.
					_alreadyFetchedPurchaseReturn = True
					Me.PurchaseReturn = CType(entity, PurchaseReturnEntity)
				Case Else

			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "InventoryItem"
					SetupSyncInventoryItem(relatedEntity)
				Case "PurchaseReturn"
					SetupSyncPurchaseReturn(relatedEntity)
				Case Else

			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "InventoryItem"
					' This call comes from the related entity itself. It is therefore not
					' signalled back, which would loop, and the FK field pointing to it is reset.
					DesetupSyncInventoryItem(False, True)
				Case "PurchaseReturn"
					' This call comes from the related entity itself. It is not signalled back,
					' and the StrPurchaseReturnId FK field is reset.
					DesetupSyncPurchaseReturn(False, True)
				Case Else

			End Select
		End Sub

		''' <summary>Gets a list of all the entities which depend on this entity.</summary>
		''' <returns>List with IEntity instances</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' The list is always empty. No entity in this class is held as depending on a purchase
			' return detail.
			Dim toReturn As New List(Of IEntity)()

			Return toReturn
		End Function

		''' <summary>Gets a list of all entities this entity depends on (m:1 relations).</summary>
		''' <returns>List with IEntity instances</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' The backing fields are read rather than the properties, so collecting dependencies
			' never triggers a lazy load. Only related entities already in memory are returned.
			If Not _inventoryItem Is Nothing Then
				toReturn.Add(_inventoryItem)
			End If
			If Not _purchaseReturn Is Nothing Then
				toReturn.Add(_purchaseReturn)
			End If

			Return toReturn
		End Function

		''' <summary>Collects all IEntityCollections with all member entities which are depended on the current object.</summary>
		''' <returns>List with IEntityCollection objects</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' The list is always empty. This entity keeps no member collections.
			Dim toReturn As New List(Of IEntityCollection)()

			Return toReturn
		End Function

#Region "Custom Property Hashtable Setup"

		''' <summary>
		''' There is one entry per mapped field, each with an empty table. Adding a field name twice
		''' would throw on Dictionary.Add.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' CntId Field
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			' StrPurchaseReturnId Field
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPurchaseReturnId", fieldHashtable)
			' IntLineNo Field
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			' IntSort Field
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			' StrSerial Field
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrSerial", fieldHashtable)
			' StrProductId Field
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrProductId", fieldHashtable)
			' StrUnitAbbreviation Field
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitAbbreviation", fieldHashtable)
			' DecQty Field
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)
			' DecForeignCurrencyCost Field
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecForeignCurrencyCost", fieldHashtable)
			' DecCost Field
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCost", fieldHashtable)
		End Sub

#End Region

		''' <summary> Removes the sync logic for member _inventoryItem</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncInventoryItem(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The index array names the FK field (StrProductId) that is cleared when resetFKFields
			' is True.
			PerformDesetupSyncRelatedEntity(_inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, signalRelatedEntity, "PurchaseReturnDetail", resetFKFields, New Integer() { CInt(PurchaseReturnDetailFieldIndex.StrProductId) } )
			' The cache is always cleared here, whatever the flags passed.
			_inventoryItem = Nothing
		End Sub

		''' <summary>setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityName</param>
		Private Sub SetupSyncInventoryItem(ByVal relatedEntity As IEntity)
			' This is a reference comparison, so assigning the same instance again is a no-op. For
			' a different instance, the old link is first removed (signalling the old entity and
			' resetting the FK field), and only then is the new one stored and wired up.
			If _inventoryItem IsNot relatedEntity Then
				DesetupSyncInventoryItem(True, True)
				_inventoryItem = CType(relatedEntity, InventoryItemEntity)
				' The current fetched flag is passed on, so a prefetch (which sets the flag before
				' assigning) registers the entity as already loaded.
				PerformSetupSyncRelatedEntity(_inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, _alreadyFetchedInventoryItem, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by a related entity of type 'InventoryItemEntity'.</summary>
		Private Sub OnInventoryItemPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Dim propertyChangedEvent As String = e.PropertyName
			' __LLBLGENPRO_USER_CODE_REGION_START OnInventoryItemPropertyChanged
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Removes the sync logic for member _purchaseReturn</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPurchaseReturn(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The index array names the FK field (StrPurchaseReturnId) that is cleared when
			' resetFKFields is True.
			PerformDesetupSyncRelatedEntity(_purchaseReturn, New PropertyChangedEventHandler(AddressOf OnPurchaseReturnPropertyChanged), "PurchaseReturn", Relations.PurchaseReturnEntityUsingStrPurchaseReturnId, True, signalRelatedEntity, "PurchaseReturnDetail", resetFKFields, New Integer() { CInt(PurchaseReturnDetailFieldIndex.StrPurchaseReturnId) } )
			_purchaseReturn = Nothing
		End Sub

		''' <summary>setups the sync logic for member _purchaseReturn</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityName</param>
		Private Sub SetupSyncPurchaseReturn(ByVal relatedEntity As IEntity)
			' This is a reference comparison, so reassigning the same instance does nothing.
			' Otherwise the old link is torn down, with its FK reset, before the new entity is
			' stored and synced.
			If _purchaseReturn IsNot relatedEntity Then
				DesetupSyncPurchaseReturn(True, True)
				_purchaseReturn = CType(relatedEntity, PurchaseReturnEntity)
				PerformSetupSyncRelatedEntity(_purchaseReturn, New PropertyChangedEventHandler(AddressOf OnPurchaseReturnPropertyChanged), "PurchaseReturn", Relations.PurchaseReturnEntityUsingStrPurchaseReturnId, True, _alreadyFetchedPurchaseReturn, New String() {})
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by a related entity of type 'PurchaseReturnEntity'.</summary>
		Private Sub OnPurchaseReturnPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Dim propertyChangedEvent As String = e.PropertyName
			' __LLBLGENPRO_USER_CODE_REGION_START OnPurchaseReturnPropertyChanged
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Retrieves the related entity of type 'InventoryItemEntity' which is related to this entity (or a subtype of it). In a m:1 relation the related entity is fetched once and will not be fetched again if the field values which point to the related entity are not changed since the last fetch. If needed to refetch a related entity using the most recent field value, set the "AlreadyFetched" flag to false, or call Fetch on the returned entity</summary>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem() As InventoryItemEntity
			' This fetch is not forced, so the already-fetched and always-fetch flags decide
			' whether the database is queried.
			Return GetSingleInventoryItem(False)
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity' which is related to this entity (or a subtype of it). In a m:1 relation the related entity is fetched once and will not be fetched again if the field values which point to the related entity are not changed since the last fetch. If needed to refetch a related entity using the most recent field value, set the "AlreadyFetched" flag to false, or call Fetch on the returned entity</summary>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem(ByVal forceFetch As Boolean) As InventoryItemEntity
			' A lazy fetch runs when the entity is not yet loaded, when the caller forces it, or
			' when AlwaysFetch is set. It is skipped while serializing, deserializing or in design
			' mode, so those code paths never hit the database and just get the cached field,
			' which may be Nothing.
			If ((Not _alreadyFetchedInventoryItem) Or forceFetch Or _alwaysFetchInventoryItem) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim success As Boolean = False
				Dim doFetch As Boolean = CheckIfLazyLoadingShouldOccur(Relations.InventoryItemEntityUsingStrProductId)

				Dim newEntity As InventoryItemEntity = New InventoryItemEntity()
				' The candidate joins this entity's transaction so its fetch reads inside the same
				' transaction. It is removed again below when nothing was found, so the
				' transaction does not keep an unfetched entity.
				If ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If

				success = False
				If doFetch Then
					' The lookup uses the current StrProductId, so a changed FK fetches the
					' product for the new key.
					success = newEntity.FetchUsingPK(Me.StrProductId)
				End If

				If success Then
					' one found
					If Not ActiveContext Is Nothing Then
						' The entity held by the active context for the same key replaces the
						' freshly fetched one, so one context keeps a single instance per row.
						newEntity = CType(ActiveContext.Get(newEntity), InventoryItemEntity)
					End If
					Me.InventoryItem = newEntity
					' __LLBLGENPRO_USER_CODE_REGION_START AfterGetSingleInventoryItem
					' __LLBLGENPRO_USER_CODE_REGION_END
				Else
					' A miss with ReturnsNewIfNotFound (the default, see InitClassMembers) yields
					' an empty new entity. If no fetch was attempted, an entity that is already
					' assigned is kept, and a new one is set only when none is present.
					If _inventoryItemReturnsNewIfNotFound Then
						If doFetch Then
							' __LLBLGENPRO_USER_CODE_REGION_START AfterGetSingleInventoryItemNewIfNotFound
							' __LLBLGENPRO_USER_CODE_REGION_END
							Me.InventoryItem = newEntity
						Else
							If _inventoryItem Is Nothing Then
								' make sure there's a default value set.
								Me.InventoryItem = newEntity
							End If
						End If
					Else
						Me.InventoryItem = Nothing
					End If
				End If
				' The flag records only a real database hit. When the product key has no row, a
				' blank entity may still be assigned (ReturnsNewIfNotFound), but the flag stays
				' False, so the next access queries again. For example, with StrProductId "X"
				' missing, every read of InventoryItem runs a fetch and hands back a new empty
				' InventoryItemEntity each time.
				_alreadyFetchedInventoryItem = success

				' This undoes the Transaction.Add above for a candidate that was not fetched, even
				' when that candidate was kept as the "new if not found" value.
				If ParticipatesInTransaction AndAlso Not success Then
					Transaction.Remove(newEntity)
				End If
			End If
			Return _inventoryItem
		End Function

		''' <summary>Retrieves the related entity of type 'PurchaseReturnEntity' which is related to this entity (or a subtype of it). In a m:1 relation the related entity is fetched once and will not be fetched again if the field values which point to the related entity are not changed since the last fetch. If needed to refetch a related entity using the most recent field value, set the "AlreadyFetched" flag to false, or call Fetch on the returned entity</summary>
		''' <returns>A fetched entity of type 'PurchaseReturnEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePurchaseReturn() As PurchaseReturnEntity
			' This fetch is not forced, so the fetch flags decide whether the database is queried.
			Return GetSinglePurchaseReturn(False)
		End Function

		''' <summary>Retrieves the related entity of type 'PurchaseReturnEntity' which is related to this entity (or a subtype of it). In a m:1 relation the related entity is fetched once and will not be fetched again if the field values which point to the related entity are not changed since the last fetch. If needed to refetch a related entity using the most recent field value, set the "AlreadyFetched" flag to false, or call Fetch on the returned entity</summary>
		''' <returns>A fetched entity of type 'PurchaseReturnEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePurchaseReturn(ByVal forceFetch As Boolean) As PurchaseReturnEntity
			' A lazy fetch runs when the entity is not yet loaded, when the caller forces it, or
			' when AlwaysFetch is set. It is skipped while serializing, deserializing or in design
			' mode, so those paths just return the cached _purchaseReturn.
			If ((Not _alreadyFetchedPurchaseReturn) Or forceFetch Or _alwaysFetchPurchaseReturn) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim success As Boolean = False
				Dim doFetch As Boolean = CheckIfLazyLoadingShouldOccur(Relations.PurchaseReturnEntityUsingStrPurchaseReturnId)

				Dim newEntity As PurchaseReturnEntity = New PurchaseReturnEntity()
				' The candidate joins this entity's transaction so its fetch reads inside it. It
				' is taken out again below on a miss.
				If ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If

				success = False
				If doFetch Then
					' The lookup uses the current StrPurchaseReturnId value.
					success = newEntity.FetchUsingPK(Me.StrPurchaseReturnId)
				End If

				If success Then
					' one found
					If Not ActiveContext Is Nothing Then
						' The entity held by the active context for the same key replaces the
						' freshly fetched one, so one context keeps a single instance per row.
						newEntity = CType(ActiveContext.Get(newEntity), PurchaseReturnEntity)
					End If
					Me.PurchaseReturn = newEntity
					' __LLBLGENPRO_USER_CODE_REGION_START AfterGetSinglePurchaseReturn
					' __LLBLGENPRO_USER_CODE_REGION_END
				Else
					' A miss with ReturnsNewIfNotFound (the default) yields an empty new entity.
					' If no fetch was attempted, an existing _purchaseReturn is kept and a new one
					' is set only when the field is Nothing.
					If _purchaseReturnReturnsNewIfNotFound Then
						If doFetch Then
							' __LLBLGENPRO_USER_CODE_REGION_START AfterGetSinglePurchaseReturnNewIfNotFound
							' __LLBLGENPRO_USER_CODE_REGION_END
							Me.PurchaseReturn = newEntity
						Else
							If _purchaseReturn Is Nothing Then
								' make sure there's a default value set.
								Me.PurchaseReturn = newEntity
							End If
						End If
					Else
						Me.PurchaseReturn = Nothing
					End If
				End If
				' The flag records only a real database hit. When no PurchaseReturn row matches
				' StrPurchaseReturnId, a blank entity may still be assigned, but the flag stays
				' False, so the next access queries again.
				_alreadyFetchedPurchaseReturn = success

				If ParticipatesInTransaction AndAlso Not success Then
					Transaction.Remove(newEntity)
				End If
			End If
			Return _purchaseReturn
		End Function

		''' <summary>Sets the ActiveContext of the related entities to the context of this entity.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The backing fields are used, so only related entities already loaded join the
			' context, and no fetch is triggered.
			If Not _inventoryItem Is Nothing Then
				_inventoryItem.ActiveContext = Me.ActiveContext
			End If
			If Not _purchaseReturn Is Nothing Then
				_purchaseReturn.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Inserts the entity to the persistent storage using the passed typed DAO</summary>
		''' <returns>true if the insert succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As PurchaseReturnDetailDAO = CType(CreateDAOInstance(), PurchaseReturnDetailDAO)
			Return dao.AddNew(Fields, Transaction)
		End Function

		''' <summary>Updates the entity in the persistent storage using the typed passed DAO</summary>
		''' <returns>true if the update succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As PurchaseReturnDetailDAO = CType(CreateDAOInstance(), PurchaseReturnDetailDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>Updates the current instance in the persistent storage through a predicate expression</summary>
		''' <returns>true if the update succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As PurchaseReturnDetailDAO = CType(CreateDAOInstance(), PurchaseReturnDetailDAO)
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()

			' The fields are created before IsNew and Validator are set, and before
			' InitClassMembers resets the relation flags.
			Fields = CreateFields()
			IsNew = True
			Validator = validatorToUse
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START AfterInitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseReturnDetailEntity)
		End Function

		''' <summary>Creates the transaction object to use for this entity.</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new TypeDefaultValue instance.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets the related entities of this entity, keyed by field name.</summary>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			Dim toReturn As New System.Collections.Generic.Dictionary(Of String, Object)()
			' The backing fields are read, so values may be Nothing when not loaded, and no lazy
			' fetch occurs.
			toReturn.Add("InventoryItem", _inventoryItem)
			toReturn.Add("PurchaseReturn", _purchaseReturn)
			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed values for the PK fields.</summary>
		''' <remarks>Fetches data which is mapped on the PK fields passed.</remarks>
		Protected Overridable Sub InitClassFetch(ByVal strPurchaseReturnId As String, ByVal intLineNo As Integer, ByVal validatorToUse As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Validator = validatorToUse
			InitClassMembers()

			' Fields must exist before Fetch, because Fetch writes the key values into them.
			Fields = CreateFields()
			Dim success As Boolean = Fetch(strPurchaseReturnId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' If no row matched the key, the entity is treated as new, so saving it inserts rather
			' than updates.
			IsNew = Not (success)
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch

			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END

			_inventoryItem = Nothing
			' By default a missing related row yields a new empty entity instead of Nothing. Lazy
			' loading starts out not fetched and not forced.
			_inventoryItemReturnsNewIfNotFound = True
			_alwaysFetchInventoryItem = False
			_alreadyFetchedInventoryItem = False
			_purchaseReturn = Nothing
			' By default a missing purchase return yields a new empty entity instead of Nothing.
			_purchaseReturnReturnsNewIfNotFound = True
			_alwaysFetchPurchaseReturn = False
			_alreadyFetchedPurchaseReturn = False

			' Dependency injection runs after the flags are reset, so injected values are not
			' overwritten by these defaults.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary>Creates an instance of the DAO class for this entity</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Dim dao As PurchaseReturnDetailDAO = DAOFactory.CreatePurchaseReturnDetailDAO()
			' __LLBLGENPRO_USER_CODE_REGION_START CreateDAOInstance
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return dao
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New PurchaseReturnDetailEntityFactory()
		End Function


		''' <summary>Gets the relations of this entity.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PurchaseReturnDetailRelations().GetAllRelations()
		End Function

#Region "Included code"

#End Region

#Region "Custom Methods"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

#Region "Fetch method"
		''' <summary>Retrieves the entity object from persistent storage based on the value of the primary key fields in the fields of this entity. </summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturnDetail which data should be fetched into this PurchaseReturnDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseReturnDetail which data should be fetched into this PurchaseReturnDetail object</param>
		Public Overloads Function FetchUsingPK(ByVal strPurchaseReturnId As String, ByVal intLineNo As Integer) As Boolean
			' Passing no prefetch path, context or field list fetches all fields into a context
			' created as needed.
			Return FetchUsingPK(strPurchaseReturnId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity object from persistent storage based on the value of the primary key fields in the fields of this entity. </summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturnDetail which data should be fetched into this PurchaseReturnDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseReturnDetail which data should be fetched into this PurchaseReturnDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Overloads Function FetchUsingPK(ByVal strPurchaseReturnId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strPurchaseReturnId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity object from persistent storage based on the value of the primary key fields in the fields of this entity. </summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturnDetail which data should be fetched into this PurchaseReturnDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseReturnDetail which data should be fetched into this PurchaseReturnDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to register this entity to. If not specified, the context will be created automatically.</param>
		Public Overloads Function FetchUsingPK(ByVal strPurchaseReturnId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strPurchaseReturnId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves the entity object from persistent storage based on the value of the primary key fields in the fields of this entity. </summary>
		''' <param name="strPurchaseReturnId">PK value for PurchaseReturnDetail which data should be fetched into this PurchaseReturnDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseReturnDetail which data should be fetched into this PurchaseReturnDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to register this entity to. If not specified, the context will be created automatically.</param>
		''' <param name="excludedIncludedFields">The optional list of fields which have to be excluded or included. If not specified, all fields of the entity are fetched.</param>
		Public Overloads Function FetchUsingPK(ByVal strPurchaseReturnId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strPurchaseReturnId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from persistent storage.</summary>
		''' <remarks>After this call succeeds, the entity is Synchronized with the persistent storage and all changes made to the entity are discarded.<br/><b>Be aware that in databound scenarios that this will result in data-binding being refreshed</b>.</remarks>
		''' <returns>True if Refetch succeeded, otherwise False</returns>
		Public Overrides Function Refetch() As Boolean
			' The current key property values are used. If StrPurchaseReturnId or IntLineNo
			' changed since the last fetch, a different row is read, and pending changes are
			' discarded.
			Return Fetch(Me.StrPurchaseReturnId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value of the field specified by the passed in field index, read from the persistent storage, was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">The index of the field to test.</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PurchaseReturnDetailFieldIndex) As Boolean
			' This tests the field's stored original value, not any value set since, in contrast
			' to TestCurrentFieldValueForNull.
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value of the field specified by the passed in field index represents NULL, false otherwise.</summary>
		''' <param name="fieldIndex">The index of the field to test.</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PurchaseReturnDetailFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull((CInt(fieldIndex)))
		End Function

		''' <summary>Fetches the entity from the persistent storage using the primary key values passed in.</summary>
		''' <returns>True if the entity was found, false otherwise</returns>
		Private Function Fetch(ByVal strPurchaseReturnId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The key values are written straight into the fields, bypassing the property
				' setters, before the DAO reads by them. Fetch writes into Fields, so Fields must
				' exist before it is called.
				Fields(CInt(PurchaseReturnDetailFieldIndex.StrPurchaseReturnId)).ForcedCurrentValueWrite(strPurchaseReturnId)
				Fields(CInt(PurchaseReturnDetailFieldIndex.IntLineNo)).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields ended in the Fetched state. A missing row returns False
				' rather than throwing.
				Return (Fields.State = EntityState.Fetched)
			Finally
				' This runs even when the DAO throws, so every OnFetch is paired with an
				' OnFetchComplete.
				OnFetchComplete()
			End Try
		End Function

#End Region

#Region "Property Declarations"

		''' <summary>Obsolete/has no effect. Only for backwards compatibility. Returns the name of the related entity as it is defined in the LLBLGen Pro project.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "PurchaseReturnDetailEntity"
			End Get
		End Property

		''' <summary>Obsolete/has no effect. Only for backwards compatibility. Returns the customproperty hashtable of the entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As System.Collections.Generic.Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Obsolete/has no effect. Only for backwards compatibility. Returns the customproperty hashtables of the fields.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As System.Collections.Generic.Dictionary(Of String, System.Collections.Generic.Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the relations object of this entity, which is used to build filters with related entities.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.PurchaseReturnDetailRelations
			Get
				' A new relations object is created on every access.
				Return New RelationClasses.PurchaseReturnDetailRelations()
			End Get
		End Property

		''' <summary>Gets all custom properties which are stored on type-level. Will contain the properties stored on field level as well which are available in every field's CustomProperties collection.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets all custom properties of the field specified by name.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns a prefetch path element which will prefetch the related entity of type 'InventoryItemEntity' using the relation specified.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement
			Get
				' Index 0 holds because GetRelationsForField returns exactly one relation for
				' "InventoryItem". An unmatched name would return an empty collection and fail
				' here.
				Return New PrefetchPathElement(New InventoryItemCollection(), _
					CType(GetRelationsForField("InventoryItem")(0), IEntityRelation), _
					CInt(EntityType.PurchaseReturnDetailEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a prefetch path element which will prefetch the related entity of type 'PurchaseReturnEntity' using the relation specified.</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseReturn() As IPrefetchPathElement
			Get
				' Index 0 holds because "PurchaseReturn" maps to exactly one relation in
				' GetRelationsForField.
				Return New PrefetchPathElement(New PurchaseReturnCollection(), _
					CType(GetRelationsForField("PurchaseReturn")(0), IEntityRelation), _
					CInt(EntityType.PurchaseReturnDetailEntity), CInt(EntityType.PurchaseReturnEntity), 0, Nothing, Nothing, Nothing, "PurchaseReturn", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The CntId property of the Entity PurchaseReturnDetail<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' CntId has no setter and can only be read.
				Return CInt(GetValue((PurchaseReturnDetailFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>The StrPurchaseReturnId property of the Entity PurchaseReturnDetail<br/><br/></summary>
		Public Overridable Property StrPurchaseReturnId() As String
			Get
				Return CStr(GetValue((PurchaseReturnDetailFieldIndex.StrPurchaseReturnId), True))
			End Get
			Set(ByVal value As String)
				SetValue((PurchaseReturnDetailFieldIndex.StrPurchaseReturnId), value, True)
			End Set
		End Property

		''' <summary>The IntLineNo property of the Entity PurchaseReturnDetail<br/><br/></summary>
		Public Overridable Property IntLineNo() As Integer
			Get
				Return CInt(GetValue((PurchaseReturnDetailFieldIndex.IntLineNo), True))
			End Get
			Set(ByVal value As Integer)
				SetValue((PurchaseReturnDetailFieldIndex.IntLineNo), value, True)
			End Set
		End Property

		''' <summary>The IntSort property of the Entity PurchaseReturnDetail<br/><br/></summary>
		Public Overridable Property IntSort() As Integer
			Get
				Return CInt(GetValue((PurchaseReturnDetailFieldIndex.IntSort), True))
			End Get
			Set(ByVal value As Integer)
				SetValue((PurchaseReturnDetailFieldIndex.IntSort), value, True)
			End Set
		End Property

		''' <summary>The StrSerial property of the Entity PurchaseReturnDetail<br/><br/></summary>
		Public Overridable Property StrSerial() As String
			Get
				Return CStr(GetValue((PurchaseReturnDetailFieldIndex.StrSerial), True))
			End Get
			Set(ByVal value As String)
				SetValue((PurchaseReturnDetailFieldIndex.StrSerial), value, True)
			End Set
		End Property

		''' <summary>The StrProductId property of the Entity PurchaseReturnDetail<br/><br/></summary>
		Public Overridable Property StrProductId() As String
			Get
				Return CStr(GetValue((PurchaseReturnDetailFieldIndex.StrProductId), True))
			End Get
			Set(ByVal value As String)
				SetValue((PurchaseReturnDetailFieldIndex.StrProductId), value, True)
			End Set
		End Property

		''' <summary>The StrUnitAbbreviation property of the Entity PurchaseReturnDetail<br/><br/></summary>
		Public Overridable Property StrUnitAbbreviation() As String
			Get
				Return CStr(GetValue((PurchaseReturnDetailFieldIndex.StrUnitAbbreviation), True))
			End Get
			Set(ByVal value As String)
				SetValue((PurchaseReturnDetailFieldIndex.StrUnitAbbreviation), value, True)
			End Set
		End Property

		''' <summary>The DecQty property of the Entity PurchaseReturnDetail<br/><br/></summary>
		Public Overridable Property DecQty() As Double
			Get
				Return CDbl(GetValue((PurchaseReturnDetailFieldIndex.DecQty), True))
			End Get
			Set(ByVal value As Double)
				SetValue((PurchaseReturnDetailFieldIndex.DecQty), value, True)
			End Set
		End Property

		''' <summary>The DecForeignCurrencyCost property of the Entity PurchaseReturnDetail<br/><br/></summary>
		Public Overridable Property DecForeignCurrencyCost() As Double
			Get
				Return CDbl(GetValue((PurchaseReturnDetailFieldIndex.DecForeignCurrencyCost), True))
			End Get
			Set(ByVal value As Double)
				SetValue((PurchaseReturnDetailFieldIndex.DecForeignCurrencyCost), value, True)
			End Set
		End Property

		''' <summary>The DecCost property of the Entity PurchaseReturnDetail<br/><br/></summary>
		Public Overridable Property DecCost() As Double
			Get
				Return CDbl(GetValue((PurchaseReturnDetailFieldIndex.DecCost), True))
			End Get
			Set(ByVal value As Double)
				SetValue((PurchaseReturnDetailFieldIndex.DecCost), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the InventoryItemEntity instance which is related to this entity with a m:1 relation. </summary>
		<Browsable(False)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				' Reading this property may query the database, depending on the fetch flags.
				Return GetSingleInventoryItem(False)
			End Get
			Set(ByVal value As InventoryItemEntity)
				' While deserializing, the link is set up directly on this side. Otherwise the
				' setter hands the link to the related entity's SetRelatedEntity or
				' UnsetRelatedEntity. Assigning Nothing when nothing is linked, or the same
				' instance again, changes nothing.
				If IsDeserializing Then
					SetupSyncInventoryItem(value)
				Else
					If value Is Nothing Then
						If Not _inventoryItem Is Nothing Then
							_inventoryItem.UnsetRelatedEntity(Me, "PurchaseReturnDetail")
						End If
					Else
						If _inventoryItem IsNot value Then
							value.SetRelatedEntity(Me, "PurchaseReturnDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the flag which determines if a fetch of the related entity has to be done every time a related property is accessed</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return _alwaysFetchInventoryItem
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / sets the flag which determines if the Related Entity (property) is already fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return _alreadyFetchedInventoryItem
			End Get
			Set(ByVal value As Boolean)
				' Only a True to False change drops the cached entity, so the next read refetches
				' it. Setting True does not load anything.
				If _alreadyFetchedInventoryItem AndAlso Not value Then
					' clear the related entity, so it will be fetched again.
					_inventoryItem = Nothing
				End If
				_alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / sets whether the property InventoryItem returns a new entity instance when the related entity is not found in the database. If False, Nothing is returned.</summary>
		<Browsable(False)> _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean
			Get
				Return _inventoryItemReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets or sets the PurchaseReturnEntity instance which is related to this entity with a m:1 relation. </summary>
		<Browsable(False)> _
		Public Overridable Property PurchaseReturn() As PurchaseReturnEntity
			Get
				' Reading this property may query the database, depending on the fetch flags.
				Return GetSinglePurchaseReturn(False)
			End Get
			Set(ByVal value As PurchaseReturnEntity)
				' While deserializing, the link is set up directly. Otherwise the related entity's
				' SetRelatedEntity or UnsetRelatedEntity does the linking. Nothing over Nothing,
				' or the same instance again, is a no-op.
				If IsDeserializing Then
					SetupSyncPurchaseReturn(value)
				Else
					If value Is Nothing Then
						If Not _purchaseReturn Is Nothing Then
							_purchaseReturn.UnsetRelatedEntity(Me, "PurchaseReturnDetail")
						End If
					Else
						If _purchaseReturn IsNot value Then
							value.SetRelatedEntity(Me, "PurchaseReturnDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the flag which determines if a fetch of the related entity has to be done every time a related property is accessed</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseReturn() As Boolean
			Get
				Return _alwaysFetchPurchaseReturn
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchaseReturn = value
			End Set
		End Property

		''' <summary>Gets / sets the flag which determines if the Related Entity (property) is already fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseReturn() As Boolean
			Get
				Return _alreadyFetchedPurchaseReturn
			End Get
			Set(ByVal value As Boolean)
				' Only a True to False change drops the cached entity, forcing a refetch on next
				' access. Setting True loads nothing.
				If _alreadyFetchedPurchaseReturn AndAlso Not value Then
					' clear the related entity, so it will be fetched again.
					_purchaseReturn = Nothing
				End If
				_alreadyFetchedPurchaseReturn = value
			End Set
		End Property

		''' <summary>Gets / sets whether the property PurchaseReturn returns a new entity instance when the related entity is not found in the database. If False, Nothing is returned.</summary>
		<Browsable(False)> _
		Public Property PurchaseReturnReturnsNewIfNotFound() As Boolean
			Get
				Return _purchaseReturnReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_purchaseReturnReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Returns the InheritanceHierarchyType value which defines this entity's type in the hierarchy it is part of. Is set to None if this entity isn't part of a hierarchy.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns true if this entity is a subtype of another entity in a type hierarchy.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the value of the EntityType field which represents this entity's type in an enum value.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.PurchaseReturnDetailEntity)
			End Get
		End Property
#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
