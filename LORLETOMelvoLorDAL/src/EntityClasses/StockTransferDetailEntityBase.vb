Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'StockTransferDetail'.<br/><br/></summary>
	<Serializable()> _
	Public MustInherit Class StockTransferDetailEntityBase
		Inherits CommonEntityBase
#Region "Class Member Declarations"
		Private WithEvents _inventoryItem As InventoryItemEntity
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean
		Private WithEvents _stockTransfer As StockTransferEntity
		Private _alwaysFetchStockTransfer, _alreadyFetchedStockTransfer, _stockTransferReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' Runs once per AppDomain, before the first instance of this class or a derived class
			' exists.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strStockTransferId">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="intLineNo">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		Public Sub New(ByVal strStockTransferId As System.String, ByVal intLineNo As System.Int32)
			Me.InitClassFetch(strStockTransferId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strStockTransferId">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="intLineNo">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		Public Sub New(ByVal strStockTransferId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strStockTransferId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strStockTransferId">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="intLineNo">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="validator">The custom validator object for this StockTransferDetailEntity</param>
		Public Sub New(ByVal strStockTransferId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator)
			Me.InitClassFetch(strStockTransferId, intLineNo, validator, Nothing)
		End Sub

		''' <summary>Private CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Keys read here must match those written in GetObjectData.
			Me._inventoryItem = CType(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			' Only a restored related entity gets its AfterSave handler attached; a Nothing value,
			' as written for entities marked for deletion, is skipped.
			If (Not Me._inventoryItem Is Nothing) Then
				AddHandler Me._inventoryItem.AfterSave, AddressOf Me.OnEntityAfterSave
			End If
			Me._inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			Me._alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			Me._alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")
			Me._stockTransfer = CType(info.GetValue("_stockTransfer", GetType(StockTransferEntity)), StockTransferEntity)
			If (Not Me._stockTransfer Is Nothing) Then
				AddHandler Me._stockTransfer.AfterSave, AddressOf Me.OnEntityAfterSave
			End If
			Me._stockTransferReturnsNewIfNotFound = info.GetBoolean("_stockTransferReturnsNewIfNotFound")
			Me._alwaysFetchStockTransfer = info.GetBoolean("_alwaysFetchStockTransfer")
			Me._alreadyFetchedStockTransfer = info.GetBoolean("_alreadyFetchedStockTransfer")

			' Runs after all members of this class are restored.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup for a FK field change. It will unset the current related Entity mapped through the field with the index passed in, if not yet fetched.</summary>
		''' <param name="fieldIndex">Index of the field for which the sync setup has to be reversed.</param>
		''' <remarks>The related entity is NOT discarded, only the link is unset. Discard handling is done when a entity is actually fetched. An entity thus could become 'orphaned' if not saved before.</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Changing a foreign key field detaches the related entity held for the old key and
			' clears the fetched flag. The next access then lazily loads the entity for the new
			' key.
			Select Case fieldIndex
				Case CInt(StockTransferDetailFieldIndex.StrStockTransferId)
					' Signal the related side but leave FK fields alone, since the FK field itself
					' is what is being changed. StrStockTransferId is both part of the primary key
					' and the FK to the transfer.
					DesetupSyncStockTransfer(True, False)
					Me._alreadyFetchedStockTransfer = False
				Case CInt(StockTransferDetailFieldIndex.StrProductId)
					DesetupSyncInventoryItem(True, False)
					Me._alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		Protected Overrides Sub PostReadXmlFixups()
			' After XML reading, a related entity present in the XML counts as fetched so the
			' first getter call does not replace it with a database copy. An absent one stays
			' eligible for lazy loading.
			Me._alreadyFetchedInventoryItem = (Not Me._inventoryItem Is Nothing)
			Me._alreadyFetchedStockTransfer = (Not Me._stockTransfer Is Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				Case "InventoryItem"
					' Only "InventoryItem" and "StockTransfer" map to a relation; any other name
					' gives an empty collection.
					toReturn.Add(StockTransferDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId)
				Case "StockTransfer"
					toReturn.Add(StockTransferDetailEntityBase.Relations.StockTransferEntityUsingStrStockTransferId)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>Performs the serialization of this entity object. Depending on whether or not Me.MarkedForDeletion is set or not, it will serialize the related collections. Deletion is checked by the base collection.</summary>
		''' <param name="info">serialization info object where to serialize to</param>
		''' <param name="context">the streaming context</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim toSerialize As IEntity = Nothing
			Dim ec As IEntityCollection = Nothing

			toSerialize = Nothing
			toSerialize = Nothing
			' An entity marked for deletion serializes Nothing for both related entities, while
			' the three flags are still written.
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._inventoryItem
			End If
			' These key names must match those read in the deserialization constructor.
			info.AddValue("_inventoryItem", toSerialize)
			info.AddValue("_inventoryItemReturnsNewIfNotFound", Me._inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", Me._alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", Me._alreadyFetchedInventoryItem)
			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._stockTransfer
			End If
			info.AddValue("_stockTransfer", toSerialize)
			info.AddValue("_stockTransferReturnsNewIfNotFound", Me._stockTransferReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchStockTransfer", Me._alwaysFetchStockTransfer)
			info.AddValue("_alreadyFetchedStockTransfer", Me._alreadyFetchedStockTransfer)

			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets a single propertyName to use to point to an Entity to faciliate the later retrieval of the entity in the presentation tier.</summary>
		''' <remarks>No checking is done.</remarks>
		''' <param name="propertyName">the name used to point to the related entity in the entire entity</param>
		''' <param name="entity">the entity to set for the propertyName</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Select Case propertyName
				Case "InventoryItem"
					' The flag is set before assigning so the sync setup receives True as the
					' already-fetched state. A later getter call then returns this entity instead
					' of fetching over it.
					Me._alreadyFetchedInventoryItem = True
					Me.InventoryItem = CType(entity, InventoryItemEntity)
				Case "StockTransfer"
					Me._alreadyFetchedStockTransfer = True
					Me.StockTransfer = CType(entity, StockTransferEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name which points to the navigator to the related entity</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As System.String)
			Select Case fieldName
				Case "InventoryItem"
					' Unknown names fall through and are ignored without error, here and in the
					' two methods around it.
					Me.SetupSyncInventoryItem(relatedEntity)
				Case "StockTransfer"
					Me.SetupSyncStockTransfer(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property. It will unset the relation from the entity object (set to Nothing/Null) specified by the fieldName.</summary>
		''' <param name="relatedEntity">Object to unset (disjoin) as a related entity</param>
		''' <param name="fieldName">Name which points to the navigator to the related entity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone related entity to remove its related entities. Set to false when the oneToOne is 'doubled' (so on both entities).</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "InventoryItem"
					' The related entity initiated this, so it is not signalled back. The FK field
					' StrProductId is reset.
					DesetupSyncInventoryItem(False, True)
				Case "StockTransfer"
					' Not signalled back; StrStockTransferId, a key field, is reset as the FK.
					DesetupSyncStockTransfer(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entities, both fetched and new, which have to be saved first before this entity can be saved due to FK constraints.</summary>
		''' <returns></returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Always empty for this entity.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities, both fetched and new, which DEPEND on this entity, that is, those entities have to be saved first before THEY can be saved because of a FK constraint in their table on the table for this entity.</summary>
		''' <returns></returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Only related entities that are attached are listed; unset ones are skipped. Lazy
			' loading is not triggered here.
			If Not Me._inventoryItem Is Nothing Then
				toReturn.Add(Me._inventoryItem)
			End If
			If Not Me._stockTransfer Is Nothing Then
				toReturn.Add(Me._stockTransfer)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity (any type of relation).</summary>
		''' <returns></returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' Always empty: this entity holds no related collections.
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockTransferId">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="intLineNo">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strStockTransferId As System.String, ByVal intLineNo As System.Int32) As Boolean
			Return FetchUsingPK(strStockTransferId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockTransferId">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="intLineNo">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strStockTransferId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strStockTransferId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockTransferId">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="intLineNo">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strStockTransferId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strStockTransferId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockTransferId">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="intLineNo">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch. Use Nothing for no manipulations</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strStockTransferId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strStockTransferId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the current key property values. If they were changed since the last fetch, a
			' different row is loaded, or none.
			Return Fetch(Me.StrStockTransferId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As StockTransferDetailFieldIndex) As Boolean
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As StockTransferDetailFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New StockTransferDetailRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem() As InventoryItemEntity
			Return GetSingleInventoryItem(False)
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem(ByVal forceFetch As Boolean) As InventoryItemEntity
			' The lazy fetch runs only when the item is not yet marked fetched, or a refetch is
			' forced, or AlwaysFetchInventoryItem is set. It never runs while serializing,
			' deserializing or in design mode, so in those states the getter returns whatever
			' _inventoryItem already holds, including Nothing.
			If (Not Me._alreadyFetchedInventoryItem Or forceFetch Or Me._alwaysFetchInventoryItem) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(StockTransferDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId)
				Dim newEntity As New InventoryItemEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrProductId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' With an active context, the context may hand back an instance it already
						' holds for the same key. That instance replaces the freshly fetched one,
						' so one object per row exists within the context.
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), InventoryItemEntity)
					End If
					Me.InventoryItem = newEntity
				Else
					If Me._inventoryItemReturnsNewIfNotFound Then
						' When lazy loading was refused, an already attached item is kept rather
						' than replaced by an empty one. The empty new entity is attached only if
						' lazy loading ran and missed, or if nothing was attached yet.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._inventoryItem Is Nothing) Then
							Me.InventoryItem = newEntity
						End If
					Else
						Me.InventoryItem = Nothing
					End If
				End If
				' The flag follows the fetch result, not whether an entity is attached. A
				' not-found lookup that returned an empty new entity leaves the flag False, so the
				' next access tries the database again.
				Me._alreadyFetchedInventoryItem = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._inventoryItem
		End Function

		''' <summary>Retrieves the related entity of type 'StockTransferEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'StockTransferEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleStockTransfer() As StockTransferEntity
			Return GetSingleStockTransfer(False)
		End Function

		''' <summary>Retrieves the related entity of type 'StockTransferEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'StockTransferEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleStockTransfer(ByVal forceFetch As Boolean) As StockTransferEntity
			' Same rules as GetSingleInventoryItem: fetch only when not yet fetched, forced or
			' always-fetch, and never during serialization, deserialization or design mode.
			If (Not Me._alreadyFetchedStockTransfer Or forceFetch Or Me._alwaysFetchStockTransfer) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(StockTransferDetailEntityBase.Relations.StockTransferEntityUsingStrStockTransferId)
				Dim newEntity As New StockTransferEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrStockTransferId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), StockTransferEntity)
					End If
					Me.StockTransfer = newEntity
				Else
					If Me._stockTransferReturnsNewIfNotFound Then
						' An attached transfer is kept when lazy loading was refused. The empty
						' new entity is used only after a real miss or when nothing was attached.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._stockTransfer Is Nothing) Then
							Me.StockTransfer = newEntity
						End If
					Else
						Me.StockTransfer = Nothing
					End If
				End If
				' False after a miss even if an empty entity was attached, so the transfer is
				' looked up again on the next access.
				Me._alreadyFetchedStockTransfer = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._stockTransfer
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._inventoryItem Is Nothing Then
				Me._inventoryItem.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._stockTransfer Is Nothing Then
				Me._stockTransfer.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' A new DAO is created for every insert and update.
			Dim dao As StockTransferDetailDAO = CType(CreateDAOInstance(), StockTransferDetailDAO)
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As StockTransferDetailDAO = CType(CreateDAOInstance(), StockTransferDetailDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As StockTransferDetailDAO = CType(CreateDAOInstance(), StockTransferDetailDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' Fields are created first so IsNew and the validator apply to this field set.
			MyBase.Fields = CreateFields()
			MyBase.IsNew = True
			' The validator may be Nothing; the parameterless constructor always passes Nothing.
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.StockTransferDetailEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that data.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or Nothing</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("InventoryItem", Me._inventoryItem)
			toReturn.Add("StockTransfer", Me._stockTransfer)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strStockTransferId">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="intLineNo">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="validator">The validator object for this StockTransferDetailEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strStockTransferId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			' Related members and flags are reset before the fetch, so a prefetch path can fill
			' them without being cleared afterwards.
			InitClassMembers()
			MyBase.Fields = CreateFields()
			' A row that is not found leaves IsNew True, with the two key values already written
			' into the fields. Saving such an instance inserts a row with that key.
			Dim wasSuccesful As Boolean = Fetch(strStockTransferId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			Me._inventoryItem = Nothing
			' Defaults to True: a missing related row yields an empty new entity rather than
			' Nothing.
			Me._inventoryItemReturnsNewIfNotFound = True
			Me._alwaysFetchInventoryItem = False
			Me._alreadyFetchedInventoryItem = False
			Me._stockTransfer = Nothing
			' Defaults to True, as for the inventory item.
			Me._stockTransferReturnsNewIfNotFound = True
			Me._alwaysFetchStockTransfer = False
			Me._alreadyFetchedStockTransfer = False
			' Runs after the defaults are set, so values it injects are not overwritten by them.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Every one of the eight fields gets an empty dictionary, so a lookup by field name
			' finds a key even though no custom properties are defined. Keys must match the field
			' names.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrStockTransferId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrProductId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitAbbreviation", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCostPrice", fieldHashtable)
		End Sub
#End Region


		''' <summary> Removes the sync logic for member _inventoryItem</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncInventoryItem(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The new delegate equals the one passed at setup because delegates compare by target
			' and method, so the same subscription is removed.
			Me.PerformDesetupSyncRelatedEntity( _
					 Me._inventoryItem, _
					 New PropertyChangedEventHandler(AddressOf Me.OnInventoryItemPropertyChanged), _
					 "InventoryItem", _
					 StockTransferDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, _
					 True, signalRelatedEntity, "StockTransferDetail", resetFKFields, _
					 New Integer() { CInt(StockTransferDetailFieldIndex.StrProductId)} )
			' Cleared only after the desetup call, which needs the current instance to unsubscribe
			' and unlink.
			Me._inventoryItem = Nothing
		End Sub

		''' <summary> setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Related entity to set as the InventoryItem property</param>
		Private Sub SetupSyncInventoryItem(ByVal relatedEntity As IEntity)
			' Same-instance assignment is skipped, so the link is not torn down and rebuilt
			' needlessly.
			If Not Object.ReferenceEquals(Me._inventoryItem, relatedEntity) Then
				' The old link is removed first, with the FK field reset and the old entity
				' signalled, before the new entity is stored and synced.
				Me.DesetupSyncInventoryItem(True, True)
				Me._inventoryItem = CType(relatedEntity, InventoryItemEntity)
				Me.PerformSetupSyncRelatedEntity( _
					Me._inventoryItem, _
					New PropertyChangedEventHandler(AddressOf Me.OnInventoryItemPropertyChanged), _
					"InventoryItem", _
					StockTransferDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, _
					True, _
					Me._alreadyFetchedInventoryItem, New String() { } )

			End If
		End Sub

		''' <summary> Handles property changed events of the related entity InventoryItem.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The property changed event data</param>
		Private Sub OnInventoryItemPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property is handled; the handler exists so the same delegate can be subscribed at
			' setup and removed at desetup.
			Select Case e.PropertyName
				Case Else

			End Select
		End Sub

		''' <summary> Removes the sync logic for member _stockTransfer</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncStockTransfer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
					 Me._stockTransfer, _
					 New PropertyChangedEventHandler(AddressOf Me.OnStockTransferPropertyChanged), _
					 "StockTransfer", _
					 StockTransferDetailEntityBase.Relations.StockTransferEntityUsingStrStockTransferId, _
					 True, signalRelatedEntity, "StockTransferDetail", resetFKFields, _
					 New Integer() { CInt(StockTransferDetailFieldIndex.StrStockTransferId)} )
			Me._stockTransfer = Nothing
		End Sub

		''' <summary> setups the sync logic for member _stockTransfer</summary>
		''' <param name="relatedEntity">Related entity to set as the StockTransfer property</param>
		Private Sub SetupSyncStockTransfer(ByVal relatedEntity As IEntity)
			If Not Object.ReferenceEquals(Me._stockTransfer, relatedEntity) Then
				' Old transfer is unlinked with FK reset and signalling before the new one is
				' stored.
				Me.DesetupSyncStockTransfer(True, True)
				Me._stockTransfer = CType(relatedEntity, StockTransferEntity)
				Me.PerformSetupSyncRelatedEntity( _
					Me._stockTransfer, _
					New PropertyChangedEventHandler(AddressOf Me.OnStockTransferPropertyChanged), _
					"StockTransfer", _
					StockTransferDetailEntityBase.Relations.StockTransferEntityUsingStrStockTransferId, _
					True, _
					Me._alreadyFetchedStockTransfer, New String() { } )

			End If
		End Sub

		''' <summary> Handles property changed events of the related entity StockTransfer.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The property changed event data</param>
		Private Sub OnStockTransferPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property is handled; it is kept for the setup and desetup subscription pair.
			Select Case e.PropertyName
				Case Else

			End Select
		End Sub

		''' <summary>Fetches the entity from the persistent storage. Fetch of this entity is done by using the PK fields as filter in the WHERE clause of the SELECT query.</summary>
		''' <param name="strStockTransferId">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="intLineNo">PK value for StockTransferDetail which data should be fetched into this StockTransferDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for prefetching the graph with related entities for this specific fetch query. The SelectFilter set with the path will also filter the graph elements returned from the database with the specified filter. Can be Nothing to load just this entity</param>
		''' <param name="contextToUse">The context to use for the fetch, which can be used for optimistic concurrency or for passing it to a uow as this entity is in that context already.</param>
		''' <param name="excludedIncludedFields">An ExcludeIncludeFieldsList instance holding the definitions of included and/or excluded fields for the fetch action. Use Nothing for no manipulations</param>
		''' <returns>True if the entity was found in the persistent storage, false otherwise.</returns>
		Private Function Fetch(ByVal strStockTransferId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim success As Boolean = False
			Try
				Me.OnFetch()

				Dim dao As IDao = Me.CreateDAOInstance()

				' Fields 1 and 2 are StrStockTransferId and IntLineNo, matching the property
				' getters. They are force-written so the DAO filters on them even on a new entity.
				' Fields must therefore exist before Fetch is called.
				Me.Fields(1).ForcedCurrentValueWrite(strStockTransferId)
				Me.Fields(2).ForcedCurrentValueWrite(intLineNo)

				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success is read from the field state after the call, not from a DAO return
				' value. A missing row leaves the state unchanged and gives False.
				success = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' Runs in Finally, so OnFetchComplete pairs with OnFetch even when the DAO throws;
				' the exception still propagates.
				Me.OnFetchComplete()
			End Try
			Return success
		End Function


		''' <summary>Creates a new DAO instance so code which is in this base class can use it to create a new DAO instance. Is also used for refetch purposes </summary>
		''' <returns>the requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateStockTransferDetailDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>the requested factory instance</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New StockTransferDetailEntityFactory()
		End Function

#Region "Custom Properties"
		''' <summary> The relations object holding all relations of this entity with other entity classes. </summary>
		Public Shared Shadows ReadOnly Property Relations() As StockTransferDetailRelations
			Get
				' A new relations object is built on every access.
				Return New StockTransferDetailRelations()
			End Get
		End Property

		''' <summary>Collection containing the name of properties that are marked as entity specific custom properties per entity type it is mapped to. </summary>
		Public Shared Shadows ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'InventoryItem' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement
			Get
				' Indexes element (0), which exists only because "InventoryItem" is a recognised
				' name. The first entity type equals LLBLGenProEntityTypeValue of this class.
				Return New PrefetchPathElement(CType(New InventoryItemCollection(), IEntityCollection), CType(GetRelationsForField("InventoryItem")(0), IEntityRelation), CInt(EntityType.StockTransferDetailEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'StockTransfer' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathStockTransfer() As IPrefetchPathElement
			Get
				' Indexes element (0), which relies on "StockTransfer" being recognised by
				' GetRelationsForField.
				Return New PrefetchPathElement(CType(New StockTransferCollection(), IEntityCollection), CType(GetRelationsForField("StockTransfer")(0), IEntityRelation), CInt(EntityType.StockTransferDetailEntity), CInt(EntityType.StockTransferEntity), 0, Nothing, Nothing, Nothing, "StockTransfer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "StockTransferDetailEntity"
			End Get
		End Property

		''' <summary>Contains custom properties of this type. If the dictionary is empty, the type wasn't marked with any custom properties.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return StockTransferDetailEntity.CustomProperties
			End Get
		End Property

		''' <summary>Contains custom properties that are defined per field marked with these custom properties. If the dictionary is empty, no fields with custom properties were defined. </summary>
		Public Shared Shadows ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Contains custom properties set per field of this entity. The propertyname used as key for the inner dictionary is the name of the field as defined in the entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return StockTransferDetailEntity.FieldsCustomProperties
			End Get
		End Property

#End Region

		''' <summary>The CntId property of the Entity StockTransferDetail<br/><br/></summary>
		''' <remarks>Mapped on field: StockTransferDetail.CntId<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, true<br/></remarks>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' Read-only because the column is an identity value assigned by the database on
				' insert.
				Return CType(Me.GetValue(0, True), System.Int32)
			End Get
		End Property

		''' <summary>The StrStockTransferId property of the Entity StockTransferDetail<br/><br/></summary>
		''' <remarks>Mapped on field: StockTransferDetail.StrStockTransferId<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 20<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false<br/></remarks>
		Public Overridable Property StrStockTransferId() As System.String
			Get
				Return CType(Me.GetValue(1, True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(1, value, True)
			End Set
		End Property

		''' <summary>The IntLineNo property of the Entity StockTransferDetail<br/><br/></summary>
		''' <remarks>Mapped on field: StockTransferDetail.IntLineNo<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false<br/></remarks>
		Public Overridable Property IntLineNo() As System.Int32
			Get
				Return CType(Me.GetValue(2, True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				MyBase.SetValue(2, value, True)
			End Set
		End Property

		''' <summary>The IntSort property of the Entity StockTransferDetail<br/><br/></summary>
		''' <remarks>Mapped on field: StockTransferDetail.IntSort<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CType(Me.GetValue(3, True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				MyBase.SetValue(3, value, True)
			End Set
		End Property

		''' <summary>The StrProductId property of the Entity StockTransferDetail<br/><br/></summary>
		''' <remarks>Mapped on field: StockTransferDetail.StrProductId<br/>Table field type characteristics (type, precision, scale, length): Char, 0, 0, 20<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property StrProductId() As System.String
			Get
				Return CType(Me.GetValue(4, True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(4, value, True)
			End Set
		End Property

		''' <summary>The StrUnitAbbreviation property of the Entity StockTransferDetail<br/><br/></summary>
		''' <remarks>Mapped on field: StockTransferDetail.StrUnitAbbreviation<br/>Table field type characteristics (type, precision, scale, length): Char, 0, 0, 20<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
		Public Overridable Property StrUnitAbbreviation() As System.String
			Get
				Return CType(Me.GetValue(5, True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(5, value, True)
			End Set
		End Property

		''' <summary>The DecQty property of the Entity StockTransferDetail<br/><br/></summary>
		''' <remarks>Mapped on field: StockTransferDetail.DecQty<br/>Table field type characteristics (type, precision, scale, length): Decimal, 18, 6, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property DecQty() As System.Double
			Get
				Return CType(Me.GetValue(6, True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				MyBase.SetValue(6, value, True)
			End Set
		End Property

		''' <summary>The DecCostPrice property of the Entity StockTransferDetail<br/><br/></summary>
		''' <remarks>Mapped on field: StockTransferDetail.DecCostPrice<br/>Table field type characteristics (type, precision, scale, length): Decimal, 18, 2, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
		Public Overridable Property DecCostPrice() As System.Double
			Get
				Return CType(Me.GetValue(7, True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				MyBase.SetValue(7, value, True)
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'InventoryItemEntity'. This property is not visible in databound grids. If no related entity is set and lazy loading is possible, the related entity is fetched.</summary>
		''' <returns>InventoryItemEntity if loaded/fetched.</returns>
		<Browsable(False)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				Return Me.GetSingleInventoryItem(False)
			End Get
			Set(value As InventoryItemEntity)
				' While deserializing, the link is made directly on this side only. Otherwise the
				' request is passed to the related entity, and this entity's own field changes
				' only when SetRelatedEntity or UnsetRelatedEntity is called on it.
				If Me.IsDeserializing Then
					Me.SetupSyncInventoryItem(value)
				Else
					' Assigning Nothing when no item is attached does nothing.
					If value Is Nothing Then
						If Not Me._inventoryItem Is Nothing Then
							Me._inventoryItem.UnsetRelatedEntity(Me, "StockTransferDetail")
						End If
					ElseIf Not Object.ReferenceEquals(Me._inventoryItem, value) Then
						value.SetRelatedEntity(Me, "StockTransferDetail")
					End If
				End If
			End Set
		End Property

		''' <summary>Control property to indicate if InventoryItem should always get fetched from the database, even if already fetched.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return Me._alwaysFetchInventoryItem
			End Get
			Set(value As Boolean)
				Me._alwaysFetchInventoryItem = value
			End Set
		End Property

		''' <summary>True if InventoryItem is already fetched, false if not yet fetched from the database.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return Me._alreadyFetchedInventoryItem
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False also drops the cached transfer, so the next
				' access fetches it again. Setting it to True keeps whatever is attached.
				If Me._alreadyFetchedInventoryItem AndAlso Not value Then
					Me._inventoryItem = Nothing
				End If
				Me._alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary>Control property to indicate if a call to InventoryItem will return a new instance of InventoryItemEntity when the InventoryItem isn't found in the database.<br/><br/></summary>
		<Browsable(False)> _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean
			Get
				Return Me._inventoryItemReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				Me._inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'StockTransferEntity'. This property is not visible in databound grids. If no related entity is set and lazy loading is possible, the related entity is fetched.</summary>
		''' <returns>StockTransferEntity if loaded/fetched.</returns>
		<Browsable(False)> _
		Public Overridable Property StockTransfer() As StockTransferEntity
			Get
				Return Me.GetSingleStockTransfer(False)
			End Get
			Set(value As StockTransferEntity)
				' Same routing as InventoryItem: direct link only while deserializing, otherwise
				' through the related entity.
				If Me.IsDeserializing Then
					Me.SetupSyncStockTransfer(value)
				Else
					If value Is Nothing Then
						If Not Me._stockTransfer Is Nothing Then
							Me._stockTransfer.UnsetRelatedEntity(Me, "StockTransferDetail")
						End If
					ElseIf Not Object.ReferenceEquals(Me._stockTransfer, value) Then
						value.SetRelatedEntity(Me, "StockTransferDetail")
					End If
				End If
			End Set
		End Property

		''' <summary>Control property to indicate if StockTransfer should always get fetched from the database, even if already fetched.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchStockTransfer() As Boolean
			Get
				Return Me._alwaysFetchStockTransfer
			End Get
			Set(value As Boolean)
				Me._alwaysFetchStockTransfer = value
			End Set
		End Property

		''' <summary>True if StockTransfer is already fetched, false if not yet fetched from the database.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedStockTransfer() As Boolean
			Get
				Return Me._alreadyFetchedStockTransfer
			End Get
			Set(value As Boolean)
				' Clearing the flag drops the cached transfer so the getter reloads it; setting
				' True leaves the member as is.
				If Me._alreadyFetchedStockTransfer AndAlso Not value Then
					Me._stockTransfer = Nothing
				End If
				Me._alreadyFetchedStockTransfer = value
			End Set
		End Property

		''' <summary>Control property to indicate if a call to StockTransfer will return a new instance of StockTransferEntity when the StockTransfer isn't found in the database.<br/><br/></summary>
		<Browsable(False)> _
		Public Property StockTransferReturnsNewIfNotFound() As Boolean
			Get
				Return Me._stockTransferReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				Me._stockTransferReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Indicates the type of inheritance hierarchy the Entity class this instance represents is in.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Indicates whether the Entity class this instance represents is an inheritance subtype.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns an integer value which indicates the Entity Type this instance represents</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As System.Int32
			Get
				Return CInt(EntityType.StockTransferDetailEntity)
			End Get
		End Property

#Region "Generated Constants"
		''' <summary>Member names as strings, for use in Meta-data functions like GetRelationsForField() and GetRelatedData()</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name InventoryItem</summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"
			''' <summary>Member name StockTransfer</summary>
			Public Shared ReadOnly StockTransfer As String = "StockTransfer"

			''' <summary>
			''' The private constructor keeps this holder of name constants from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region
	End Class
End Namespace
