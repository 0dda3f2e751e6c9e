Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace EntityClasses

	''' <summary>Entity base class which represents the base class for the entity 'StockWasteDetail'. <br/><br/></summary>
	<Serializable()> _
	Public MustInherit Class StockWasteDetailEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _inventoryItem As InventoryItemEntity
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean
		Private WithEvents _stockWaste As StockWasteEntity
		Private _alwaysFetchStockWaste, _alreadyFetchedStockWaste, _stockWasteReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>
		''' Runs once per type before first use, so the dictionaries below are shared by all
		''' instances.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
#End Region


		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="strStockWasteId">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="intLineNo">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		Public Sub New(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32)
			Me.InitClassFetch(strStockWasteId, intLineNo, Nothing, Nothing)
		End Sub
		

		

		''' <summary>CTor</summary>
		''' <param name="strStockWasteId">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="intLineNo">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strStockWasteId, intLineNo, Nothing, prefetchPathToUse)
		End Sub
		

		
		''' <summary>CTor</summary>
		''' <param name="strStockWasteId">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="intLineNo">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="validator">The custom validator object for this StockWasteDetailEntity</param>
		Public Sub New(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator)
			Me.InitClassFetch(strStockWasteId, intLineNo, validator, Nothing)
		End Sub
				

		''' <summary>CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
	
			' Event handlers are not serialized, so the AfterSave subscription is attached again
			' for each related entity that came back.
			_inventoryItem = CType(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			If Not _inventoryItem Is Nothing Then
				AddHandler _inventoryItem.AfterSave, AddressOf OnEntityAfterSave
			End If
			_inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			_alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			_alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")
			_stockWaste = CType(info.GetValue("_stockWaste", GetType(StockWasteEntity)), StockWasteEntity)
			If Not _stockWaste Is Nothing Then
				AddHandler _stockWaste.AfterSave, AddressOf OnEntityAfterSave
			End If
			_stockWasteReturnsNewIfNotFound = info.GetBoolean("_stockWasteReturnsNewIfNotFound")
			_alwaysFetchStockWaste = info.GetBoolean("_alwaysFetchStockWaste")
			_alreadyFetchedStockWaste = info.GetBoolean("_alreadyFetchedStockWaste")

			' This runs last, after the related entities and flags are restored. Field and
			' persistence info come from the shared provider singletons, not from the stream.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub
		
		''' <summary> Performs the desync setup when a navigator has changed its FK fields (and optionally also its related entity).</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' no foreach needed, only a few or 1 field is / are used in a PK/FK relation
			Select Case fieldIndex
				Case CType(StockWasteDetailFieldIndex.StrStockWasteId, Integer)
					' The header key changed, so the cached StockWaste no longer matches it. It is
					' detached with a signal but without resetting StrStockWasteId, which already
					' holds the new value. The cleared flag makes the next read load the header
					' for the new key.
					DesetupSyncStockWaste(True, False)
					Me._alreadyFetchedStockWaste = False
				Case CType(StockWasteDetailFieldIndex.StrProductId, Integer)
					' Same for the product: a new StrProductId drops the cached InventoryItem and
					' forces a reload on the next read.
					DesetupSyncInventoryItem(True, False)
					Me._alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary>Returns the InheritanceInfoProvider instance of the project this Entity instance is located in.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


		''' <summary>Method called from the Fetch routine to prefetch data into the context</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, a related entity counts as fetched exactly when one was present.
			' An absent one is still lazy loaded on the first read.
			Me._alreadyFetchedInventoryItem = (Not (Me._inventoryItem Is Nothing))
			Me._alreadyFetchedStockWaste = (Not (Me._stockWaste Is Nothing))
		End Sub
		
		''' <summary>Obtains all the relations for the field with the fieldname fieldName available in the entity. If the field is an entity field, all its relations are returned. If the field is an FK field, the relations to the targets it targets. The relations returned
		'''  can be used for example to span a bucket of elements related to this entity in a preftech path.</summary>
		''' <param name="fieldName">Name of the field for which the relations have to be obtained.</param>
		''' <returns>RelationCollection with |0..n| Relation objects which represent the relations the field points to.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return StockWasteDetailEntityBase.GetRelationsForField(fieldName)
		End Function
		
		''' <summary>Obtains all the relations for the field with the fieldname fieldName of entity type StockWasteDetailEntity. If the field is an entity field, all its relations are returned. If the field is an FK field, the relations to the targets it targets. The relations returned
		'''  can be used for example to span a bucket of elements of the type of this entity in a preftech path.</summary>
		''' <param name="fieldName">Name of the field for which the relations have to be obtained.</param>
		''' <returns>RelationCollection with |0..n| Relation objects which represent the relations the field points to.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' An unknown field name returns an empty collection rather than throwing.
			Select Case fieldName
				Case "InventoryItem"
					toReturn.Add(StockWasteDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId)
				Case "StockWaste"
					toReturn.Add(StockWasteDetailEntityBase.Relations.StockWasteEntityUsingStrStockWasteId)
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toAdd As IEntity = Nothing
			toAdd = Nothing
			' A line marked for deletion is written without its related entities, but the three
			' flags are still written. After deserialization the reference is then Nothing while
			' AlreadyFetched may be True. In that case the getter returns Nothing unless
			' forceFetch or AlwaysFetch is set.
			If Not Me.MarkedForDeletion Then
				toAdd = Me._inventoryItem
			End If
			' Each key name must match the name read in the deserialization constructor exactly.
			' Renaming one on either side breaks reading of streams written before the change.
			info.AddValue("_inventoryItem", toAdd)
			info.AddValue("_inventoryItemReturnsNewIfNotFound", _inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", _alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", _alreadyFetchedInventoryItem)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._stockWaste
			End If
			info.AddValue("_stockWaste", toAdd)
			info.AddValue("_stockWasteReturnsNewIfNotFound", _stockWasteReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchStockWaste", _alwaysFetchStockWaste)
			info.AddValue("_alreadyFetchedStockWaste", _alreadyFetchedStockWaste)

			' Base data is written last, while the deserialization constructor reads it first
			' through MyBase.New. This works because SerializationInfo is looked up by name, not
			' by order.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "InventoryItem"
					' The flag is set before the assignment, so the binding treats the entity as
					' already fetched and the getter won't query for it. Unknown property names
					' are ignored.
					Me._alreadyFetchedInventoryItem = True
					Me.InventoryItem = CType(entity, InventoryItemEntity)
				Case "StockWaste"
					Me._alreadyFetchedStockWaste = True
					Me.StockWaste = CType(entity, StockWasteEntity)
			End Select
		End Sub

		''' <summary>Binds the related entity to this entity.</summary>
		''' <param name="relatedEntity">Entity to bind</param>
		''' <param name="fieldName">Name of the field the entity is bound to.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Unknown field names are ignored without error.
			Select Case fieldName
				Case "InventoryItem"
					SetupSyncInventoryItem(relatedEntity)
				Case "StockWaste"
					SetupSyncStockWaste(relatedEntity)
			End Select
		End Sub

		''' <summary>Unbinds the related entity from this entity.</summary>
		''' <param name="relatedEntity">Entity to unbind</param>
		''' <param name="fieldName">Name of the field the entity is bound to.</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "InventoryItem"
					' Unlike the FK-change path, this resets StrProductId and sends no signal to
					' the related entity.
					DesetupSyncInventoryItem(False, True)
				Case "StockWaste"
					' Resets StrStockWasteId and sends no signal to the related entity.
					DesetupSyncStockWaste(False, True)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity.</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' No related entity depends on a detail line, so this list is always empty.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on.</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			' These are the two entities this row's foreign keys point at. Unset references are
			' left out, so the list holds zero to two entries.
			If Not Me._inventoryItem Is Nothing Then
				toReturn.Add(Me._inventoryItem)
			End If
			If Not Me._stockWaste Is Nothing Then
				toReturn.Add(Me._stockWaste)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity holds no 1:n collections, so the list is always empty.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockWasteId">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="intLineNo">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32) As Boolean
			Return FetchUsingPK(strStockWasteId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockWasteId">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="intLineNo">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strStockWasteId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockWasteId">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="intLineNo">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strStockWasteId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockWasteId">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="intLineNo">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strStockWasteId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' This uses the current in-memory key values. If StrStockWasteId or IntLineNo was
			' changed and not saved, it loads that other row instead.
			Return Fetch(Me.StrStockWasteId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As StockWasteDetailFieldIndex) As Boolean
			' This reports the null state as loaded from storage, unaffected by values set since
			' then. TestCurrentFieldValueForNull covers the current value.
			Return CType(Me.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As StockWasteDetailFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the StockWasteDetailEntity</summary>
		''' <returns>List of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New StockWasteDetailRelations().GetAllRelations()
		End Function

		''' <summary> Retrieves the related entity of type 'InventoryItem', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem() As InventoryItemEntity
			Return GetSingleInventoryItem(false)
		End Function 

		''' <summary> Retrieves the related entity of type 'InventoryItem', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">When set to true, the related entity is always refetched from the database, instead of using the associated object cache</param>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem(ByVal forceFetch As Boolean) As InventoryItemEntity
			' Reads are skipped while serializing, deserializing or in a designer, so writing or
			' reading the object graph never queries the database. In those states the cached
			' reference is returned as is.
			If ( (Not Me._alreadyFetchedInventoryItem) OR forceFetch OR _alwaysFetchInventoryItem) AndAlso  Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' When lazy loading is refused, no query runs and fetchResult stays False. The
				' branch below then only decides what to cache.
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(StockWasteDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId)
				Dim newEntity As InventoryItemEntity = New InventoryItemEntity()
				If (Me.ParticipatesInTransaction) Then
					' The probe entity joins this entity's transaction, so the read runs inside
					' the same transaction. It is removed again below when nothing was found.
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult as Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrProductId)
				End If
				If fetchResult Then
					If Me.ActiveContext IsNot Nothing Then
						' The context hands back the instance it already tracks for this key, so
						' within one context a product row maps to one object.
						newEntity = Me.ActiveContext.Get(newEntity)
					End If
					Me.InventoryItem = newEntity
				Else		
					If _inventoryItemReturnsNewIfNotFound Then
						' This is equivalent to performLazyLoading OrElse _inventoryItem Is
						' Nothing. After a real miss, the cached entity is replaced by an empty
						' new one. When no query ran, an existing reference is kept and the empty
						' one only fills a gap.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._inventoryItem Is Nothing) Then
							Me.InventoryItem = newEntity
						End If
					Else
						' With ReturnsNewIfNotFound set to False, a miss clears the reference and
						' the getter returns Nothing.
						Me.InventoryItem = Nothing
					End If
				End If
				' A miss leaves the flag False, so every later read queries again until a row is
				' found or the flag is set by hand.
				Me._alreadyFetchedInventoryItem = fetchResult
				' Remove newly created entity
				If Me.ParticipatesInTransaction AndAlso Not fetchResult
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._inventoryItem
		End Function
		
		''' <summary> Retrieves the related entity of type 'StockWaste', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'StockWasteEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleStockWaste() As StockWasteEntity
			Return GetSingleStockWaste(false)
		End Function 

		''' <summary> Retrieves the related entity of type 'StockWaste', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">When set to true, the related entity is always refetched from the database, instead of using the associated object cache</param>
		''' <returns>A fetched entity of type 'StockWasteEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleStockWaste(ByVal forceFetch As Boolean) As StockWasteEntity
			' Same lazy-load rules as GetSingleInventoryItem, keyed on StrStockWasteId instead of
			' StrProductId.
			If ( (Not Me._alreadyFetchedStockWaste) OR forceFetch OR _alwaysFetchStockWaste) AndAlso  Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(StockWasteDetailEntityBase.Relations.StockWasteEntityUsingStrStockWasteId)
				Dim newEntity As StockWasteEntity = New StockWasteEntity()
				If (Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult as Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrStockWasteId)
				End If
				If fetchResult Then
					If Me.ActiveContext IsNot Nothing Then
						newEntity = Me.ActiveContext.Get(newEntity)
					End If
					Me.StockWaste = newEntity
				Else		
					If _stockWasteReturnsNewIfNotFound Then
						' Equivalent to performLazyLoading OrElse _stockWaste Is Nothing, as for
						' the product.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._stockWaste Is Nothing) Then
							Me.StockWaste = newEntity
						End If
					Else
						Me.StockWaste = Nothing
					End If
				End If
				' A missing header leaves the flag False, so the next read queries again.
				Me._alreadyFetchedStockWaste = fetchResult
				' Remove newly created entity
				If Me.ParticipatesInTransaction AndAlso Not fetchResult
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._stockWaste
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._inventoryItem Is Nothing Then
				Me._inventoryItem.ActiveContext = Me.ActiveContext
			End If
			If Not Me._stockWaste Is Nothing Then
				Me._stockWaste.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As StockWasteDetailDAO = CType(CreateDAOInstance(), StockWasteDetailDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As StockWasteDetailDAO = CType(CreateDAOInstance(), StockWasteDetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As StockWasteDetailDAO = CType(CreateDAOInstance(), StockWasteDetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' This is called from the constructors, so an override runs before the derived class's
			' own constructor body has executed.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockWasteDetailEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			' Transactions started by this entity use the project's own Transaction class with the
			' given isolation level.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets the inner data of the related entities, per related member name.</summary>
		''' <returns>Dictionary with per name the related referenced data element</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("InventoryItem", Me._inventoryItem)
			toReturn.Add("StockWaste", Me._stockWaste)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strStockWasteId">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="intLineNo">PK value for StockWasteDetail which data should be fetched into this StockWasteDetail object</param>
		''' <param name="validatorToUse">The validator object for this StockWasteDetailEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32, ByVal validatorToUse As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validatorToUse
			' Members are reset before the fetch. A prefetch path that fills InventoryItem or
			' StockWaste during Fetch is therefore kept, not wiped afterwards.
			InitClassMembers()
			Me.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strStockWasteId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' A key with no matching row leaves the entity marked new instead of failing. Callers
			' of the key constructors must check IsNew to tell a loaded line from an empty one.
			Me.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_inventoryItem = Nothing
			' The default is True. A product key with no matching row therefore makes the getter
			' return an empty new entity rather than Nothing.
			_inventoryItemReturnsNewIfNotFound = True
			_alwaysFetchInventoryItem = False
			_alreadyFetchedInventoryItem = False
			_stockWaste = Nothing
			' Also True by default, so a header key with no row yields an empty new
			' StockWasteEntity.
			_stockWasteReturnsNewIfNotFound = True
			_alwaysFetchStockWaste = False
			_alreadyFetchedStockWaste = False

			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			' Keys are the entity field names. Each field gets its own empty dictionary, so a
			' lookup by any of these names succeeds.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Custom Properties hashtable per field * also initialize field hashtables
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrStockWasteId", fieldHashtable)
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
		
#Region "Custom Methods"
		''' <summary> Removes the sync logic for member _inventoryItem</summary>
		''' <param name="signalRelatedEntity">If set to true, event handlers are signalled.</param>
		''' <param name="resetFKFields">Controls how the related entity is desync'ed with this entity when it is different than the one currently related. If set to true, it will also reset the FK fields pointing to the related entity.
		''' If false, it won't. In both cases the entity will be desync'ed.</param>
		Private Sub DesetupSyncInventoryItem(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' A new delegate for the same method and target compares equal to the one added when
			' binding, so this removes the handler that SetupSyncInventoryItem registered.
			Me.PerformDesetupSyncRelatedEntity( _
					Me._inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", _
					StockWasteDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, True, signalRelatedEntity, _
					"StockWasteDetail", resetFKFields, New Integer(){ CInt(StockWasteDetailFieldIndex.StrProductId) } )
			' The field is cleared only after the call above, which needs the old reference to
			' unsubscribe.
			Me._inventoryItem = Nothing
		End Sub
		
		''' <summary> setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncInventoryItem(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing. Otherwise the old one is detached,
			' with its FK field reset, before the new one is bound.
			If Not Object.ReferenceEquals(Me._inventoryItem, relatedEntity) Then		
				DesetupSyncInventoryItem(True, True)
				Me._inventoryItem = CType(relatedEntity, InventoryItemEntity)
				' The fetched flag is passed on as it stands. SetRelatedEntityProperty sets it to
				' True before assigning, so prefetched entities bind as already fetched.
				Me.PerformSetupSyncRelatedEntity( Me._inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", StockWasteDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, True, Me._alreadyFetchedInventoryItem, New String(){  } )
			End If
		End Sub
		
		''' <summary> Handles property changed events of related entity of type 'InventoryItem'. These events are only handled if the relatedEntity was set and didn't got unset by the event firing.</summary>
		''' <remarks></remarks>
		Private Sub OnInventoryItemPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' no action
			End Select
		End Sub
		
		''' <summary> Removes the sync logic for member _stockWaste</summary>
		''' <param name="signalRelatedEntity">If set to true, event handlers are signalled.</param>
		''' <param name="resetFKFields">Controls how the related entity is desync'ed with this entity when it is different than the one currently related. If set to true, it will also reset the FK fields pointing to the related entity.
		''' If false, it won't. In both cases the entity will be desync'ed.</param>
		Private Sub DesetupSyncStockWaste(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
					Me._stockWaste, New PropertyChangedEventHandler(AddressOf OnStockWastePropertyChanged), "StockWaste", _
					StockWasteDetailEntityBase.Relations.StockWasteEntityUsingStrStockWasteId, True, signalRelatedEntity, _
					"StockWasteDetail", resetFKFields, New Integer(){ CInt(StockWasteDetailFieldIndex.StrStockWasteId) } )
			' Cleared after the call above for the same reason as _inventoryItem.
			Me._stockWaste = Nothing
		End Sub
		
		''' <summary> setups the sync logic for member _stockWaste</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncStockWaste(ByVal relatedEntity As IEntity)
			' Same rule as for the product: the same instance is a no-op, and a different one is
			' bound only after the old one is detached and StrStockWasteId is reset.
			If Not Object.ReferenceEquals(Me._stockWaste, relatedEntity) Then		
				DesetupSyncStockWaste(True, True)
				Me._stockWaste = CType(relatedEntity, StockWasteEntity)
				Me.PerformSetupSyncRelatedEntity( Me._stockWaste, New PropertyChangedEventHandler(AddressOf OnStockWastePropertyChanged), "StockWaste", StockWasteDetailEntityBase.Relations.StockWasteEntityUsingStrStockWasteId, True, Me._alreadyFetchedStockWaste, New String(){  } )
			End If
		End Sub
		
		''' <summary> Handles property changed events of related entity of type 'StockWaste'. These events are only handled if the relatedEntity was set and didn't got unset by the event firing.</summary>
		''' <remarks></remarks>
		Private Sub OnStockWastePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' no action
			End Select
		End Sub
		

		''' <summary>Fetches the contents of this StockWasteDetailEntity from persistent storage having the primary key(s) specified by the parameters</summary>
		Private Function Fetch(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				
				Dim dao As IDao = Me.CreateDAOInstance()
				' Fields are addressed by position here, not by name. Indices 1 and 2 must be the
				' two key fields in the order of the parameters, or FetchExisting looks up the
				' wrong columns. The values are written with ForcedCurrentValueWrite, which skips
				' the checks that SetValue applies.
				CType(Me.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strStockWasteId)
				CType(Me.Fields(2), IEntityFieldCore).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Only a row actually found yields True. A key with no row returns False without
				' throwing.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' This runs even when FetchExisting throws, so every OnFetch is matched by an
				' OnFetchComplete.
				OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates the DAO instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateStockWasteDetailDAO()
		End Function
		
#End Region

#Region "Class Property Declarations"

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>Factory to create entities of the type of this entity, or in the related hierarchy of this entity.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New StockWasteDetailEntityFactory() 
		End Function

		''' <summary>Gets a new instance of the RelationFactory to produce relations for this entity and its related entities</summary>
		Public Overloads Shared ReadOnly Property Relations() As StockWasteDetailRelations
			Get
				' Each access builds a new StockWasteDetailRelations object.
				Return New StockWasteDetailRelations()
			End Get 
		End Property
		
		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties as Dictionary(Of String, String)
			Get 
				Return _customProperties
			End Get
		End Property
		
		''' <summary> The prefetch path element creator for the n:1 related entity InventoryItem</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement
			Get
				' Index 0 relies on GetRelationsForField returning exactly one relation for
				' "InventoryItem". If that case name changes, this throws.
				Return new PrefetchPathElement(New InventoryItemCollection(), _
					CType(GetRelationsForField("InventoryItem")(0), IEntityRelation), _
					CInt(LORLETO.MelvoLor.DAL.EntityType.StockWasteDetailEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.InventoryItemEntity), 0, nothing, nothing, nothing, "InventoryItem", RelationType.ManyToOne)
			End Get
		End Property
		
		''' <summary> The prefetch path element creator for the n:1 related entity StockWaste</summary>
		Public Shared ReadOnly Property PrefetchPathStockWaste() As IPrefetchPathElement
			Get
				' Index 0 relies on the "StockWaste" case in GetRelationsForField.
				Return new PrefetchPathElement(New StockWasteCollection(), _
					CType(GetRelationsForField("StockWaste")(0), IEntityRelation), _
					CInt(LORLETO.MelvoLor.DAL.EntityType.StockWasteDetailEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.StockWasteEntity), 0, nothing, nothing, nothing, "StockWaste", RelationType.ManyToOne)
			End Get
		End Property
		
		''' <summary>Returns the name of the Entity. </summary>
		<Browsable(false), XmlIgnore()>  _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "StockWasteDetailEntity"
			End Get
		End Property
		
		''' <summary> The custom properties for this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' Returns the shared type-level dictionary, so a change made through one instance
				' is seen by all.
				Return CustomProperties
			End Get
		End Property
		
		''' <summary> The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Also the shared dictionary, not a per-instance copy.
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity StockWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "StockWasteDetail"."CntId".<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 4.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property CntId As System.Int32
			Get
				Return CInt(GetValue(CInt(StockWasteDetailFieldIndex.CntId), True))
			End Get
			Set
				SetValue(CInt(StockWasteDetailFieldIndex.CntId), value, True)
			End Set
		End Property

		''' <summary>The StrStockWasteId property of the Entity StockWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "StockWasteDetail"."StrStockWasteId".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false<br/>Referenced table property: StockWaste</remarks>
		Public Overridable Property StrStockWasteId As System.String
			Get
				Return CStr(GetValue(CInt(StockWasteDetailFieldIndex.StrStockWasteId), True))
			End Get
			Set
				SetValue(CInt(StockWasteDetailFieldIndex.StrStockWasteId), value, True)
			End Set
		End Property

		''' <summary>The IntLineNo property of the Entity StockWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "StockWasteDetail"."IntLineNo".<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 4.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false</remarks>
		Public Overridable Property IntLineNo As System.Int32
			Get
				Return CInt(GetValue(CInt(StockWasteDetailFieldIndex.IntLineNo), True))
			End Get
			Set
				SetValue(CInt(StockWasteDetailFieldIndex.IntLineNo), value, True)
			End Set
		End Property

		''' <summary>The IntSort property of the Entity StockWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "StockWasteDetail"."IntSort".<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 4.<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property IntSort As System.Int32
			Get
				' The table column allows NULL, but the property is a plain Int32.
				Return CInt(GetValue(CInt(StockWasteDetailFieldIndex.IntSort), True))
			End Get
			Set
				SetValue(CInt(StockWasteDetailFieldIndex.IntSort), value, True)
			End Set
		End Property

		''' <summary>The StrProductId property of the Entity StockWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "StockWasteDetail"."StrProductId".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/>Referenced table property: InventoryItem</remarks>
		Public Overridable Property StrProductId As System.String
			Get
				Return CStr(GetValue(CInt(StockWasteDetailFieldIndex.StrProductId), True))
			End Get
			Set
				SetValue(CInt(StockWasteDetailFieldIndex.StrProductId), value, True)
			End Set
		End Property

		''' <summary>The StrUnitAbbreviation property of the Entity StockWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "StockWasteDetail"."StrUnitAbbreviation".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property StrUnitAbbreviation As System.String
			Get
				Return CStr(GetValue(CInt(StockWasteDetailFieldIndex.StrUnitAbbreviation), True))
			End Get
			Set
				SetValue(CInt(StockWasteDetailFieldIndex.StrUnitAbbreviation), value, True)
			End Set
		End Property

		''' <summary>The DecQty property of the Entity StockWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "StockWasteDetail"."DecQty".<br/>Table field type characteristics (type, precision, scale, length): Float, 0, 0, 8.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property DecQty As System.Double
			Get
				' Float columns map to Double, so quantities and prices are binary fractions. For
				' example, 0.1 added three times gives 0.30000000000000004, not 0.3.
				Return CDbl(GetValue(CInt(StockWasteDetailFieldIndex.DecQty), True))
			End Get
			Set
				SetValue(CInt(StockWasteDetailFieldIndex.DecQty), value, True)
			End Set
		End Property

		''' <summary>The DecCostPrice property of the Entity StockWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "StockWasteDetail"."DecCostPrice".<br/>Table field type characteristics (type, precision, scale, length): Float, 0, 0, 8.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property DecCostPrice As System.Double
			Get
				' Same Double representation as DecQty. A quantity of 3 at a cost price of 0.1
				' multiplies to 0.30000000000000004.
				Return CDbl(GetValue(CInt(StockWasteDetailFieldIndex.DecCostPrice), True))
			End Get
			Set
				SetValue(CInt(StockWasteDetailFieldIndex.DecCostPrice), value, True)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'InventoryItemEntity' which has a n:1 relation to this entity (many-to-one). If this entity is needed but not present, it will be fetched from the persistent storage.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				Return GetSingleInventoryItem(False)
			End Get 
			Set
				' During deserialization the member is bound directly. Otherwise this entity does
				' not bind itself: it asks the related entity to set or unset the relation under
				' the name "StockWasteDetail".
				If Me.IsDeserializing Then
					SetupSyncInventoryItem(value)
				Else
					' Setting Nothing when nothing is held, or assigning the instance already
					' held, changes nothing.
					If value Is Nothing
						' reset entity:
						If Me._inventoryItem IsNot Nothing Then
							Me._inventoryItem.UnsetRelatedEntity(Me, "StockWasteDetail")						
						End If
					Else
						If value IsNot Me._inventoryItem
							CType(value, IEntity).SetRelatedEntity(Me, "StockWasteDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for the n:1 related entity of type 'InventoryItemEntity', and hence determines whether it has to be fetched from the database when the property is read. This property is not visible in databinding contexts.<br/><br/></summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return _alwaysFetchInventoryItem
			End Get 
			Set
				_alwaysFetchInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which indicates whether the property which holds a reference to the related entity of type 'InventoryItemEntity' was already fetched from the persistent storage. This property is not visible in databinding contexts.<br/><br/></summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return _alreadyFetchedInventoryItem
			End Get 
			Set
				' Only a switch from True to False drops the cached reference, so the next read
				' goes to the database. Setting True keeps whatever is cached, even Nothing.
				If _alreadyFetchedInventoryItem AndAlso Not value Then
					' reset the property to its default value
					Me._inventoryItem = Nothing
				End If
				_alreadyFetchedInventoryItem = Value
			End Set
		End Property

		''' <summary>Gets / sets the field which determines whether to return a new instance if fetching the related entity of type 'InventoryItem' resulted in an empty set. By default this is set to true. This property is not visible in databinding contexts.<br/><br/></summary>
		<Browsable(False)> _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean
			Get
				Return _inventoryItemReturnsNewIfNotFound
			End Get
			Set
				_inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'StockWasteEntity' which has a n:1 relation to this entity (many-to-one). If this entity is needed but not present, it will be fetched from the persistent storage.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property StockWaste() As StockWasteEntity
			Get
				Return GetSingleStockWaste(False)
			End Get 
			Set
				' Same rules as the InventoryItem setter.
				If Me.IsDeserializing Then
					SetupSyncStockWaste(value)
				Else
					If value Is Nothing
						' reset entity:
						If Me._stockWaste IsNot Nothing Then
							Me._stockWaste.UnsetRelatedEntity(Me, "StockWasteDetail")						
						End If
					Else
						If value IsNot Me._stockWaste
							CType(value, IEntity).SetRelatedEntity(Me, "StockWasteDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for the n:1 related entity of type 'StockWasteEntity', and hence determines whether it has to be fetched from the database when the property is read. This property is not visible in databinding contexts.<br/><br/></summary>
		<Browsable(False)> _
		Public Property AlwaysFetchStockWaste() As Boolean
			Get
				Return _alwaysFetchStockWaste
			End Get 
			Set
				_alwaysFetchStockWaste = value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag which indicates whether the property which holds a reference to the related entity of type 'StockWasteEntity' was already fetched from the persistent storage. This property is not visible in databinding contexts.<br/><br/></summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedStockWaste() As Boolean
			Get
				Return _alreadyFetchedStockWaste
			End Get 
			Set
				' Same rule as AlreadyFetchedInventoryItem.
				If _alreadyFetchedStockWaste AndAlso Not value Then
					' reset the property to its default value
					Me._stockWaste = Nothing
				End If
				_alreadyFetchedStockWaste = Value
			End Set
		End Property

		''' <summary>Gets / sets the field which determines whether to return a new instance if fetching the related entity of type 'StockWaste' resulted in an empty set. By default this is set to true. This property is not visible in databinding contexts.<br/><br/></summary>
		<Browsable(False)> _
		Public Property StockWasteReturnsNewIfNotFound() As Boolean
			Get
				Return _stockWasteReturnsNewIfNotFound
			End Get
			Set
				_stockWasteReturnsNewIfNotFound = value
			End Set
		End Property	

		''' <summary>Returns a value indicating how this Entity type is used in the Inheritance Hierarchy it is part of (if any), and if so, which role it fulfills</summary>
		<Browsable(false), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property
		
		''' <summary>Returns a value indicating if the entity is a subtype of another type</summary>
		<Browsable(false), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property		

		''' <summary>Returns the value of the EntityType enum for the type 'StockWasteDetailEntity'.</summary>
		<Browsable(false), XmlIgnore> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get 
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.StockWasteDetailEntity) 
			End Get
		End Property
#End Region

		''' <summary>Holds the names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These names must match the strings used in the Select Case branches and in
			''' GetRelatedData.
			''' </summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"
			Public Shared ReadOnly StockWaste As String = "StockWaste"

			''' <summary>
			''' The private constructor stops the class from being instantiated; it only holds
			''' shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
		
	End Class
End Namespace
