Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'PurchaseDetail'.<br/><br/></summary>
	<Global.System.Serializable()> _
	Public MustInherit Class PurchaseDetailEntityBase
		Inherits CommonEntityBase

#Region "Private Members"

		''' <summary>
		''' WithEvents allows handlers to be attached to the related entity's events.
		''' </summary>
		Private WithEvents _inventoryItem As InventoryItemEntity
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean
		Private WithEvents _purchase As PurchaseEntity
		Private _alwaysFetchPurchase, _alreadyFetchedPurchase, _purchaseReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Global.System.Collections.Generic.Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Global.System.Collections.Generic.Dictionary(Of String, Global.System.Collections.Generic.Dictionary(Of String, String))

#End Region

#Region "Shared Constructor"

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is 
		''' constructed or before the first static member of this type is accessed.</summary>
		Shared Sub New()
			' Runs once per AppDomain, before any instance exists or any shared member is read, so
			' the shared dictionaries are never Nothing when accessed.
			PurchaseDetailEntityBase.SetupCustomPropertyHashtables()
		End Sub

#End Region

#Region "Class Constructors"

		''' <summary>Default constructor.</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)

		End Sub

		''' <summary>Constructor to create a new entity and fill it with the values of an existing entity.</summary>
		''' <param name="strPurchaseId">PK value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		Public Sub New(ByVal strPurchaseId As System.String, ByVal intLineNo As System.Int32)
			' The fetch runs in the constructor. When no row matches, IsNew stays True and no
			' exception is raised.
			Me.InitClassFetch(strPurchaseId, intLineNo, Nothing, Nothing)

		End Sub

		''' <summary>Constructor to create a new entity and fill it with the values of an existing entity.</summary>
		''' <param name="strPurchaseId">PK value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			Me.InitClassFetch(strPurchaseId, intLineNo, Nothing, prefetchPathToUse)

		End Sub

		''' <summary>Constructor to create a new entity and fill it with the values of an existing entity.</summary>
		''' <param name="strPurchaseId">PK value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="validator">The custom validator object for this PurchaseDetailEntity</param>
		Public Sub New(ByVal strPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal validator As Global.SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			Me.InitClassFetch(strPurchaseId, intLineNo, validator, Nothing)
		End Sub

		''' <summary>Private constructor, for (de-)serialization</summary>
		Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)

			' The keys and types must match those written in GetObjectData, or deserialization
			' fails.
			Me._inventoryItem = DirectCast(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			If Not Me._inventoryItem Is Nothing Then
				' Event handlers are not serialized, so the AfterSave handler is attached again to
				' any restored related entity.
				AddHandler Me._inventoryItem.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			Me._alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			Me._alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")

			Me._purchase = DirectCast(info.GetValue("_purchase", GetType(PurchaseEntity)), PurchaseEntity)
			If Not Me._purchase Is Nothing Then
				AddHandler Me._purchase.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._purchaseReturnsNewIfNotFound = info.GetBoolean("_purchaseReturnsNewIfNotFound")
			Me._alwaysFetchPurchase = info.GetBoolean("_alwaysFetchPurchase")
			Me._alreadyFetchedPurchase = info.GetBoolean("_alreadyFetchedPurchase")

			' Runs last, after both related entities and all flags are restored.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

#End Region

		''' <summary> Performs the desync setup when a FK field value is set. For every navigator it will look in the mappings collection for which
		''' related fields are mapped onto the related entity's PK fields to set the relation's related entity's PK field to the FK value. </summary>
		''' <param name="fieldIndex">Index of the FK field which is to be set to a new value</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Changing a foreign key detaches the related entity it pointed at and clears the
			' fetched flag, so the next access loads the entity for the new key. FK fields are not
			' reset (False) because the new value is being written.
			Select Case fieldIndex
				Case CInt(PurchaseDetailFieldIndex.StrPurchaseId)
					Me.DesetupSyncPurchase(True, False)
					Me._alreadyFetchedPurchase = False
				Case CInt(PurchaseDetailFieldIndex.StrProductId)
					Me.DesetupSyncInventoryItem(True, False)
					Me._alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider singleton instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		''' <summary> Performs the post read actions where related entities are set to be in sync with this entity's dataFields, which are considered 
		''' the PK fields of the related entities and represent a 1:1 or was 1:1 relationship</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After XML is read, a related entity present in the XML counts as fetched so lazy
			' loading does not overwrite it. An absent one is loaded on first access.
			_alreadyFetchedInventoryItem = Not (Me._inventoryItem Is Nothing)
			_alreadyFetchedPurchase = Not (Me._purchase Is Nothing)
		End Sub

		''' <summary> Gets the RelationCollection which contains all Relation objects for a navigator with a fieldname specified in the parameter, from this 
		''' Entity to another Entity. If fieldName equals 'SomeNavigator', this can result in a single relation (to one entity) if SomeNavigator is a m:1 
		''' or 1:1 related property,or a set of relations if SomeNavigator is a set of entities in a 1:m relation and there is no PK/FK relation set.</summary>
		''' <param name="fieldName">Name of navigator</param>
		''' <returns>A RelationCollection with the relations for the field fieldName</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As Global.SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return PurchaseDetailEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary> Gets the RelationCollection which contains all Relation objects for a navigator with a fieldname specified in the parameter, from this 
		''' Entity to another Entity. If fieldName equals 'SomeNavigator', this can result in a single relation (to one entity) if SomeNavigator is a m:1 
		''' or 1:1 related property,or a set of relations if SomeNavigator is a set of entities in a 1:m relation and there is no PK/FK relation set.
		''' This method is to be used in the PersistenceInfoProvider instances.</summary>
		''' <param name="fieldName">Name of navigator</param>
		''' <returns>A RelationCollection with the relations for the field fieldName</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As Global.SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' An unknown or differently cased name returns an empty collection. Callers that index
			' (0), as the prefetch properties do, would then fail.
			Dim toReturn As New Global.SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			Select Case fieldName
				Case "InventoryItem"
					toReturn.Add(PurchaseDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId)
				Case "Purchase"
					toReturn.Add(PurchaseDetailEntityBase.Relations.PurchaseEntityUsingStrPurchaseId)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
			' A line marked for deletion serializes Nothing for both related entities, while the
			' three flags are still written. Key names must match those read in the
			' deserialization constructor.
			Dim relatedEntityToSerialize As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity = Nothing

			If Not Me.MarkedForDeletion Then
				relatedEntityToSerialize = Me._inventoryItem
			End If
			info.AddValue("_inventoryItem", relatedEntityToSerialize)
			info.AddValue("_inventoryItemReturnsNewIfNotFound", Me._inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", Me._alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", Me._alreadyFetchedInventoryItem)

			' Reset so the purchase slot is decided on its own and does not inherit the inventory
			' item value.
			relatedEntityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityToSerialize = Me._purchase
			End If
			info.AddValue("_purchase", relatedEntityToSerialize)
			info.AddValue("_purchaseReturnsNewIfNotFound", Me._purchaseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPurchase", Me._alwaysFetchPurchase)
			info.AddValue("_alreadyFetchedPurchase", Me._alreadyFetchedPurchase)

			' Base data is written after this class's entries, matching the order in which they
			' are read.
			MyBase.GetObjectData(info, context)
		End Sub

#Region "Custom Property Hashtable Setup"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtables
		' __LLBLGENPRO_USER_CODE_REGION_END
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty dictionary keyed by property name. Adding the same
			' name twice would throw.
			_customProperties = New Global.System.Collections.Generic.Dictionary(Of String, String)()
			_fieldsCustomProperties = New Global.System.Collections.Generic.Dictionary(Of String, Global.System.Collections.Generic.Dictionary(Of String, String))()
			Dim fieldHashtable As Global.System.Collections.Generic.Dictionary(Of String, String) = Nothing

			' cntId property
			fieldHashtable = New Global.System.Collections.Generic.Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			' strPurchaseId property
			fieldHashtable = New Global.System.Collections.Generic.Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPurchaseId", fieldHashtable)
			' intLineNo property
			fieldHashtable = New Global.System.Collections.Generic.Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			' intSort property
			fieldHashtable = New Global.System.Collections.Generic.Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			' strSerial property
			fieldHashtable = New Global.System.Collections.Generic.Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrSerial", fieldHashtable)
			' strProductId property
			fieldHashtable = New Global.System.Collections.Generic.Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrProductId", fieldHashtable)
			' strUnitAbbreviation property
			fieldHashtable = New Global.System.Collections.Generic.Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitAbbreviation", fieldHashtable)
			' decQty property
			fieldHashtable = New Global.System.Collections.Generic.Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)
			' decForeignCurrencyCost property
			fieldHashtable = New Global.System.Collections.Generic.Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecForeignCurrencyCost", fieldHashtable)
			' decCost property
			fieldHashtable = New Global.System.Collections.Generic.Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCost", fieldHashtable)


		End Sub
#End Region

#Region "Infrastructure related code"
		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified
		''' to that collection. </summary>
		''' <param name="propertyName">Name of the property which is to be set</param>
		''' <param name="entity">Entity to add to a collection, or to set to a property. </param>
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")> _
		<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' The fetched flag is set before the property is assigned so that SetupSync passes
			' True for it. An entity supplied here, for example by a prefetch, therefore counts as
			' loaded and is not queried again on first access.
			Select Case propertyName
				Case "InventoryItem"
					Me._alreadyFetchedInventoryItem = True
					Me.InventoryItem = DirectCast(entity, InventoryItemEntity)
				Case "Purchase"
					Me._alreadyFetchedPurchase = True
					Me.Purchase = DirectCast(entity, PurchaseEntity)
				Case Else
			End Select
		End Sub

		''' <summary> Sets the Entity specified into the property in this Entity specified by fieldName. If fieldName is the name of a 1:1 or m:1 related property, 
		''' it will also set 'this' into relatedEntity's property specified in 'fieldName'. If fieldname is the name of a 1:m related property, entity will be added to the 
		''' collection held in this entity's property specified with 'fieldname'. </summary>
		''' <param name="relatedEntity">Entity to set as a related entity, or to add to a collection in a related entity.</param>
		''' <param name="fieldName">Name of the property in this entity to set relatedEntity to or add relatedEntity to.</param>
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")> _
		<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "InventoryItem"
					Me.SetupSyncInventoryItem(relatedEntity)
				Case "Purchase"
					Me.SetupSyncPurchase(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary> Unsets the related Entity which is referenced by the property with the name specified. If the property is a single entity property (1:1 or m:1) it will set
		''' that property to null (Nothing in VB). If the property is a collection, it will remove relatedEntity from that collection. </summary>
		''' <param name="relatedEntity">Entity to unset as a related entity, or to remove from the collection in a related entity.</param>
		''' <param name="fieldName">Name of the property in this entity where relatedEntity is referenced by or into which relatedEntity is part of.</param>
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")> _
		<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' This is called back by the related entity. It does not signal back (False) to avoid
			' a call loop, and it resets the FK field so the line no longer points at the removed
			' entity.
			Select Case fieldName
				Case "InventoryItem"
					Me.DesetupSyncInventoryItem(False, True)
				Case "Purchase"
					Me.DesetupSyncPurchase(False, True)
				Case Else
			End Select
		End Sub

		''' <summary> Gets a list of all entities which are depending on this entity. This means they contain a foreign key to this entity and they
		''' will be deleted if this entity is deleted.</summary>
		Public Overrides Function GetDependingRelatedEntities() As Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' No other entity holds a foreign key to a purchase line, so the list is always empty.
			Dim toReturn As New Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			Return toReturn
		End Function

		''' <summary> Gets a list of all entities which are being referenced by this entity. This entity has a reference to these entities and they'll 
		''' get deleted if this entity gets deleted</summary>
		Public Overrides Function GetDependentRelatedEntities() As Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Only related entities currently held in memory are listed. Unloaded ones are left
			' out.
			Dim toReturn As New Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			If Not Me._inventoryItem Is Nothing Then
				toReturn.Add(Me._inventoryItem)
			End If
			If Not Me._purchase Is Nothing Then
				toReturn.Add(Me._purchase)
			End If

			Return toReturn
		End Function

		''' <summary>Returns all related entity collections which have 'this' entity as the owner of the collection. E.g. in an order - orderdetails 
		''' 1:n related set, it will return the OrderDetails set if passed this Order entity. If a entity has no 1:n related entity sets, it will return
		''' an empty list.</summary>
		Public Overrides Function GetMemberEntityCollections() As Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' A purchase line owns no 1:n collections, so this is always empty.
			Dim toReturn As New Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()


			Return toReturn
		End Function

#End Region

#Region "Custom Persistence Methods"

		''' <summary> Fetches the entity from the persistent storage. PK value(s) which define the entity to fetch should be already set. </summary>
		Public Function FetchUsingPK(ByVal strPurchaseId As System.String, ByVal intLineNo As System.Int32) As Boolean
			' Overloads pass Nothing for unused options, so they all reach the same Fetch.
			Return Me.FetchUsingPK(strPurchaseId, intLineNo, DirectCast(Nothing, Global.SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath), DirectCast(Nothing, Global.SD.LLBLGen.Pro.ORMSupportClasses.Context), DirectCast(Nothing, Global.SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList))
		End Function

		''' <summary> Fetches the entity from the persistent storage. PK value(s) which define the entity to fetch should be already set. </summary>
		Public Function FetchUsingPK(ByVal strPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strPurchaseId, intLineNo, prefetchPathToUse, DirectCast(Nothing, Global.SD.LLBLGen.Pro.ORMSupportClasses.Context), DirectCast(Nothing, Global.SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList))
		End Function

		''' <summary> Fetches the entity from the persistent storage. PK value(s) which define the entity to fetch should be already set. </summary>
		Public Function FetchUsingPK(ByVal strPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
			Return Me.Fetch(strPurchaseId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function
		''' <summary> Fetches the entity from the persistent storage. PK value(s) which define the entity to fetch should be already set. </summary>
		Public Function FetchUsingPK(ByVal strPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As Global.SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strPurchaseId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function
		''' <summary>Refetches the Entity from the persistent storage, based on it's current PK in the database. If the PK is changed and the Transaction
		''' property is not set, the object will try to fetch what is currently stored as the entity with the old PK (so the PK in memory).
		''' Will reset the fields to their DB value and clear the IsDirty flag on the entity.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the PK values currently in memory, so after a PK change this reads the row for
			' the new values.
			Return Me.Fetch(Me.StrPurchaseId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function
		''' <summary>Tests if the original field value specified by index is equal to null. 
		''' A can only be equal to NULL when the row is retrieved from the database and the row contains a null value for
		''' the value for the given field. If the row was not retrieved from the database, or the field specified didn't have a 
		''' value when the entity was fetched, null will be returned.</summary>
		''' <param name="fieldIndex">Index of the field to test if it is null</param>
		''' <returns>true if the value is null (or if the row wasn't fetched from the database), false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PurchaseDetailFieldIndex) As Boolean
			' Reads the null flag of the field as stored, not the value currently set.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests if the current field value specified by index is equal to null.</summary>
		''' <param name="fieldIndex">Index of the field to test if its current value is null</param>
		''' <returns>True if the value is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PurchaseDetailFieldIndex) As Boolean
			' Checks the value currently set, which may differ from what was fetched.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Creates and returns a list of all the relations this entity type has.</summary>
		Public Overrides Function GetAllRelations() As Global.System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New LORLETO.MelvoLor.DAL.RelationClasses.PurchaseDetailRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity' which is related to this entity.</summary>
		''' <returns>An instance of InventoryItemEntity if it has been fetched, otherwise a new instance is returned</returns>
		Public Overridable Function GetSingleInventoryItem() As InventoryItemEntity
			Return Me.GetSingleInventoryItem(False)
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
		''' <returns>An instance of InventoryItemEntity if it's entity was already loaded, or it has been fetched, otherwise a new instance is returned</returns>
		Public Overridable Function GetSingleInventoryItem(ByVal forceFetch As Boolean) As InventoryItemEntity
			' Lazy loading runs only when the item is not yet loaded, a reload is forced, or
			' AlwaysFetchInventoryItem is set. It is skipped while serializing, deserializing or
			' in design mode, so reading the property then never queries the database.
			If (Not Me._alreadyFetchedInventoryItem Or forceFetch Or Me._alwaysFetchInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcessFurther As Boolean = Me.CheckIfLazyLoadingShouldOccur(PurchaseDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId)
				Dim newEntity As InventoryItemEntity = New InventoryItemEntity()
				' The temporary entity joins the transaction so its fetch runs on the same
				' connection and transaction as this line.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim didExecuteQuery As Boolean = False
				If shouldProcessFurther Then
					' no match or refetch always required, execute query
					didExecuteQuery = newEntity.FetchUsingPK(Me.StrProductId)
				End If
				If didExecuteQuery Then
					' Query executed, check if the context already contained the entity
					If Not Me.ActiveContext Is Nothing Then
						' With an active context, the instance already held in that context is
						' returned instead of the new one, so each database row keeps one object
						' per context.
						newEntity = DirectCast(Me.ActiveContext.[Get](newEntity), InventoryItemEntity)
					End If
					Me.InventoryItem = newEntity
				Else
					' If the query did not run or found no row: with ReturnsNewIfNotFound an empty
					' new instance is used, otherwise the link is cleared to Nothing, dropping any
					' entity held before.
					If Me._inventoryItemReturnsNewIfNotFound Then
						' This reduces to "shouldProcessFurther OrElse _inventoryItem Is Nothing".
						' When lazy loading was declined, an entity already held is kept and only
						' an empty slot gets the new instance.
						If shouldProcessFurther OrElse (Not shouldProcessFurther AndAlso Me._inventoryItem Is Nothing) Then
							Me.InventoryItem = newEntity
						End If
					Else
						Me.InventoryItem = Nothing
					End If
				End If
				' The flag follows whether the query ran and found a row, not whether a value was
				' assigned. After a miss or a skipped load, the next access queries again, even if
				' a new empty instance was handed out at 387.
				Me._alreadyFetchedInventoryItem = didExecuteQuery
				' If nothing was fetched, the temporary entity leaves the transaction again so it
				' is not persisted or tracked with it.
				If Me.ParticipatesInTransaction AndAlso Not didExecuteQuery Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._inventoryItem
		End Function

		''' <summary>Retrieves the related entity of type 'PurchaseEntity' which is related to this entity.</summary>
		''' <returns>An instance of PurchaseEntity if it has been fetched, otherwise a new instance is returned</returns>
		Public Overridable Function GetSinglePurchase() As PurchaseEntity
			Return Me.GetSinglePurchase(False)
		End Function

		''' <summary>Retrieves the related entity of type 'PurchaseEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
		''' <returns>An instance of PurchaseEntity if it's entity was already loaded, or it has been fetched, otherwise a new instance is returned</returns>
		Public Overridable Function GetSinglePurchase(ByVal forceFetch As Boolean) As PurchaseEntity
			' The same lazy-load rules as GetSingleInventoryItem, keyed on StrPurchaseId instead
			' of StrProductId.
			If (Not Me._alreadyFetchedPurchase Or forceFetch Or Me._alwaysFetchPurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcessFurther As Boolean = Me.CheckIfLazyLoadingShouldOccur(PurchaseDetailEntityBase.Relations.PurchaseEntityUsingStrPurchaseId)
				Dim newEntity As PurchaseEntity = New PurchaseEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim didExecuteQuery As Boolean = False
				If shouldProcessFurther Then
					' no match or refetch always required, execute query
					didExecuteQuery = newEntity.FetchUsingPK(Me.StrPurchaseId)
				End If
				If didExecuteQuery Then
					' Query executed, check if the context already contained the entity
					If Not Me.ActiveContext Is Nothing Then
						newEntity = DirectCast(Me.ActiveContext.[Get](newEntity), PurchaseEntity)
					End If
					Me.Purchase = newEntity
				Else
					If Me._purchaseReturnsNewIfNotFound Then
						If shouldProcessFurther OrElse (Not shouldProcessFurther AndAlso Me._purchase Is Nothing) Then
							Me.Purchase = newEntity
						End If
					Else
						Me.Purchase = Nothing
					End If
				End If
				' As at 393, a missing purchase header is queried again on every access until a
				' row is found.
				Me._alreadyFetchedPurchase = didExecuteQuery
				If Me.ParticipatesInTransaction AndAlso Not didExecuteQuery Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._purchase
		End Function


#End Region

#Region "Base class overrides"

		''' <summary> Adds the internals of this entity (so related entities) to the Active Context, specified. </summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._inventoryItem Is Nothing Then
				' Related entities join the same context as this one, so the context keeps a
				' single instance per row.
				Me._inventoryItem.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._purchase Is Nothing Then
				Me._purchase.ActiveContext = MyBase.ActiveContext
			End If
		End Sub
		''' <summary>Saves the entity to persistent storage. The entity can either be new, (ActiveContext as well as Transaction objects will
		''' be inspected) or
		''' it already exists, in which case it is updated instead.
		''' </summary>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PurchaseDetailDAO = DirectCast(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.PurchaseDetailDAO)
			' Uses the entity's current transaction. When there is none, the insert runs on its
			' own.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Updates the entity into persistent storage. Entity should exist in the persistent storage. 
		''' (A check will be done if a transaction is specified and a new entity is to be persisted within the transaction)</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PurchaseDetailDAO = DirectCast(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.PurchaseDetailDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function
		''' <summary>Updates the entity into persistent storage using the predicate expression passed. Entity should exist in persistent storage and it's PK fields should contain
		''' a valid value, unless the field(s) which make up the PK are mentioned in the updateRestriction filter.</summary>
		''' <param name="updateRestriction">Predicate expression which should be used to define what entity to update.<br/>
		''' <br/>ALWAYS pass a filter on the PK fields when performing an UPDATE.<br/>
		''' Example: <i>(EmployeeFields.EmployeeID == 123).</i><br/><br/>
		''' Not using a filter on the PK fields can lead to concurrency exceptions being thrown. These exceptions are thrown when the 
		''' UPDATE statement didn't update a row in the persistent storage which isn't allowed in an Entity Framework. 
		''' </param>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.PurchaseDetailDAO = DirectCast(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.PurchaseDetailDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function
		''' <summary> Initializes the entity, as if this is a new entity.</summary>
		''' <param name="validatorToUse">Validator to use, or null/nothing if not specified.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			Me.OnInitializing()
			' Fields exist before the validator and members are set, so OnInitialized sees a
			' complete new entity.
			MyBase.Fields = Me.CreateFields()
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			Me.InitClassMembers()
			Me.OnInitialized()

		End Sub


		''' <summary>Creates the an instance of EntityFields</summary>
		''' <returns>Fully initialized EntityFields object for this type.</returns>
		Protected Overridable Function CreateFields() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PurchaseDetailEntity)
		End Function

		''' <summary>Creates an instance of an ITransaction implementation, with the specified level of isolation and the specified name.</summary>
		''' <param name="levelOfIsolation"> The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As Global.System.Data.IsolationLevel, ByVal name As String) As Global.SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function
		''' <summary>Creates a new instance of the ITypeDefaultValue implementing type used in this project.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As Global.SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
		End Function

		''' <summary> Gathers the data which is non-fetched but present and required by this entity. Query is executed to fetch the data. 
		''' Only non-fetched objects are fetched.</summary>
		Public Overrides Function GetRelatedData() As Global.System.Collections.Generic.Dictionary(Of String, Global.System.Object)
			' This only reads the member fields. No query runs here, and a related entity that is
			' not loaded appears as Nothing.
			Dim toReturn As New Global.System.Collections.Generic.Dictionary(Of String, Global.System.Object)()
			toReturn.Add("InventoryItem", Me._inventoryItem)
			toReturn.Add("Purchase", Me._purchase)
			Return toReturn
		End Function

		''' <summary> Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strPurchaseId">PK value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="validator">The validator object for this PurchaseDetailEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal validator As Global.SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal prefetchPathToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			Me.OnInitializing()
			MyBase.Validator = validator
			' Members are reset before the fetch. Resetting them afterwards would set to Nothing
			' any related entity that a prefetch path sets during the fetch.
			Me.InitClassMembers()
			MyBase.Fields = Me.CreateFields()
			Dim wasSuccessful As Boolean = Me.Fetch(strPurchaseId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' When no row matches, the entity stays new, with the requested key values already
			' written into its PK fields by Fetch.
			MyBase.IsNew = Not wasSuccessful
			Me.OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			Me._inventoryItem = Nothing
			' By default a missing related row yields an empty new entity rather than Nothing.
			Me._inventoryItemReturnsNewIfNotFound = True
			Me._alwaysFetchInventoryItem = False
			Me._alreadyFetchedInventoryItem = False
			Me._purchase = Nothing
			Me._purchaseReturnsNewIfNotFound = True
			Me._alwaysFetchPurchase = False
			Me._alreadyFetchedPurchase = False
			Me.PerformDependencyInjection()
			Me.OnInitClassMembersComplete()
		End Sub

		''' <summary> Removes the sync logic for member _inventoryItem</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncInventoryItem(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The array names the FK field that is reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(Me._inventoryItem, AddressOf OnInventoryItemPropertyChanged, "InventoryItem", PurchaseDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, True, signalRelatedEntity, "PurchaseDetail", resetFKFields, New Integer() {CInt(PurchaseDetailFieldIndex.StrProductId)})
			' The member is cleared after the sync logic is removed, so the getter sees an empty
			' slot.
			Me._inventoryItem = Nothing
		End Sub

		''' <summary> setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncInventoryItem(ByVal relatedEntity As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Assigning the instance already held does nothing, which keeps the FK value and sync
			' handlers intact. Otherwise the old entity is detached, signalled and its FK cleared
			' before the new one is wired in.
			If Not Me._inventoryItem Is relatedEntity Then
				Me.DesetupSyncInventoryItem(True, True)
				Me._inventoryItem = DirectCast(relatedEntity, InventoryItemEntity)
				Me.PerformSetupSyncRelatedEntity(Me._inventoryItem, New Global.System.ComponentModel.PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", PurchaseDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, True, Me._alreadyFetchedInventoryItem, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnInventoryItemPropertyChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.PropertyChangedEventArgs)
			' No property of the inventory item currently triggers any action on this line.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _purchase</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPurchase(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._purchase, AddressOf OnPurchasePropertyChanged, "Purchase", PurchaseDetailEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, True, signalRelatedEntity, "PurchaseDetail", resetFKFields, New Integer() {CInt(PurchaseDetailFieldIndex.StrPurchaseId)})
			' As at 559, the purchase slot is cleared only after its sync logic is removed.
			Me._purchase = Nothing
		End Sub

		''' <summary> setups the sync logic for member _purchase</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPurchase(ByVal relatedEntity As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Same rule as SetupSyncInventoryItem: an identical instance is a no-op, and any other
			' value first detaches the current purchase.
			If Not Me._purchase Is relatedEntity Then
				Me.DesetupSyncPurchase(True, True)
				Me._purchase = DirectCast(relatedEntity, PurchaseEntity)
				Me.PerformSetupSyncRelatedEntity(Me._purchase, New Global.System.ComponentModel.PropertyChangedEventHandler(AddressOf OnPurchasePropertyChanged), "Purchase", PurchaseDetailEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, True, Me._alreadyFetchedPurchase, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnPurchasePropertyChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.PropertyChangedEventArgs)
			' No property of the purchase currently triggers any action on this line.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary> Fetches the entity from the persistent storage. Fetch simply reads the entity into an EntityFields object. </summary>
		''' <param name="purchaseId">PK value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="lineNo">PK value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was successful. </param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Private Function Fetch(ByVal purchaseId As System.String, ByVal lineNo As System.Int32, ByVal prefetchPathToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As Global.SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Dim fetchResult As Boolean
			Try
				Me.OnFetch()
				Dim dao As Global.SD.LLBLGen.Pro.ORMSupportClasses.IDao = Me.CreateDAOInstance()
				' The PK values are written directly rather than through SetValue, so this write
				' does not go through PerformDesyncSetupFKFieldChange for StrPurchaseId.
				MyBase.Fields(CInt(PurchaseDetailFieldIndex.StrPurchaseId)).ForcedCurrentValueWrite(purchaseId)
				MyBase.Fields(CInt(PurchaseDetailFieldIndex.IntLineNo)).ForcedCurrentValueWrite(lineNo)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields reached the Fetched state. When no row matches, the
				' result is False and no exception is thrown.
				fetchResult = (MyBase.Fields.State = Global.SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' Runs even when the DAO throws, so OnFetch and OnFetchComplete always come in
				' pairs.
				Me.OnFetchComplete()
			End Try
			Return fetchResult
		End Function

		''' <summary>Creates the DAO instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return DAOFactory.CreatePurchaseDetailDAO()
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
			Return New PurchaseDetailEntityFactory()
		End Function

#End Region

#Region "Class Property Declarations"

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As LORLETO.MelvoLor.DAL.RelationClasses.PurchaseDetailRelations
			Get
				' A new relations object is built on every call. Cache it locally if it is used in
				' a loop.
				Return New LORLETO.MelvoLor.DAL.RelationClasses.PurchaseDetailRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Global.System.Collections.Generic.Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'InventoryItem' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' The name passed here must match a Case in GetRelationsForField exactly, or the
				' (0) index has no element.
				Return New Global.SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New InventoryItemCollection(), DirectCast(PurchaseDetailEntityBase.GetRelationsForField("InventoryItem")(0), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseDetailEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", Global.SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Purchase' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPurchase() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Return New Global.SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New PurchaseCollection(), DirectCast(PurchaseDetailEntityBase.GetRelationsForField("Purchase")(0), Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseDetailEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity), 0, Nothing, Nothing, Nothing, "Purchase", Global.SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find persistence info for this entity.</summary>
		<Global.System.Xml.Serialization.XmlIgnore()> _
		<Global.System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "PurchaseDetailEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Global.System.ComponentModel.Browsable(False)> _
		<Global.System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Global.System.Collections.Generic.Dictionary(Of String, String)
			Get
				Return PurchaseDetailEntityBase.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Global.System.Collections.Generic.Dictionary(Of String, Global.System.Collections.Generic.Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		<Global.System.Xml.Serialization.XmlIgnore()> _
		<Global.System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Global.System.Collections.Generic.Dictionary(Of String, Global.System.Collections.Generic.Dictionary(Of String, String))
			Get
				Return PurchaseDetailEntityBase.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity PurchaseDetail</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' Read-only, so the value comes only from the database.
				Return CInt(GetValue(CInt(PurchaseDetailFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>The StrPurchaseId property of the Entity PurchaseDetail</summary>
		Public Overridable Property StrPurchaseId() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseDetailFieldIndex.StrPurchaseId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseDetailFieldIndex.StrPurchaseId), value, True)
			End Set
		End Property

		''' <summary>The IntLineNo property of the Entity PurchaseDetail</summary>
		Public Overridable Property IntLineNo() As System.Int32
			Get
				Return CInt(GetValue(CInt(PurchaseDetailFieldIndex.IntLineNo), True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(PurchaseDetailFieldIndex.IntLineNo), value, True)
			End Set
		End Property

		''' <summary>The IntSort property of the Entity PurchaseDetail</summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CInt(GetValue(CInt(PurchaseDetailFieldIndex.IntSort), True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(PurchaseDetailFieldIndex.IntSort), value, True)
			End Set
		End Property

		''' <summary>The StrSerial property of the Entity PurchaseDetail</summary>
		Public Overridable Property StrSerial() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseDetailFieldIndex.StrSerial), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseDetailFieldIndex.StrSerial), value, True)
			End Set
		End Property

		''' <summary>The StrProductId property of the Entity PurchaseDetail</summary>
		Public Overridable Property StrProductId() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseDetailFieldIndex.StrProductId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseDetailFieldIndex.StrProductId), value, True)
			End Set
		End Property

		''' <summary>The StrUnitAbbreviation property of the Entity PurchaseDetail</summary>
		Public Overridable Property StrUnitAbbreviation() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseDetailFieldIndex.StrUnitAbbreviation), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseDetailFieldIndex.StrUnitAbbreviation), value, True)
			End Set
		End Property

		''' <summary>The DecQty property of the Entity PurchaseDetail</summary>
		Public Overridable Property DecQty() As System.Double
			Get
				Return CDbl(GetValue(CInt(PurchaseDetailFieldIndex.DecQty), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(PurchaseDetailFieldIndex.DecQty), value, True)
			End Set
		End Property

		''' <summary>The DecForeignCurrencyCost property of the Entity PurchaseDetail</summary>
		Public Overridable Property DecForeignCurrencyCost() As System.Double
			Get
				Return CDbl(GetValue(CInt(PurchaseDetailFieldIndex.DecForeignCurrencyCost), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(PurchaseDetailFieldIndex.DecForeignCurrencyCost), value, True)
			End Set
		End Property

		''' <summary>The DecCost property of the Entity PurchaseDetail</summary>
		Public Overridable Property DecCost() As System.Double
			Get
				Return CDbl(GetValue(CInt(PurchaseDetailFieldIndex.DecCost), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(PurchaseDetailFieldIndex.DecCost), value, True)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'InventoryItemEntity'. This property is not visible in databound grids.</summary>
		<Global.System.ComponentModel.Browsable(False)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				Return Me.GetSingleInventoryItem(False)
			End Get
			Set(ByVal value As InventoryItemEntity)
				' During deserialization the link is wired directly, because the related entity's
				' own state may not be complete yet. Otherwise the related entity's
				' SetRelatedEntity or UnsetRelatedEntity is called, and it calls back into this
				' entity, so both sides stay in sync.
				If Me.IsDeserializing Then
					Me.SetupSyncInventoryItem(value)
				Else
					' Setting Nothing when nothing is held does nothing. Setting the instance
					' already held also does nothing.
					If value Is Nothing Then
						If Not Me._inventoryItem Is Nothing Then
							Me._inventoryItem.UnsetRelatedEntity(Me, "PurchaseDetail")
						End If
					Else
						If Not Me._inventoryItem Is value Then
							DirectCast(value, Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity).SetRelatedEntity(Me, "PurchaseDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for InventoryItem.</summary>
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return Me._alwaysFetchInventoryItem
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property InventoryItem already has been fetched.</summary>
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return Me._alreadyFetchedInventoryItem
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False drops the cached entity so the next access
				' reloads it. Setting it to True loads nothing.
				If Me._alreadyFetchedInventoryItem AndAlso Not value Then
					Me._inventoryItem = Nothing
				End If
				Me._alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property InventoryItem is not found
		''' in the database. When set to true, InventoryItem will return a new entity instance if the related entity is not found, otherwise
		''' null be returned if the related entity is not found.</summary>
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean
			Get
				Return Me._inventoryItemReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PurchaseEntity'. This property is not visible in databound grids.</summary>
		<Global.System.ComponentModel.Browsable(False)> _
		Public Overridable Property Purchase() As PurchaseEntity
			Get
				Return Me.GetSinglePurchase(False)
			End Get
			Set(ByVal value As PurchaseEntity)
				' Same routing as the InventoryItem setter: direct wiring while deserializing,
				' otherwise through the purchase entity so both sides update.
				If Me.IsDeserializing Then
					Me.SetupSyncPurchase(value)
				Else
					If value Is Nothing Then
						If Not Me._purchase Is Nothing Then
							Me._purchase.UnsetRelatedEntity(Me, "PurchaseDetail")
						End If
					Else
						If Not Me._purchase Is value Then
							DirectCast(value, Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity).SetRelatedEntity(Me, "PurchaseDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for Purchase.</summary>
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPurchase() As Boolean
			Get
				Return Me._alwaysFetchPurchase
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchPurchase = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property Purchase already has been fetched.</summary>
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPurchase() As Boolean
			Get
				Return Me._alreadyFetchedPurchase
			End Get
			Set(ByVal value As Boolean)
				' Same rule as AlreadyFetchedInventoryItem: clearing the flag drops the cached
				' purchase.
				If Me._alreadyFetchedPurchase AndAlso Not value Then
					Me._purchase = Nothing
				End If
				Me._alreadyFetchedPurchase = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property Purchase is not found
		''' in the database. When set to true, Purchase will return a new entity instance if the related entity is not found, otherwise
		''' null be returned if the related entity is not found.</summary>
		<Global.System.ComponentModel.Browsable(False)> _
		Public Property PurchaseReturnsNewIfNotFound() As Boolean
			Get
				Return Me._purchaseReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._purchaseReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Global.System.ComponentModel.Browsable(False)> _
		<Global.System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As Global.SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return Global.SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<Global.System.Xml.Serialization.XmlIgnore()> _
		<Global.System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the LORLETO.MelvoLor.DAL.EntityType enum value for this entity.</summary>
		<Global.System.Xml.Serialization.XmlIgnore()> _
		<Global.System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseDetailEntity)
			End Get
		End Property

#End Region

		''' <summary>Names of the members of this entity which represent related entities.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the Case labels used in SetRelatedEntity,
			''' UnsetRelatedEntity and GetRelationsForField.
			''' </summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"
			Public Shared ReadOnly Purchase As String = "Purchase"

			Private Sub New()
			End Sub
		End Class

#Region "Included code"

#End Region

	End Class
End Namespace
