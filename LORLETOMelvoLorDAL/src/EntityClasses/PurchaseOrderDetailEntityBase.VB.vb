Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the PurchaseOrderDetailEntity business object.
	''' </summary>
	<System.Serializable()> _
	Public MustInherit Class PurchaseOrderDetailEntityBase
		Inherits CommonEntityBase
	
#Region "Class Member Declarations"
		Private WithEvents _inventoryItem As InventoryItemEntity
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean
		Private WithEvents _purchaseOrder As PurchaseOrderEntity
		Private _alwaysFetchPurchaseOrder, _alreadyFetchedPurchaseOrder, _purchaseOrderReturnsNewIfNotFound As Boolean
		Shared _customProperties As Dictionary(Of String, String)
		Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. 
		''' </summary>
		Shared Sub New()
			' This runs once, before any instance or shared member is used. The dictionaries it
			' builds are shared by all instances.
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strPurchaseOrderId">PK value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32)
			MyBase.New()
			Me.InitClassFetch(strPurchaseOrderId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strPurchaseOrderId">PK value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			Me.InitClassFetch(strPurchaseOrderId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strPurchaseOrderId">PK value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="validator">The custom validator object for this PurchaseOrderDetailEntity</param>
		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator)
			MyBase.New()
			Me.InitClassFetch(strPurchaseOrderId, intLineNo, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' Event handlers are not part of the serialized data, so the AfterSave subscription is
			' re-attached for a restored related entity.
			Me._inventoryItem = CType(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			If Not Me._inventoryItem Is Nothing Then
				AddHandler Me._inventoryItem.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			Me._alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			Me._alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")

			' The same re-subscription is done for the restored purchase order.
			Me._purchaseOrder = CType(info.GetValue("_purchaseOrder", GetType(PurchaseOrderEntity)), PurchaseOrderEntity)
			If Not Me._purchaseOrder Is Nothing Then
				AddHandler Me._purchaseOrder.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._purchaseOrderReturnsNewIfNotFound = info.GetBoolean("_purchaseOrderReturnsNewIfNotFound")
			Me._alwaysFetchPurchaseOrder = info.GetBoolean("_alwaysFetchPurchaseOrder")
			Me._alreadyFetchedPurchaseOrder = info.GetBoolean("_alreadyFetchedPurchaseOrder")

			' This runs last so that field and persistence info are restored after all members
			' have been read.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

#Region "IEntity Methods"

		''' <summary>Performs a desync setup of a FK field change. In the update case it will create a new related entity reference (if the related entity is available) so the active entity always
		''' well reflects the current state of the database. This method should be called	when the System.ComponentModel.PropertyChanged event is raised for an FK field.</summary>
		''' <param name="fieldIndex">FieldIndex of the field which has to be desync-setup</param>
		''' <remark>It will dereference the current FK enumeration value of the fieldIndex specified. It therefore should only be called from a PropertyChanged event handler
		''' for the field specified by fieldIndex.</remark>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' When a foreign key field changes, the cached related entity is detached without
			' resetting the FK. The already-fetched flag is cleared, so the next read loads the
			' entity that matches the new key value.
			Select Case fieldIndex
				Case CInt(PurchaseOrderDetailFieldIndex.StrPurchaseOrderId)
					Me.DesetupSyncPurchaseOrder(True, False)
					Me._alreadyFetchedPurchaseOrder = False
				Case CInt(PurchaseOrderDetailFieldIndex.StrProductId)
					Me.DesetupSyncInventoryItem(True, False)
					Me._alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Returns the InheritanceInfoProvider object related to this Entity class, when the specific Entity class is used in an inheritance hierarchy. Needed for
		''' proper persistence framework functionality</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary> Called during de-serialization of an entity, right after all fields that were marked for serialization are de-serialized.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, a related entity counts as fetched only if one was present in the
			' data. This stops the getter from overwriting XML content with a database read.
			_alreadyFetchedInventoryItem = Not(Me._inventoryItem Is Nothing)
			_alreadyFetchedPurchaseOrder = Not(Me._purchaseOrder Is Nothing)
		End Sub

		''' <summary>Gets the element's corresponding EntityRelation objects for which this entity is at the many-side. This method is identical to GetRelationsForFieldOfType, however
		''' it's callable from a property of that type. </summary>
		''' <param name="fieldName">Name of the field mapped onto the property of the relation set in the related entity</param>
		''' <returns>Corresponding EntityRelation object of this element which represents a relation for which this entity is at the many-side, or
		''' an empty collection if no relations are available for fieldName</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return PurchaseOrderDetailEntityBase.GetRelationsForField(fieldName)
		End Function
		
		''' <summary>Gets the element's corresponding EntityRelation objects for which this entity is at the many-side.</summary>
		''' <param name="fieldName">Name of the field mapped onto the property of the relation set in the related entity</param>
		''' <returns>Corresponding EntityRelation object of this element which represents a relation for which this entity is at the many-side, or
		''' an empty collection if no relations are available for fieldName</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' The names must match MemberNames exactly. An unknown name gives an empty collection,
			' and the prefetch path properties index the result at 0, which would then throw.
			Select Case fieldName
				Case "InventoryItem"
					toReturn.Add(PurchaseOrderDetailEntity.Relations.InventoryItemEntityUsingStrProductId)
				Case "PurchaseOrder"
					toReturn.Add(PurchaseOrderDetailEntity.Relations.PurchaseOrderEntityUsingStrPurchaseOrderId)
			End Select
			Return toReturn
		End Function

		''' <summary>Implements the GetObjectData function of the ISerializable interface. Serializes all key fields (if available) used for this object, and the entity members</summary>
		''' <param name="info">Serialization info object to add data to</param>
		''' <param name="context">Streaming context</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim entities As IEntityCollection = Nothing
			Dim entity As IEntity = Nothing
			entity = Nothing
			' A line marked for deletion is serialized without its related entities. The receiving
			' side therefore reads Nothing for them, while the flags are still written.
			If Not Me.MarkedForDeletion Then
				entity = Me._inventoryItem
			End If
			info.AddValue("_inventoryItem", entity)
			info.AddValue("_inventoryItemReturnsNewIfNotFound", Me._inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", Me._alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", Me._alreadyFetchedInventoryItem)

			entity = Nothing
			If Not Me.MarkedForDeletion Then
				entity = Me._purchaseOrder
			End If
			info.AddValue("_purchaseOrder", entity)
			info.AddValue("_purchaseOrderReturnsNewIfNotFound", Me._purchaseOrderReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPurchaseOrder", Me._alwaysFetchPurchaseOrder)
			info.AddValue("_alreadyFetchedPurchaseOrder", Me._alreadyFetchedPurchaseOrder)

			MyBase.GetObjectData(info, context)
		End Sub
	
		''' <summary>Sets a PropertyEntity which represents a related entity of this entity, mapped using the property name specified in propertyName. This method is a direct call
		''' into the non-public member of the class with the same signature.</summary>
		''' <param name="propertyName">Name of the property which references the property entity mapped onto the field having the name fieldName in the entity structure</param>
		''' <param name="entity">Entity to set as a related entity</param>
		''' <remarks>Used for prefetch path elements, and for storing an entity in an inheritance hierarchy as the typed parent of the actual entity.</remarks>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Select Case propertyName
				Case "InventoryItem"
					' The flag is set before the assignment because the setter's round trip ends
					' in SetupSync, which passes this flag on. It also stops the getter from
					' lazily fetching over the entity supplied here, including Nothing.
					Me._alreadyFetchedInventoryItem = True
					Me.InventoryItem = CType(entity, InventoryItemEntity)
				Case "PurchaseOrder"
					' The flag is set before the assignment for the same reason:
					' SetupSyncPurchaseOrder passes it on, and a prefetched Nothing is then not
					' re-queried.
					Me._alreadyFetchedPurchaseOrder = True
					Me.PurchaseOrder = CType(entity, PurchaseOrderEntity)
			End Select
		End Sub
		
		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity"></param>
		''' <param name="fieldName"></param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "InventoryItem"
					Me.SetupSyncInventoryItem(relatedEntity)
				Case "PurchaseOrder"
					Me.SetupSyncPurchaseOrder(relatedEntity)
			End Select
		End Sub
		
		''' <summary>Unsets the related entity property referenced by the fieldName parameter. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <param name="relatedEntity"></param>
		''' <param name="fieldName"></param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "InventoryItem"
					' Here the related entity starts the unlink, so it is not signalled back; this
					' avoids a loop. The FK field is reset.
					Me.DesetupSyncInventoryItem(False, True)
				Case "PurchaseOrder"
					Me.DesetupSyncPurchaseOrder(False, True)
			End Select
		End Sub

		''' <summary>Gets a list of all Related Entities objects referenced by this Entity, independent from the direction of the relation. Only single Entity related fields are returned.</summary>
		''' <returns>List with Entity objects which this Entity references</returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of IEntity)
			Dim toReturn As List(Of IEntity) = new List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all Related Entities objects having a reference to this Entity, independent from the direction of the relation. Only single Entity related fields are returned.</summary>
		''' <returns>List with Entity objects which reference this Entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of IEntity)
			Dim toReturn As List(Of IEntity) = new List(Of IEntity)()
			' Both related entities count as dependents, so they are included whenever a reference
			' is held.
			If Not Me._inventoryItem Is Nothing Then
				toReturn.Add(Me._inventoryItem)
			End If
			If Not Me._purchaseOrder Is Nothing Then
				toReturn.Add(Me._purchaseOrder)
			End If
			
			Return toReturn
		End Function

		''' <summary> Gets a list of all entity collections stored as a member variable in this entity. </summary>
		''' <returns>List with related entity collection.</returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = new List(Of IEntityCollection)()
			Return toReturn
		End Function

#End Region


		''' <summary>Fetches the contents of this Entity using the PK fields as search clause.</summary>
		''' <returns>Retrieval succeeded or failed.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32) As Boolean
			Return Me.FetchUsingPK(strPurchaseOrderId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this Entity using the PK fields as search clause.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <returns>Retrieval succeeded or failed.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strPurchaseOrderId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this Entity using the PK fields as search clause.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use for retrieval</param>
		''' <returns>Retrieval succeeded or failed.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Me.Fetch(strPurchaseOrderId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this Entity using the PK fields as search clause.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use for retrieval</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to use for this fetch</param>
		''' <returns>Retrieval succeeded or failed.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strPurchaseOrderId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the entity, if possible.</summary>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Overrides Function Refetch() As Boolean
			' The key is taken from the current property values, so if a key was changed in
			' memory, the row for the new key is loaded.
			Return Me.Fetch(Me.StrPurchaseOrderId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests if the original value for the field indicated is NULL. Used for old/new value comparisation in validators.</summary>
		''' <param name="fieldIndex">index of the field to test</param>
		''' <returns>True if the orignal field value as read from the db is NULL, otherwise false</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PurchaseOrderDetailFieldIndex) As Boolean
			Return CBool(Fields(CInt(fieldIndex)).IsNull)
		End Function

		''' <summary>Tests if the currentvalue for the field indicated is NULL or an empty value. Used for old/new value comparisation in validators.</summary>
		''' <param name="fieldIndex">index of the field to test</param>
		''' <returns>True if the current field value is NULL or empty ("" or 'empty guid'), otherwise false</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PurchaseOrderDetailFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
		
		''' <summary>
		''' Returns the collection of all relations the PurchaseOrderDetailEntity instance has. 
		''' </summary>
		''' <returns></returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New PurchaseOrderDetailRelations().GetAllRelations()
		End Function


		''' <summary>Retrieves the related entity of type 'InventoryItemEntity' which is related to this entity. This method will always force the fetch for this related entity, and will 
		''' fetch using this entity's FK fields.</summary>
		''' <returns>InventoryItemEntity</returns>
		Public Overridable Function GetSingleInventoryItem() As InventoryItemEntity
			Return GetSingleInventoryItem(False)
		End Function
		
		''' <summary>Retrieves the related entity of type 'InventoryItemEntity' which is related to this entity. If the entity was already retrieved, it returns it directly; otherwise
		''' it will attempt to fetch it. If the entity was not yet fetched and was not found in the persistent storage then 
		''' depending on InventoryItemReturnsNewIfNotFound it either returns null or a new, empty entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>InventoryItemEntity</returns>
		Public Overridable Function GetSingleInventoryItem(ByVal forceFetch As Boolean) As InventoryItemEntity
			' Every condition is evaluated, so forceFetch or AlwaysFetchInventoryItem reloads even
			' after a successful fetch. No load happens while the entity is being serialized or
			' deserialized, or in design mode; in those cases the current reference is returned
			' unchanged.
			If ((Not Me._alreadyFetchedInventoryItem) Or forceFetch Or Me._alwaysFetchInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim canStartFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(PurchaseOrderDetailEntity.Relations.InventoryItemEntityUsingStrProductId)

				Dim toReturn As InventoryItemEntity = New InventoryItemEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(toReturn)
				End If

				Dim wasSuccesful As Boolean = False
				If canStartFetch Then
					wasSuccesful = toReturn.FetchUsingPK(Me.StrProductId)
				End If
				
				If wasSuccesful Then
					If Not Me.ActiveContext Is Nothing Then
						' When a context is active, the instance the context already holds for
						' this key is used. This keeps one object per row within that context.
						toReturn = CType(Me.ActiveContext.Get(toReturn), InventoryItemEntity)
					End If
					Me.InventoryItem = toReturn
				ElseIf Me._inventoryItemReturnsNewIfNotFound Then
					' If a fetch was attempted and failed, the new empty entity replaces the
					' current reference. If lazy loading was refused, an empty entity is assigned
					' only when nothing is held yet, so a reference set earlier is kept.
					If canStartFetch OrElse (Not canStartFetch AndAlso Me._inventoryItem Is Nothing) Then
						Me.InventoryItem = toReturn
					End If
				Else
					Me.InventoryItem = Nothing
				End If
				' This is false after any failure, even when an empty entity was assigned, so the
				' next read tries the database again.
				Me._alreadyFetchedInventoryItem = wasSuccesful
				' The empty instance added to the transaction above is taken out again, so the
				' transaction does not track an entity that was never loaded.
				If Me.ParticipatesInTransaction AndAlso Not wasSuccesful Then
					Me.Transaction.Remove(toReturn)
				End If
			End If
			Return Me._inventoryItem
		End Function

		''' <summary>Retrieves the related entity of type 'PurchaseOrderEntity' which is related to this entity. This method will always force the fetch for this related entity, and will 
		''' fetch using this entity's FK fields.</summary>
		''' <returns>PurchaseOrderEntity</returns>
		Public Overridable Function GetSinglePurchaseOrder() As PurchaseOrderEntity
			Return GetSinglePurchaseOrder(False)
		End Function
		
		''' <summary>Retrieves the related entity of type 'PurchaseOrderEntity' which is related to this entity. If the entity was already retrieved, it returns it directly; otherwise
		''' it will attempt to fetch it. If the entity was not yet fetched and was not found in the persistent storage then 
		''' depending on PurchaseOrderReturnsNewIfNotFound it either returns null or a new, empty entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>PurchaseOrderEntity</returns>
		Public Overridable Function GetSinglePurchaseOrder(ByVal forceFetch As Boolean) As PurchaseOrderEntity
			' Every condition is evaluated, so forceFetch or AlwaysFetchPurchaseOrder reloads even
			' after a successful fetch. No load happens while the entity is being serialized or
			' deserialized, or in design mode.
			If ((Not Me._alreadyFetchedPurchaseOrder) Or forceFetch Or Me._alwaysFetchPurchaseOrder) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim canStartFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(PurchaseOrderDetailEntity.Relations.PurchaseOrderEntityUsingStrPurchaseOrderId)

				Dim toReturn As PurchaseOrderEntity = New PurchaseOrderEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(toReturn)
				End If

				Dim wasSuccesful As Boolean = False
				If canStartFetch Then
					wasSuccesful = toReturn.FetchUsingPK(Me.StrPurchaseOrderId)
				End If
				
				If wasSuccesful Then
					If Not Me.ActiveContext Is Nothing Then
						toReturn = CType(Me.ActiveContext.Get(toReturn), PurchaseOrderEntity)
					End If
					Me.PurchaseOrder = toReturn
				ElseIf Me._purchaseOrderReturnsNewIfNotFound Then
					' If a fetch was attempted and failed, the new empty entity replaces the
					' current reference. If lazy loading was refused, it is assigned only when no
					' purchase order is held yet.
					If canStartFetch OrElse (Not canStartFetch AndAlso Me._purchaseOrder Is Nothing) Then
						Me.PurchaseOrder = toReturn
					End If
				Else
					Me.PurchaseOrder = Nothing
				End If
				' This is false after any failure, so the next read of PurchaseOrder queries the
				' database again.
				Me._alreadyFetchedPurchaseOrder = wasSuccesful
				' The empty instance added to the transaction is removed when it was not filled
				' from the database.
				If Me.ParticipatesInTransaction AndAlso Not wasSuccesful Then
					Me.Transaction.Remove(toReturn)
				End If
			End If
			Return Me._purchaseOrder
		End Function


#Region "Addition of internal objects to context"

		''' <summary> Adds the internals to the context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Related entities already loaded join the same context, so later lookups return the
			' same shared instances.
			If Not Me._inventoryItem Is Nothing Then
				Me._inventoryItem.ActiveContext = Me.ActiveContext
			End If
			If Not Me._purchaseOrder Is Nothing Then
				Me._purchaseOrder.ActiveContext = Me.ActiveContext
			End If
		End Sub
#End Region
#Region "Persistence and helper methods"

		''' <summary>Inserts this entity to the database.</summary>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As PurchaseOrderDetailDAO = CType(Me.CreateDAOInstance(), PurchaseOrderDetailDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Update this entity in the database. Will always perform the query.</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As PurchaseOrderDetailDAO = CType(Me.CreateDAOInstance(), PurchaseOrderDetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Update this entity in the database. Will perform the SQL update query if the updateRestriction evaluates to true. If Nothing is passed or a predicate with no predicate
		''' elements,it will update unconditionally. If the updateRestriction evaluates to false, then the update query is not performed. Returns true if the query is performed, otherwise
		''' false. </summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As PurchaseOrderDetailDAO = CType(Me.CreateDAOInstance(), PurchaseOrderDetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary> Initializes the Entity. All relations are removed and default values are set for all fields.</summary>
		''' <param name="validatorToUse">The custom validator object for this PurchaseOrderDetailEntity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()
			Me.Fields = Me.CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse
			Me.InitClassMembers()
			Me.OnInitialized()
		End Sub

		''' <summary>Creates and generates the entity fields in a new collection. Has to be overriden in inheriting classes.</summary>
		''' <returns>The fields object collection.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseOrderDetailEntity)
		End Function

		''' <summary> Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>A IDB transaction object. </returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the Type Default Value provider used when constructing this entity</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Gets all related data objects, if any.</summary>
		''' <returns>Dictionary with objects which implement IEntity.</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = new Dictionary(Of String, Object)()
			toReturn.Add("InventoryItem", Me._inventoryItem)
			toReturn.Add("PurchaseOrder", Me._purchaseOrder)
			Return toReturn
		End Function
		
		''' <summary> Initializes the Entity, using the fetch mechanism.</summary>
		''' <param name="strPurchaseOrderId">PK value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="validator">The validator object for this PurchaseOrderDetailEntity</param>
		Protected Overridable Sub InitClassFetch(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
	
			' Unlike InitClassEmpty, the members are reset before the fields are created and the
			' fetch runs last, so lazy-load flags start cleared before any prefetched related
			' entity is set.
			Me.OnInitializing()
			Me.Validator = validator
			Me.InitClassMembers()
			Me.Fields = Me.CreateFields()
			' fetch and be done with it.
			Dim succeeded As Boolean = Fetch(strPurchaseOrderId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' When no row matches the key, the entity stays new, so a later save inserts it
			' instead of updating it.
			Me.IsNew = Not (succeeded)

			Me.OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			Me._inventoryItem = Nothing
			' By default the getters return a new empty entity instead of Nothing when the related
			' row is missing.
			Me._inventoryItemReturnsNewIfNotFound = True
			Me._alwaysFetchInventoryItem = False
			Me._alreadyFetchedInventoryItem = False
			Me._purchaseOrder = Nothing
			Me._purchaseOrderReturnsNewIfNotFound = True
			Me._alwaysFetchPurchaseOrder = False
			Me._alreadyFetchedPurchaseOrder = False

			Me.PerformDependencyInjection()
			
			Me.OnInitClassMembersComplete()
		End Sub

	
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each field name gets its own empty dictionary. A change made through
			' FieldsCustomProperties is visible to every instance.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPurchaseOrderId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrSerial", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrProductId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitAbbreviation", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecForeignCurrencyCost", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCost", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _inventoryItem</summary>
		''' <param name="signalRelatedEntity">If set to false, it will _not_ inform the related entity which entity has set the current entity as its new related entity.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncInventoryItem(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The FK field StrProductId is reset only when resetFKFields is true. The reference is
			' cleared after the framework has detached the handler.
			Me.PerformDesetupSyncRelatedEntity( _inventoryItem, new PropertyChangedEventHandler( AddressOf OnInventoryItemPropertyChanged ), "InventoryItem", PurchaseOrderDetailEntity.Relations.InventoryItemEntityUsingStrProductId, True, signalRelatedEntity, "PurchaseOrderDetail", resetFKFields, new Integer() { CInt(PurchaseOrderDetailFieldIndex.StrProductId)} )
			Me._inventoryItem = Nothing
		End Sub

		''' <summary>setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncInventoryItem(ByVal relatedEntity As IEntity)
			' Assigning the same instance again does nothing, which ends the round trip between
			' the two sides. Otherwise the old entity is unlinked and signalled, and the FK is
			' reset, before the new one is wired.
			If Me._inventoryItem IsNot relatedEntity Then
				DesetupSyncInventoryItem(True, True)
				Me._inventoryItem = CType(relatedEntity, InventoryItemEntity)
				Me.PerformSetupSyncRelatedEntity( _inventoryItem, new PropertyChangedEventHandler( AddressOf OnInventoryItemPropertyChanged ), "InventoryItem", PurchaseOrderDetailEntity.Relations.InventoryItemEntityUsingStrProductId, True, _alreadyFetchedInventoryItem, New String() {} )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity and controls how the referencing fields are updated</summary>
		Private Sub OnInventoryItemPropertyChanged( sender as Object, e as System.ComponentModel.PropertyChangedEventArgs )
			' No field of the related item is copied into this line when the item changes.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub
		
		''' <summary>Removes the sync logic for member _purchaseOrder</summary>
		''' <param name="signalRelatedEntity">If set to false, it will _not_ inform the related entity which entity has set the current entity as its new related entity.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPurchaseOrder(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The FK field StrPurchaseOrderId is reset only when resetFKFields is true. The
			' reference is cleared after the framework has detached the handler.
			Me.PerformDesetupSyncRelatedEntity( _purchaseOrder, new PropertyChangedEventHandler( AddressOf OnPurchaseOrderPropertyChanged ), "PurchaseOrder", PurchaseOrderDetailEntity.Relations.PurchaseOrderEntityUsingStrPurchaseOrderId, True, signalRelatedEntity, "PurchaseOrderDetail", resetFKFields, new Integer() { CInt(PurchaseOrderDetailFieldIndex.StrPurchaseOrderId)} )
			Me._purchaseOrder = Nothing
		End Sub

		''' <summary>setups the sync logic for member _purchaseOrder</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPurchaseOrder(ByVal relatedEntity As IEntity)
			' Assigning the same instance again does nothing. Otherwise the old purchase order is
			' unlinked, with signalling and an FK reset, before the new one is wired.
			If Me._purchaseOrder IsNot relatedEntity Then
				DesetupSyncPurchaseOrder(True, True)
				Me._purchaseOrder = CType(relatedEntity, PurchaseOrderEntity)
				Me.PerformSetupSyncRelatedEntity( _purchaseOrder, new PropertyChangedEventHandler( AddressOf OnPurchaseOrderPropertyChanged ), "PurchaseOrder", PurchaseOrderDetailEntity.Relations.PurchaseOrderEntityUsingStrPurchaseOrderId, True, _alreadyFetchedPurchaseOrder, New String() {} )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity and controls how the referencing fields are updated</summary>
		Private Sub OnPurchaseOrderPropertyChanged( sender as Object, e as System.ComponentModel.PropertyChangedEventArgs )
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub
		
		''' <summary>Fetches the contents of this Entity. </summary>
		''' <param name="strPurchaseOrderId">PK value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="intLineNo">PK value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="prefetchPathToUse">The path definition how to prefetch related entities, if any. If Nothing, no prefetch information will be given to the dataprovider</param>
		''' <returns>true if Fetch succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' The Finally block means OnFetchComplete runs even when the DAO throws. The exception
			' itself still reaches the caller.
			Try
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' Positions 1 and 2 receive the order number and line number, so the field set
				' must keep these two key fields at those positions. The values are written
				' directly rather than through the key properties.
				CType(Me.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strPurchaseOrderId)
				CType(Me.Fields(2), IEntityFieldCore).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' The result is true only when the DAO left the fields in the Fetched state; a
				' missing row gives false.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				Me.OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates the DAO instance to use for data access. Needs to be overridden in the concrete subclass.</summary>
		''' <returns>the dao instance to use</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreatePurchaseOrderDetailDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return new PurchaseOrderDetailEntityFactory()
		End Function
#End Region


		''' <summary>Gets the relations object, holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As PurchaseOrderDetailRelations
			Get
				' A new relations object is built on every call.
				Return new PurchaseOrderDetailRelations()
			End Get
		End Property

#Region "Custom Property Hashtable Setup"
		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return PurchaseOrderDetailEntityBase._customProperties
			End Get
		End Property

#End Region

		''' <summary>Creates the prefetch path element for the related InventoryItem for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement
			Get
				' Index 0 is valid only while GetRelationsForField keeps a case for
				' "InventoryItem".
				Return _
					New PrefetchPathElement(new InventoryItemCollection(), _
					PurchaseOrderDetailEntity.GetRelationsForField("InventoryItem")(0), CInt(EntityType.PurchaseOrderDetailEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", RelationType.ManyToOne)
				
			End Get
		End Property

		''' <summary>Creates the prefetch path element for the related PurchaseOrder for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseOrder() As IPrefetchPathElement
			Get
				' Index 0 is valid only while GetRelationsForField keeps a case for
				' "PurchaseOrder".
				Return _
					New PrefetchPathElement(new PurchaseOrderCollection(), _
					PurchaseOrderDetailEntity.GetRelationsForField("PurchaseOrder")(0), CInt(EntityType.PurchaseOrderDetailEntity), CInt(EntityType.PurchaseOrderEntity), 0, Nothing, Nothing, Nothing, "PurchaseOrder", RelationType.ManyToOne)
				
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find persistence info for this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "PurchaseOrderDetailEntity"
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity PurchaseOrderDetail</summary>
		Public Overridable ReadOnly Property [CntId]() As System.Int32
			Get
				' The property is read-only, so no code path here sets CntId.
				Return CType(GetValue(CInt(PurchaseOrderDetailFieldIndex.CntId), True), System.Int32)
			End Get
		End Property

		''' <summary>The StrPurchaseOrderId property of the Entity PurchaseOrderDetail</summary>
		Public Overridable Property [StrPurchaseOrderId]() As System.String
			Get
				Return CType(GetValue(CInt(PurchaseOrderDetailFieldIndex.StrPurchaseOrderId), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseOrderDetailFieldIndex.StrPurchaseOrderId), value, True)
			End Set
		End Property

		''' <summary>The IntLineNo property of the Entity PurchaseOrderDetail</summary>
		Public Overridable Property [IntLineNo]() As System.Int32
			Get
				Return CType(GetValue(CInt(PurchaseOrderDetailFieldIndex.IntLineNo), True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(PurchaseOrderDetailFieldIndex.IntLineNo), value, True)
			End Set
		End Property

		''' <summary>The IntSort property of the Entity PurchaseOrderDetail</summary>
		Public Overridable Property [IntSort]() As System.Int32
			Get
				Return CType(GetValue(CInt(PurchaseOrderDetailFieldIndex.IntSort), True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(PurchaseOrderDetailFieldIndex.IntSort), value, True)
			End Set
		End Property

		''' <summary>The StrSerial property of the Entity PurchaseOrderDetail</summary>
		Public Overridable Property [StrSerial]() As System.String
			Get
				Return CType(GetValue(CInt(PurchaseOrderDetailFieldIndex.StrSerial), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseOrderDetailFieldIndex.StrSerial), value, True)
			End Set
		End Property

		''' <summary>The StrProductId property of the Entity PurchaseOrderDetail</summary>
		Public Overridable Property [StrProductId]() As System.String
			Get
				Return CType(GetValue(CInt(PurchaseOrderDetailFieldIndex.StrProductId), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseOrderDetailFieldIndex.StrProductId), value, True)
			End Set
		End Property

		''' <summary>The StrUnitAbbreviation property of the Entity PurchaseOrderDetail</summary>
		Public Overridable Property [StrUnitAbbreviation]() As System.String
			Get
				Return CType(GetValue(CInt(PurchaseOrderDetailFieldIndex.StrUnitAbbreviation), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseOrderDetailFieldIndex.StrUnitAbbreviation), value, True)
			End Set
		End Property

		''' <summary>The DecQty property of the Entity PurchaseOrderDetail</summary>
		Public Overridable Property [DecQty]() As System.Double
			Get
				Return CType(GetValue(CInt(PurchaseOrderDetailFieldIndex.DecQty), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(PurchaseOrderDetailFieldIndex.DecQty), value, True)
			End Set
		End Property

		''' <summary>The DecForeignCurrencyCost property of the Entity PurchaseOrderDetail</summary>
		Public Overridable Property [DecForeignCurrencyCost]() As System.Double
			Get
				Return CType(GetValue(CInt(PurchaseOrderDetailFieldIndex.DecForeignCurrencyCost), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(PurchaseOrderDetailFieldIndex.DecForeignCurrencyCost), value, True)
			End Set
		End Property

		''' <summary>The DecCost property of the Entity PurchaseOrderDetail</summary>
		Public Overridable Property [DecCost]() As System.Double
			Get
				Return CType(GetValue(CInt(PurchaseOrderDetailFieldIndex.DecCost), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(PurchaseOrderDetailFieldIndex.DecCost), value, True)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'InventoryItemEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				Return GetSingleInventoryItem(False)
			End Get
			Set(ByVal value As InventoryItemEntity)
				' During deserialization the link is wired directly, without asking the other
				' side, because that side may not be restored yet.
				If Me.IsDeserializing Then
					SetupSyncInventoryItem(value)
				ElseIf value Is Nothing Then
					If Not _inventoryItem Is Nothing Then
						_inventoryItem.UnsetRelatedEntity(Me, "PurchaseOrderDetail")
					End If
				ElseIf _inventoryItem IsNot value Then
					CType(value, IEntity).SetRelatedEntity(Me, "PurchaseOrderDetail")
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for InventoryItem.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return _alwaysFetchInventoryItem
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property InventoryItem already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return _alreadyFetchedInventoryItem
			End Get
			Set(ByVal value As Boolean)
				' Changing the flag from true to false drops the cached item, so the next read
				' fetches it again. Setting it to true keeps whatever is currently held.
				If _alreadyFetchedInventoryItem AndAlso Not value Then
					_inventoryItem = Nothing
				End If
				_alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property InventoryItem is not found in the database.</summary>
		<Browsable(False)> _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean
			Get
				Return _inventoryItemReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PurchaseOrderEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property PurchaseOrder() As PurchaseOrderEntity
			Get
				Return GetSinglePurchaseOrder(False)
			End Get
			Set(ByVal value As PurchaseOrderEntity)
				' During deserialization the link is wired directly, without notifying the
				' purchase order.
				If Me.IsDeserializing Then
					SetupSyncPurchaseOrder(value)
				ElseIf value Is Nothing Then
					If Not _purchaseOrder Is Nothing Then
						_purchaseOrder.UnsetRelatedEntity(Me, "PurchaseOrderDetail")
					End If
				ElseIf _purchaseOrder IsNot value Then
					CType(value, IEntity).SetRelatedEntity(Me, "PurchaseOrderDetail")
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for PurchaseOrder.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseOrder() As Boolean
			Get
				Return _alwaysFetchPurchaseOrder
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchaseOrder = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property PurchaseOrder already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseOrder() As Boolean
			Get
				Return _alreadyFetchedPurchaseOrder
			End Get
			Set(ByVal value As Boolean)
				' Changing the flag from true to false drops the cached purchase order, so the
				' next read fetches it again.
				If _alreadyFetchedPurchaseOrder AndAlso Not value Then
					_purchaseOrder = Nothing
				End If
				_alreadyFetchedPurchaseOrder = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property PurchaseOrder is not found in the database.</summary>
		<Browsable(False)> _
		Public Property PurchaseOrderReturnsNewIfNotFound() As Boolean
			Get
				Return _purchaseOrderReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_purchaseOrderReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.PurchaseOrderDetailEntity)
			End Get
		End Property

		''' <summary>All names of fields mapped onto a relation.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings are the names matched in GetRelationsForField,
			''' SetRelatedEntityProperty, SetRelatedEntity and UnsetRelatedEntity.
			''' </summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"
			Public Shared ReadOnly PurchaseOrder As String = "PurchaseOrder"

			Private Sub New()
			End Sub
		End Class

#Region "Included Code"

#End Region

	End Class
End Namespace
