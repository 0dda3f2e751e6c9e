Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'StockAdjustmentDetail'.<br/><br/></summary>
	<Serializable()> _
	Public MustInherit Class StockAdjustmentDetailEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _inventoryItem As InventoryItemEntity
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean
		Private WithEvents _stockAdjustment As StockAdjustmentEntity
		Private _alwaysFetchStockAdjustment, _alreadyFetchedStockAdjustment, _stockAdjustmentReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region


		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' Runs once per type, before any instance is built or any shared property is read, so
			' both dictionaries are never Nothing.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' Builds a new, empty line with no validator and no fields loaded from storage.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strStockAdjustmentId"></param><param name="intLineNo"></param>
		Public Sub New(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32)
			' Fetches by the composite key. If no row matches, the instance stays new.
			Me.InitClassFetch(strStockAdjustmentId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strStockAdjustmentId"></param><param name="intLineNo"></param><param name="prefetchPathToUse">Prefetch path to be used during fetch</param>
		Public Sub New(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			Me.InitClassFetch(strStockAdjustmentId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strStockAdjustmentId"></param><param name="intLineNo"></param><param name="validator">The validator object for this StockAdjustmentDetailEntity</param>
		Public Sub New(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			Me.InitClassFetch(strStockAdjustmentId, intLineNo, validator, Nothing)
		End Sub

		''' <summary>Protected Constructor for deserialization.</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)

			' The key names read here must match those written in GetObjectData. The AfterSave
			' handler is attached to the restored item so its saves reach OnEntityAfterSave on
			' this line.
			_inventoryItem = DirectCast(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			If (Not _inventoryItem Is Nothing) Then
				AddHandler _inventoryItem.AfterSave, AddressOf OnEntityAfterSave
			End If
			_inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			_alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			_alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")

			' Same key-matching and handler rule for the header.
			_stockAdjustment = DirectCast(info.GetValue("_stockAdjustment", GetType(StockAdjustmentEntity)), StockAdjustmentEntity)
			If (Not _stockAdjustment Is Nothing) Then
				AddHandler _stockAdjustment.AfterSave, AddressOf OnEntityAfterSave
			End If
			_stockAdjustmentReturnsNewIfNotFound = info.GetBoolean("_stockAdjustmentReturnsNewIfNotFound")
			_alwaysFetchStockAdjustment = info.GetBoolean("_alwaysFetchStockAdjustment")
			_alreadyFetchedStockAdjustment = info.GetBoolean("_alreadyFetchedStockAdjustment")


			' Runs last, after both related entities and their flags have been restored.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary> Will perform a de-setup related to the specified FK field. Used when the value of the FK field has changed and the
		''' related entity has to be dereferenced. It un-sets the related entity.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, StockAdjustmentDetailFieldIndex)
				Case StockAdjustmentDetailFieldIndex.StrStockAdjustmentId
					' Setting the header key field drops the cached header and clears its fetched
					' flag, so the next read loads the header for the new key. FK fields are not
					' reset here, because that would undo the value just written.
					DesetupSyncStockAdjustment(True, False)
					_alreadyFetchedStockAdjustment = False
				Case StockAdjustmentDetailFieldIndex.StrProductId
					' Same for the product key: the cached item is dropped and reloaded lazily for
					' the new StrProductId.
					DesetupSyncInventoryItem(True, False)
					_alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Returns the InheritanceInfoProvider singleton instance</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Performs any required cleanup of variables after ReadXml() has completed.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After ReadXml, a related entity present in the XML counts as loaded and is not
			' refetched. An absent one is fetched lazily on first read.
			_alreadyFetchedInventoryItem = (Not (Me._inventoryItem Is Nothing))
			_alreadyFetchedStockAdjustment = (Not (Me._stockAdjustment Is Nothing))
		End Sub

		''' <summary>Will return all the relationships this entity has with other entities</summary>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Will return all the relationships this entity has with other entities</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			Select Case fieldName
				' These names must match the property names and MemberNames. Any other name
				' returns an empty collection.
				Case "InventoryItem"
					toReturn.Add(Relations.InventoryItemEntityUsingStrProductId)
				Case "StockAdjustment"
					toReturn.Add(Relations.StockAdjustmentEntityUsingStrStockAdjustmentId)
			End Select
			Return toReturn
		End Function

		''' <summary>Gets a variable from .info and puts it to the class's member variable.</summary>
		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim toSerialize As SD.LLBLGen.Pro.ORMSupportClasses.IEntity = Nothing

			toSerialize = Nothing
			' A line marked for deletion is written with Nothing for its related entities, so they
			' are not serialized along with it.
			If (Not MarkedForDeletion) Then
				toSerialize = _inventoryItem
			End If
			info.AddValue("_inventoryItem", toSerialize)
			info.AddValue("_inventoryItemReturnsNewIfNotFound", _inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", _alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", _alreadyFetchedInventoryItem)

			toSerialize = Nothing
			' Same rule for the header.
			If (Not MarkedForDeletion) Then
				toSerialize = _stockAdjustment
			End If
			info.AddValue("_stockAdjustment", toSerialize)
			info.AddValue("_stockAdjustmentReturnsNewIfNotFound", _stockAdjustmentReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchStockAdjustment", _alwaysFetchStockAdjustment)
			info.AddValue("_alreadyFetchedStockAdjustment", _alreadyFetchedStockAdjustment)

			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Select Case propertyName
				Case "InventoryItem"
					' The fetched flag is set before the property assignment. That assignment
					' reaches SetupSyncInventoryItem, which passes the flag on, so a prefetched
					' item is marked as loaded and is not fetched again.
					_alreadyFetchedInventoryItem = True
					Me.InventoryItem = CType(entity, InventoryItemEntity)
				Case "StockAdjustment"
					' Flag first for the same reason as for InventoryItem.
					_alreadyFetchedStockAdjustment = True
					Me.StockAdjustment = CType(entity, StockAdjustmentEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		<EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "InventoryItem"
					' Called from the related entity's side; goes straight to the sync setup
					' without calling back.
					SetupSyncInventoryItem(relatedEntity)
				Case "StockAdjustment"
					SetupSyncStockAdjustment(relatedEntity)
				Case Else
			End Select
		End Sub


        ''' <summary>Unsets the related entity property to null. If the property is a collection, it will remove the entity specified from that collection.</summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "InventoryItem"
                    ' The related entity started this unset, so it is not signalled back. The FK
                    ' field StrProductId is reset.
                    DesetupSyncInventoryItem(False, True)
				Case "StockAdjustment"
                    ' Not signalled back; StrStockAdjustmentId is reset.
                    DesetupSyncStockAdjustment(False, True)
				Case Else
			End Select
        End Sub

		''' <summary>Gets a list of all entities where this entity has a relationship to. Also entities which might be in the related entity are included.
		''' E.g.: for this entity, a collection containing an Order entity might be returned. Not only CustomerEntity and EmployeeEntity entities are returned, 
		''' but also entities related to those entities. This method is used to construct an entity graph.</summary>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Always empty: no entity refers to this line through a relation known here.
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities where this entity has a relationship to. Recursive entities are not included.</summary>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			' Both related entities sit on the primary-key side of relations whose foreign keys
			' this line holds.
			If (Not Me._inventoryItem Is Nothing) Then
				toReturn.Add(Me._inventoryItem)
			End If
			If (Not Me._stockAdjustment Is Nothing) Then
				toReturn.Add(Me._stockAdjustment)
			End If

			Return toReturn
		End Function

		''' <summary>Gets an array of all entity collections which are 'owned' by this entity, and have to be persisted on their own, instead of by this entity.
		''' It's already sorted up to the most depending entity collection first, so delete / update / insert can be done in that order.</summary>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' Always empty: this line owns no entity collections.
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()
			Return toReturn
		End Function

		''' <summary>Fetches the entity from the persistent storage using the primary key.</summary>
		Public Function FetchUsingPK(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32) As Boolean
			Return FetchUsingPK(strStockAdjustmentId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity from the persistent storage using the primary key.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to be used during fetch</param>
		Public Function FetchUsingPK(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return FetchUsingPK(strStockAdjustmentId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity from the persistent storage using the primary key.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to be used during fetch</param>
		''' <param name="contextToUse">Context to be used for this fetch. If set, the fetch logic will add the fetched entity to this context. If not set, it won't be added.</param>
		Public Function FetchUsingPK(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
			Return Fetch(strStockAdjustmentId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the entity from the persistent storage using the primary key.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to be used during fetch. Use for no prefetch path, NULL. </param>
		''' <param name="contextToUse">Context to be used for this fetch. If set, the fetch logic will add the fetched entity to this context. If not set, it won't be added. Use for no context, NULL.</param>
		''' <param name="excludedIncludedFields">IExcludeIncludeFieldsList instance which is to be used to specify field lists. Use for no specific field list / no exclusion of fields, NULL.</param>
		Public Function FetchUsingPK(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strStockAdjustmentId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage. Refetch is done using the lazy loading fetch spec, so be aware.</summary>
		Public Overrides Function Refetch() As Boolean
			' Uses the current key property values. If they were changed after the last fetch, the
			' row for the new values is loaded.
			Return Fetch(Me.StrStockAdjustmentId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests the original field value for null.</summary>
		''' <param name="fieldIndex"></param>
		''' <returns>true if the original value for the field with index fieldIndex is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As StockAdjustmentDetailFieldIndex) As Boolean
			Return CType(Fields(CInt(fieldIndex)), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests the current field value for null.</summary>
		''' <param name="fieldIndex"></param>
		''' <returns>true if the current value for the field with index fieldIndex is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As StockAdjustmentDetailFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Returns all IEntityRelation objects  which are defined for this Entity Type</summary>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New StockAdjustmentDetailRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'InventoryItemEntity'</returns>
		Public Overridable Function GetSingleInventoryItem() As InventoryItemEntity
			Return GetSingleInventoryItem(False)
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'InventoryItemEntity'</returns>
		Public Overridable Function GetSingleInventoryItem(ByVal forceFetch As Boolean) As InventoryItemEntity
			' Loads the related item on read when it has not been loaded yet, when forceFetch is
			' passed, or when AlwaysFetchInventoryItem is on. It never loads while this line is
			' being serialized or deserialized, or in design mode; in those cases it returns
			' whatever the member already holds, which may be Nothing.
			If ((Not _alreadyFetchedInventoryItem) Or forceFetch Or _alwaysFetchInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.InventoryItemEntityUsingStrProductId)
				Dim newEntity As InventoryItemEntity = New InventoryItemEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If shouldFetch Then
					fetchResult = newEntity.FetchUsingPK(Me.StrProductId)
				End If
				If fetchResult Then
					If Me.ActiveContext IsNot Nothing Then
						' With an active context, the fetched entity is swapped for the instance
						' the context holds for that row. Lines sharing a context then share one
						' item object.
						newEntity = DirectCast(ActiveContext.Get(newEntity), InventoryItemEntity)
					End If
					Me.InventoryItem = newEntity
				ElseIf Me._inventoryItemReturnsNewIfNotFound Then
					' If the fetch ran and found nothing, the current related item is replaced by
					' the empty new one. If lazy loading was refused, an empty entity is only put
					' in when no item is set, so an item assigned earlier is kept.
					If shouldFetch OrElse (Not shouldFetch AndAlso Me._inventoryItem Is Nothing) Then
						Me.InventoryItem = newEntity
					End If
				Else
					' When ReturnsNewIfNotFound is off, a failed or refused fetch clears the
					' related item to Nothing.
					Me.InventoryItem = Nothing
				End If
				' The flag follows the fetch result, not whether a value was assigned. A failed
				' fetch, a skipped fetch, or an empty placeholder entity leaves it False, so the
				' next read queries again. For example, a StrProductId that matches no item row
				' causes a database round trip on every read of InventoryItem.
				Me._alreadyFetchedInventoryItem = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _inventoryItem
		End Function

		''' <summary>Retrieves the related entity of type 'StockAdjustmentEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'StockAdjustmentEntity'</returns>
		Public Overridable Function GetSingleStockAdjustment() As StockAdjustmentEntity
			Return GetSingleStockAdjustment(False)
		End Function

		''' <summary>Retrieves the related entity of type 'StockAdjustmentEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'StockAdjustmentEntity'</returns>
		Public Overridable Function GetSingleStockAdjustment(ByVal forceFetch As Boolean) As StockAdjustmentEntity
			' Same rules as GetSingleInventoryItem, applied to the header through
			' StrStockAdjustmentId.
			If ((Not _alreadyFetchedStockAdjustment) Or forceFetch Or _alwaysFetchStockAdjustment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.StockAdjustmentEntityUsingStrStockAdjustmentId)
				Dim newEntity As StockAdjustmentEntity = New StockAdjustmentEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If shouldFetch Then
					fetchResult = newEntity.FetchUsingPK(Me.StrStockAdjustmentId)
				End If
				If fetchResult Then
					If Me.ActiveContext IsNot Nothing Then
						newEntity = DirectCast(ActiveContext.Get(newEntity), StockAdjustmentEntity)
					End If
					Me.StockAdjustment = newEntity
				ElseIf Me._stockAdjustmentReturnsNewIfNotFound Then
					If shouldFetch OrElse (Not shouldFetch AndAlso Me._stockAdjustment Is Nothing) Then
						Me.StockAdjustment = newEntity
					End If
				Else
					Me.StockAdjustment = Nothing
				End If
				Me._alreadyFetchedStockAdjustment = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _stockAdjustment
		End Function

		Protected Overrides Sub AddInternalsToContext()
			If Not _inventoryItem Is Nothing Then
				_inventoryItem.ActiveContext = Me.ActiveContext
			End If
			If Not _stockAdjustment Is Nothing Then
				_stockAdjustment.ActiveContext = Me.ActiveContext
			End If

		End Sub

		''' <summary>Saves the entity which currently isn't persistent to the persistent storage.</summary>
		''' <returns>true if successful, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As DaoClasses.StockAdjustmentDetailDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.StockAdjustmentDetailDAO)
			' The DAO inserts the current field values inside this entity's transaction.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Updates the entity into the persistent storage.</summary>
		''' <returns>true if successful, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As DaoClasses.StockAdjustmentDetailDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.StockAdjustmentDetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Updates the entity into the persistent storage using the specified update restriction predicate expression.</summary>
		''' <param name="updateRestriction">Predicate expression to be used as an update restriction.</param>
		''' <returns>true if successful, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
			Dim dao As DaoClasses.StockAdjustmentDetailDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.StockAdjustmentDetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function


		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name"></param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
			Return New StockAdjustmentDetailEntityFactory()
		End Function

		''' <summary>Creates the type default value provider.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Initializes the class as a new, empty entity.</summary>
		''' <param name="validatorToUse">The validator object for this entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			OnInitializing()
			' Fields are created before IsNew is set and before the validator and members are
			' initialised.
			Me.Fields = Me.CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse
			Me.InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Method which creates the actual Fields object with the StockAdjustmentDetailFieldsFactory for this type of entity.</summary>
		''' <returns>IEntityFields implementation.</returns>
		Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			Return FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockAdjustmentDetailEntity)
		End Function

		''' <summary>Gets all related data objects, stored by name.</summary>
		''' <returns>A Dictionary with the related data entities by name</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)
			' The keys match the member names used in SetRelatedEntityProperty and
			' GetRelationsForField.
			toReturn.Add("InventoryItem", _inventoryItem)
			toReturn.Add("StockAdjustment", _stockAdjustment)

			Return toReturn
		End Function
		''' <summary>Initializes the class and fetches the entity with the specified primary key.</summary>
		Protected Overloads Overridable Sub InitClassFetch(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' Members are reset before the fields exist and before the fetch. The fetch can then
			' set the related entities and fetched flags without the defaults overwriting them
			' afterwards.
			Me.InitClassMembers()
			Me.Fields = Me.CreateFields()
			' Fetch writes the two key values into the fields before querying. IsNew is True
			' exactly when no row was found, so a later save inserts instead of updates.
			Dim fetchResult As Boolean = Fetch(strStockAdjustmentId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			Me.IsNew = Not fetchResult
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_inventoryItem = Nothing
			' By default a missing related row yields an empty InventoryItemEntity rather than
			' Nothing.
			_inventoryItemReturnsNewIfNotFound = True
			_alwaysFetchInventoryItem = False
			_alreadyFetchedInventoryItem = False
			_stockAdjustment = Nothing
			' Same default for the header.
			_stockAdjustmentReturnsNewIfNotFound = True
			_alwaysFetchStockAdjustment = False
			_alreadyFetchedStockAdjustment = False

			' Runs after the defaults above, so anything it assigns is not overwritten by them.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Every entity field needs its own key here. Dictionary.Add throws on a repeated name,
			' which would fail the static constructor.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrStockAdjustmentId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrProductId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitAbbreviation", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecBookQty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecActualQty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCostPrice", fieldHashtable)

		End Sub

		''' <summary>Removes the sync logic for member _inventoryItem</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncInventoryItem(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The ProductId index names the FK field to clear when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, signalRelatedEntity, "StockAdjustmentDetail", resetFKFields, New Integer() {CInt(StockAdjustmentDetailFieldIndex.StrProductId)})
			_inventoryItem = Nothing
		End Sub

		''' <summary>setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncInventoryItem(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Assigning the instance already held returns early. Otherwise the desetup below would
			' reset StrProductId and then set up the same link again.
			If _inventoryItem Is relatedEntity Then
				Return
			End If

			' make sure to de-setup the current one and reset related fields
			Me.DesetupSyncInventoryItem(True, True)

			' set the member var to the new instance.
			_inventoryItem = CType(relatedEntity, InventoryItemEntity)

			' set this entity as the related entity's PK entity
			Me.PerformSetupSyncRelatedEntity(_inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, _alreadyFetchedInventoryItem, New String() {})

		End Sub

		''' <summary>Handles property changed events of related entities.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnInventoryItemPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _stockAdjustment</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncStockAdjustment(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The StockAdjustmentId index names the FK field to clear when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_stockAdjustment, New PropertyChangedEventHandler(AddressOf OnStockAdjustmentPropertyChanged), "StockAdjustment", Relations.StockAdjustmentEntityUsingStrStockAdjustmentId, True, signalRelatedEntity, "StockAdjustmentDetail", resetFKFields, New Integer() {CInt(StockAdjustmentDetailFieldIndex.StrStockAdjustmentId)})
			_stockAdjustment = Nothing
		End Sub

		''' <summary>setups the sync logic for member _stockAdjustment</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncStockAdjustment(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Same early return as SetupSyncInventoryItem, so the header key is not reset for a
			' repeated assignment.
			If _stockAdjustment Is relatedEntity Then
				Return
			End If

			' make sure to de-setup the current one and reset related fields
			Me.DesetupSyncStockAdjustment(True, True)

			' set the member var to the new instance.
			_stockAdjustment = CType(relatedEntity, StockAdjustmentEntity)

			' set this entity as the related entity's PK entity
			Me.PerformSetupSyncRelatedEntity(_stockAdjustment, New PropertyChangedEventHandler(AddressOf OnStockAdjustmentPropertyChanged), "StockAdjustment", Relations.StockAdjustmentEntityUsingStrStockAdjustmentId, True, _alreadyFetchedStockAdjustment, New String() {})

		End Sub

		''' <summary>Handles property changed events of related entities.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnStockAdjustmentPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary>Fetches the entity from the persistent storage using the primary key.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to be used during fetch</param>
		''' <param name="contextToUse">Context to be used for this fetch. If set, the fetch logic will add the fetched entity to this context. If not set, it won't be added.</param>
		''' <param name="excludedIncludedFields">IExcludeIncludeFieldsList instance which is to be used to specify field lists. Use for no specific field list / no exclusion of fields, NULL.</param>
		Private Function Fetch(ByVal strStockAdjustmentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean = False
			Dim wasSuccesful As Boolean = False
			Try
				OnFetch()
				Dim dao As SD.LLBLGen.Pro.ORMSupportClasses.IDao = Me.CreateDAOInstance()

				' field index 1 : 'StrStockAdjustmentId' property
				CType(Me.Fields(CInt(StockAdjustmentDetailFieldIndex.StrStockAdjustmentId)), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore).ForcedCurrentValueWrite(strStockAdjustmentId)

				' field index 2 : 'IntLineNo' property
				CType(Me.Fields(CInt(StockAdjustmentDetailFieldIndex.IntLineNo)), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore).ForcedCurrentValueWrite(intLineNo)

				' Fetch writes the composite key (StockAdjustmentId, LineNo) directly into the
				' fields just above, because the DAO reads the key from this entity's fields.
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means only that the fields ended up in the Fetched state. A key with no
				' matching row returns False rather than throwing.
				wasSuccesful = Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched
				toReturn = wasSuccesful
			Finally
				' OnFetchComplete runs even when the DAO throws. The exception still propagates,
				' so no result is returned in that case.
				OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates the DAO instance for this type of entity.</summary>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return DAOFactory.CreateStockAdjustmentDetailDAO()
		End Function

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As StockAdjustmentDetailRelations
			Get
				' A new relations object is built on every call.
				Return New StockAdjustmentDetailRelations()
			End Get
		End Property

#Region "Custom Property Hashtable Setup"
		''' <summary> Property for the infrastructure to retrieve custom properties for this entity.</summary>
		Public Shared Overloads ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
#End Region

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'InventoryItem' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Index 0 relies on GetRelationsForField returning exactly one relation for
				' "InventoryItem". It is ManyToOne because many lines can point to one item.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New InventoryItemCollection(), CType(GetRelationsForField("InventoryItem")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(EntityType.StockAdjustmentDetailEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'StockAdjustment' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathStockAdjustment() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Same reliance on a single relation, for "StockAdjustment"; many lines belong to
				' one header.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New StockAdjustmentCollection(), CType(GetRelationsForField("StockAdjustment")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(EntityType.StockAdjustmentDetailEntity), CInt(EntityType.StockAdjustmentEntity), 0, Nothing, Nothing, Nothing, "StockAdjustment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets/sets related entity of type 'InventoryItemEntity' which has to be set using a fetch action earlier. If no fetch action has been 
		''' performed yet, the returned value is Nothing. If the value is not Nothing, this entity embeds the foreign key fields for the InventoryItemEntity.</summary>
		''' <value>InventoryItemEntity instance</value>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				Return GetSingleInventoryItem(False)
			End Get
			Set(ByVal value As InventoryItemEntity)
				' While deserializing, the link is rebuilt directly on this side without calling
				' into the related entity.
				If Me.IsDeserializing Then
					Me.SetupSyncInventoryItem(value)
				Else
					' Otherwise the change goes through the related entity, which calls back into
					' SetRelatedEntity or UnsetRelatedEntity here. Assigning Nothing when no item
					' is set, or assigning the same instance again, does nothing.
					If value Is Nothing Then
						If Not _inventoryItem Is Nothing Then
							_inventoryItem.UnsetRelatedEntity(Me, "StockAdjustmentDetail")
						End If
					ElseIf Not _inventoryItem Is value Then
						value.SetRelatedEntity(Me, "StockAdjustmentDetail")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for the entity referenced by the member variable with the specified name.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean 
			Get
				Return _alwaysFetchInventoryItem
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / sets whether the contained entity is already fetched (true) or not (false). </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return _alreadyFetchedInventoryItem
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False drops the cached item, so the next read
				' reloads it. Setting True loads nothing.
				If _alreadyFetchedInventoryItem AndAlso Not value Then
					_inventoryItem = Nothing
				End If
				_alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / Sets the flag which controls whether a new, empty InventoryItemEntity is returned 
		''' when the related entity isn't found during lazy loading.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean 
			Get
				Return _inventoryItemReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets/sets related entity of type 'StockAdjustmentEntity' which has to be set using a fetch action earlier. If no fetch action has been 
		''' performed yet, the returned value is Nothing. If the value is not Nothing, this entity embeds the foreign key fields for the StockAdjustmentEntity.</summary>
		''' <value>StockAdjustmentEntity instance</value>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property StockAdjustment() As StockAdjustmentEntity
			Get
				Return GetSingleStockAdjustment(False)
			End Get
			Set(ByVal value As StockAdjustmentEntity)
				' Same path as the InventoryItem setter, for the header.
				If Me.IsDeserializing Then
					Me.SetupSyncStockAdjustment(value)
				Else
					If value Is Nothing Then
						If Not _stockAdjustment Is Nothing Then
							_stockAdjustment.UnsetRelatedEntity(Me, "StockAdjustmentDetail")
						End If
					ElseIf Not _stockAdjustment Is value Then
						value.SetRelatedEntity(Me, "StockAdjustmentDetail")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for the entity referenced by the member variable with the specified name.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchStockAdjustment() As Boolean 
			Get
				Return _alwaysFetchStockAdjustment
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockAdjustment = value
			End Set
		End Property

		''' <summary>Gets / sets whether the contained entity is already fetched (true) or not (false). </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedStockAdjustment() As Boolean
			Get
				Return _alreadyFetchedStockAdjustment
			End Get
			Set(ByVal value As Boolean)
				' Same rule for the header: clearing the flag drops the cached header.
				If _alreadyFetchedStockAdjustment AndAlso Not value Then
					_stockAdjustment = Nothing
				End If
				_alreadyFetchedStockAdjustment = value
			End Set
		End Property

		''' <summary>Gets / Sets the flag which controls whether a new, empty StockAdjustmentEntity is returned 
		''' when the related entity isn't found during lazy loading.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property StockAdjustmentReturnsNewIfNotFound() As Boolean 
			Get
				Return _stockAdjustmentReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_stockAdjustmentReturnsNewIfNotFound = value
			End Set
		End Property

#Region "Custom Property Hashtable Setup"
		<Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "StockAdjustmentDetailEntity"
			End Get
		End Property
		<Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property [CustomPropertiesOfType]() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Property for the infrastructure to retrieve custom properties for this entity or declared field names.</summary>
		Public Shared Overloads ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		''' <summary>Property for the infrastructure to get the Dictionary of field names and the related custom properties.</summary>
		<Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property [FieldsCustomPropertiesOfType]() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
#End Region


#Region "Custom Properties Accessor"
        ''' <summary>Gets the value of the field CntId.</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Read-only: no setter, so this field cannot be changed through this class.
				Return CType(MyBase.GetValue(StockAdjustmentDetailFieldIndex.CntId, True), Integer)
			End Get
		End Property

        ''' <summary>Sets / Gets the value of the field StrStockAdjustmentId.</summary>
		Public Overridable Property StrStockAdjustmentId() As String
			Get
				Return CType(MyBase.GetValue(StockAdjustmentDetailFieldIndex.StrStockAdjustmentId, True), String)
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(StockAdjustmentDetailFieldIndex.StrStockAdjustmentId, value, True)
			End Set
		End Property

        ''' <summary>Sets / Gets the value of the field IntLineNo.</summary>
		Public Overridable Property IntLineNo() As Integer
			Get
				Return CType(MyBase.GetValue(StockAdjustmentDetailFieldIndex.IntLineNo, True), Integer)
			End Get
			Set(ByVal value As Integer)
				MyBase.SetValue(StockAdjustmentDetailFieldIndex.IntLineNo, value, True)
			End Set
		End Property

        ''' <summary>Sets / Gets the value of the field IntSort.</summary>
		Public Overridable Property IntSort() As Integer
			Get
				Return CType(MyBase.GetValue(StockAdjustmentDetailFieldIndex.IntSort, True), Integer)
			End Get
			Set(ByVal value As Integer)
				MyBase.SetValue(StockAdjustmentDetailFieldIndex.IntSort, value, True)
			End Set
		End Property

        ''' <summary>Sets / Gets the value of the field StrProductId.</summary>
		Public Overridable Property StrProductId() As String
			Get
				Return CType(MyBase.GetValue(StockAdjustmentDetailFieldIndex.StrProductId, True), String)
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(StockAdjustmentDetailFieldIndex.StrProductId, value, True)
			End Set
		End Property

        ''' <summary>Sets / Gets the value of the field StrUnitAbbreviation.</summary>
		Public Overridable Property StrUnitAbbreviation() As String
			Get
				Return CType(MyBase.GetValue(StockAdjustmentDetailFieldIndex.StrUnitAbbreviation, True), String)
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(StockAdjustmentDetailFieldIndex.StrUnitAbbreviation, value, True)
			End Set
		End Property

        ''' <summary>Sets / Gets the value of the field DecBookQty.</summary>
		Public Overridable Property DecBookQty() As Double
			Get
				Return CType(MyBase.GetValue(StockAdjustmentDetailFieldIndex.DecBookQty, True), Double)
			End Get
			Set(ByVal value As Double)
				MyBase.SetValue(StockAdjustmentDetailFieldIndex.DecBookQty, value, True)
			End Set
		End Property

        ''' <summary>Sets / Gets the value of the field DecActualQty.</summary>
		Public Overridable Property DecActualQty() As Double
			Get
				Return CType(MyBase.GetValue(StockAdjustmentDetailFieldIndex.DecActualQty, True), Double)
			End Get
			Set(ByVal value As Double)
				MyBase.SetValue(StockAdjustmentDetailFieldIndex.DecActualQty, value, True)
			End Set
		End Property

        ''' <summary>Sets / Gets the value of the field DecCostPrice.</summary>
		Public Overridable Property DecCostPrice() As Double
			Get
				Return CType(MyBase.GetValue(StockAdjustmentDetailFieldIndex.DecCostPrice, True), Double)
			End Get
			Set(ByVal value As Double)
				MyBase.SetValue(StockAdjustmentDetailFieldIndex.DecCostPrice, value, True)
			End Set
		End Property

#End Region

		''' <summary>Static object class fields as string constants for use in code. Use this class to refer to member names.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name InventoryItem</summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"

			''' <summary>Member name StockAdjustment</summary>
			Public Shared ReadOnly StockAdjustment As String = "StockAdjustment"


			''' <summary>
			''' Private, so the class holds only shared name constants.
			''' </summary>
			Private Sub New()
				' No instances.
			End Sub
		End Class
		
		''' <summary> Gets the inheritance hierarchy type of the hierarchy to which this entity instance belongs. Only makes sense in conjunction with TargetPerEntityHierarchy inheritance mapping strategy.</summary>
		<Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
                Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property
		
		<Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.StockAdjustmentDetailEntity)
			End Get
		End Property
	End Class
End Namespace
