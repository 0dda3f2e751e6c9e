Option Strict Off
Option Explicit On
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'UnitOfMeasurement'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class UnitOfMeasurementEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _inventoryItem As InventoryItemCollection
		''' <summary>
		''' Each related collection keeps two flags. AlwaysFetch forces a query on every access, and
		''' AlreadyFetched records whether the collection has been loaded.
		''' </summary>
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem As Boolean
		Private WithEvents _categoryCollectionViaInventoryItem As CategoryCollection
		Private _alwaysFetchCategoryCollectionViaInventoryItem, _alreadyFetchedCategoryCollectionViaInventoryItem As Boolean
		Private WithEvents _manufacturerCollectionViaInventoryItem As ManufacturerCollection
		Private _alwaysFetchManufacturerCollectionViaInventoryItem, _alreadyFetchedManufacturerCollectionViaInventoryItem As Boolean
		''' <summary>
		''' These dictionaries are Shared, so a change made through any instance is seen by every
		''' UnitOfMeasurement entity.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Initializes the class members</summary>
		Shared Sub New()
			' The shared dictionaries are filled once per type, before any instance exists. All
			' instances then see the same tables.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>Default constructor. </summary>
		Public Sub New()
			MyBase.New()
			Me.InitClassEmpty(nothing)

		End Sub


	
		''' <summary>Constructor</summary>
		''' <param name="strUnitOfMeasurement">PK value for UnitOfMeasurement which data should be fetched into this UnitOfMeasurement object</param>
		Public Sub New(ByVal strUnitOfMeasurement As String)
			MyBase.New()
			Me.InitClassFetch(strUnitOfMeasurement, nothing, nothing)
		End Sub
			
		''' <summary>Constructor</summary>
		''' <param name="strUnitOfMeasurement">PK value for UnitOfMeasurement which data should be fetched into this UnitOfMeasurement object</param>
		Public Sub New(ByVal strUnitOfMeasurement As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			Me.InitClassFetch(strUnitOfMeasurement, nothing, prefetchPathToUse)						 

		End Sub
		
		''' <summary>Constructor</summary>
		''' <param name="strUnitOfMeasurement">PK value for UnitOfMeasurement which data should be fetched into this UnitOfMeasurement object</param>''' <param name="validator">The custom validator object for this UnitOfMeasurementEntity</param>
		Public Sub New(ByVal strUnitOfMeasurement As String, ByVal validator As IValidator)
			MyBase.New()
			Me.InitClassFetch(strUnitOfMeasurement, validator, nothing)						 

		End Sub

		''' <summary>Protected constructor for deserialization.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' These keys must match the names written in GetObjectData exactly, or GetValue throws
			' during deserialization.
			_inventoryItem = CType(info.GetValue("_inventoryItem", GetType(InventoryItemCollection)), InventoryItemCollection)
			    _alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			    _alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")

			_categoryCollectionViaInventoryItem = CType(info.GetValue("_categoryCollectionViaInventoryItem", GetType(CategoryCollection)), CategoryCollection)
			    _alwaysFetchCategoryCollectionViaInventoryItem = info.GetBoolean("_alwaysFetchCategoryCollectionViaInventoryItem")
			    _alreadyFetchedCategoryCollectionViaInventoryItem = info.GetBoolean("_alreadyFetchedCategoryCollectionViaInventoryItem")

			_manufacturerCollectionViaInventoryItem = CType(info.GetValue("_manufacturerCollectionViaInventoryItem", GetType(ManufacturerCollection)), ManufacturerCollection)
			    _alwaysFetchManufacturerCollectionViaInventoryItem = info.GetBoolean("_alwaysFetchManufacturerCollectionViaInventoryItem")
			    _alreadyFetchedManufacturerCollectionViaInventoryItem = info.GetBoolean("_alreadyFetchedManufacturerCollectionViaInventoryItem")

			' This runs after the collections are restored, so the base fixup sees the whole
			' restored object.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Performs a desync action for a foreign key change.</summary>
		''' <param name="fieldIndex">field which is changing which triggers the desync</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim converted = CType(fieldIndex, UnitOfMeasurementFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub




		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
	
		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML the fetch flags are not taken from the stream but rebuilt from the
			' contents. An empty collection counts as not fetched, so the next property read
			' queries the database.
			_alreadyFetchedInventoryItem = (_inventoryItem.Count > 0)
			_alreadyFetchedCategoryCollectionViaInventoryItem = (_categoryCollectionViaInventoryItem.Count > 0)
			_alreadyFetchedManufacturerCollectionViaInventoryItem = (_manufacturerCollectionViaInventoryItem.Count > 0)

			' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixups
			' __LLBLGENPRO_USER_CODE_REGION_END		
		End Sub

		''' <summary> Gets the relations for the field which holds the entity on the opposite side, which is of a different type
		''' than the current entity. It returns the relations in the direction to get the entity on the other side, the related 
		''' entity. For example from PersonEntity, fieldName CustomerEntity will return the relation from Person to Customer. 
		''' </summary>
		''' <param name="fieldName">Name of the field of the type of the opposite entity used to fetch the opposite entity.</param>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function
            
		''' <summary> Gets the relations for the field which holds the entity on the opposite side, which is of a different type
		''' than the current entity. It returns the relations in the direction to get the entity on the other side, the related 
		''' entity. For example from PersonEntity, fieldName CustomerEntity will return the relation from Person to Customer. 
		''' </summary>
		''' <param name="fieldName">Name of the field of the type of the opposite entity used to fetch the opposite entity.</param>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' A new collection is built on every call, so callers can add to or alias the result
			' without affecting other callers.
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				Case "InventoryItem"
					toReturn.Add(Relations.InventoryItemEntityUsingStrUnitOfMeasurement)
				Case "CategoryCollectionViaInventoryItem"
					' The unit side is aliased "UnitOfMeasurementEntity__" and the item side
					' "InventoryItem_". The filters in the GetMulti*ViaInventoryItem methods refer
					' to these exact strings.
					toReturn.Add(Relations.InventoryItemEntityUsingStrUnitOfMeasurement, "UnitOfMeasurementEntity__", "InventoryItem_", JoinHint.None)
					' The end alias is empty, so the category table joins unaliased as the entity
					' the collection itself fetches.
					toReturn.Add(InventoryItemEntityBase.Relations.CategoryEntityUsingStrProductCategory, "InventoryItem_", String.Empty, JoinHint.None)
				Case "ManufacturerCollectionViaInventoryItem"
					toReturn.Add(Relations.InventoryItemEntityUsingStrUnitOfMeasurement, "UnitOfMeasurementEntity__", "InventoryItem_", JoinHint.None)
					' As with categories, the item alias "InventoryItem_" links this hop to the
					' previous one, and the manufacturer side stays unaliased.
					toReturn.Add(InventoryItemEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "InventoryItem_", String.Empty, JoinHint.None)
				' An unknown field name returns an empty relation collection rather than throwing.
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim relatedEntity As IEntity = Nothing
			Dim toAdd As IEntityCollection = Nothing

			toAdd = Nothing
			' An entity marked for deletion writes Nothing for its related collections, so the
			' items are not carried across serialization. The fetch flags are still written as
			' they are.
			If Not Me.MarkedForDeletion Then
				toAdd = _inventoryItem
			End If
			info.AddValue("_inventoryItem", toAdd)
			info.AddValue("_alwaysFetchInventoryItem", _alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", _alreadyFetchedInventoryItem)

			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _categoryCollectionViaInventoryItem
			End If
			info.AddValue("_categoryCollectionViaInventoryItem", toAdd)
			info.AddValue("_alwaysFetchCategoryCollectionViaInventoryItem", _alwaysFetchCategoryCollectionViaInventoryItem)
			info.AddValue("_alreadyFetchedCategoryCollectionViaInventoryItem", _alreadyFetchedCategoryCollectionViaInventoryItem)

			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _manufacturerCollectionViaInventoryItem
			End If
			info.AddValue("_manufacturerCollectionViaInventoryItem", toAdd)
			info.AddValue("_alwaysFetchManufacturerCollectionViaInventoryItem", _alwaysFetchManufacturerCollectionViaInventoryItem)
			info.AddValue("_alreadyFetchedManufacturerCollectionViaInventoryItem", _alreadyFetchedManufacturerCollectionViaInventoryItem)

			' The base class writes its own state after this class has added its collections and
			' flags.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
            Select Case propertyName
				Case "InventoryItem"
					' The flag is set before the Add, and also when entity is Nothing. This order
					' matters because Me.InventoryItem calls GetMultiInventoryItem, which would
					' query the database again if the flag were still False. Setting it even for
					' Nothing means an empty prefetch result still counts as fetched.
					_alreadyFetchedInventoryItem = True
					If Not (entity Is Nothing) Then
						Me.InventoryItem.Add(CType(entity, InventoryItemEntity))
					End If

				Case "CategoryCollectionViaInventoryItem"
					_alreadyFetchedCategoryCollectionViaInventoryItem = True
					If Not (entity Is Nothing) Then
						Me.CategoryCollectionViaInventoryItem.Add(CType(entity, CategoryEntity))
					End If

				Case "ManufacturerCollectionViaInventoryItem"
					_alreadyFetchedManufacturerCollectionViaInventoryItem = True
					If Not (entity Is Nothing) Then
						Me.ManufacturerCollectionViaInventoryItem.Add(CType(entity, ManufacturerEntity))
					End If

				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
            Select Case fieldName
				Case "InventoryItem"
					' Only InventoryItem is handled here. It adds to the field directly rather
					' than through the property, so no lazy fetch is triggered. Any other name is
					' ignored.
					_inventoryItem.Add(DirectCast(relatedEntity, InventoryItemEntity))
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "InventoryItem"
					' Only InventoryItem members can be removed through this path. Other names are
					' ignored.
					MyBase.PerformRelatedEntityRemoval(_inventoryItem, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entities which depend on this entity (so which have an FK to this entity, and which will become orphaned
		''' when this entity is deleted. Is used for recursive save / delete cascades) </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' The list is always empty, so recursive saves and deletes do not walk from this
			' entity to any other.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities this entity depends on.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Always empty, so this entity reports nothing it depends on for save ordering.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary> Produces a list of all member EntityCollection object references this entity object holds.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the direct InventoryItem collection is reported. The two collections reached
			' through InventoryItem are left out.
			toReturn.Add(_inventoryItem)
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strUnitOfMeasurement">PK value for UnitOfMeasurement which data should be fetched into this UnitOfMeasurement object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strUnitOfMeasurement As String) As Boolean
			Return FetchUsingPK(strUnitOfMeasurement, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strUnitOfMeasurement">PK value for UnitOfMeasurement which data should be fetched into this UnitOfMeasurement object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strUnitOfMeasurement As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strUnitOfMeasurement, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strUnitOfMeasurement">PK value for UnitOfMeasurement which data should be fetched into this UnitOfMeasurement object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strUnitOfMeasurement As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strUnitOfMeasurement, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strUnitOfMeasurement">PK value for UnitOfMeasurement which data should be fetched into this UnitOfMeasurement object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use</param>
		''' <param name="excludedIncludedFields">ExcludeIncludeFieldsList to use</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strUnitOfMeasurement As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strUnitOfMeasurement, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity and all its updatable and directly fetchable properties from the persistent storage. The current instance
		''' is updated with information retrieved from the persistent storage.</summary>
		''' <returns>true if succeeded.</returns> 
		Public Overrides Function Refetch() As Boolean
			' The refetch uses the key currently held in memory. If StrUnitOfMeasurement was
			' changed and not saved, this loads the row for the new key.
			return Me.Fetch(StrUnitOfMeasurement, nothing, nothing, nothing) 
		End Function

		''' <summary>Returns true if the original value for the field indicated through the fieldIndex is null</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As UnitOfMeasurementFieldIndex) As Boolean
			Return Me.Fields(fieldIndex).IsNull
		End Function

		''' <summary>Returns true if the current or if not available, the original value for the field indicated through the fieldIndex is null</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As UnitOfMeasurementFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function
	
		''' <summary>
		''' Retrieves all related relations present in the datasource for this entity. Used by advanced fetch logic. 
		''' </summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New UnitOfMeasurementRelations()).GetAllRelations()
		End Function

		
		''' <summary> Retrieves in the passed collection all InventoryItemEntity objects which are related to this entity through the relation 
		''' Relations.InventoryItemEntityUsingStrUnitOfMeasurement.
		''' Some members in the passed collection will be replaced and/or existing members will be changed. The caller will have to
		''' make the references from/to this instance in the entities themselves.
		''' Will always retrieve the entities from the persistent storage, contrary to GetMultiInventoryItem(True)</summary>
		''' <remarks>Calls GetMultiInventoryItem(forceFetch, new Collection(of InventoryItemEntity)(), Nothing, Nothing) which will fetch the entities regardless if they were 
		''' fetched already or not.</remarks>
		''' <param name="forceFetch">When true, it will discard any in-memory cached version of objects and fetch a fresh copy from the persistent storage</param>
		Public Function GetMultiInventoryItem(ByVal forceFetch As Boolean) As InventoryItemCollection
			' The collection's current factory is passed on, so a factory set by an earlier call
			' stays in effect.
			Return GetMultiInventoryItem(forceFetch, _inventoryItem.EntityFactoryToUse, Nothing)
		End Function


		''' <summary> Retrieves in the passed collection all InventoryItemEntity objects which are related to this entity through the relation 
		''' Relations.InventoryItemEntityUsingStrUnitOfMeasurement.
		''' Some members in the passed collection will be replaced and/or existing members will be changed. The caller will have to
		''' make the references from/to this instance in the entities themselves.
		''' Will always retrieve the entities from the persistent storage, contrary to GetMultiInventoryItem(True)</summary>
		''' <remarks>Calls GetMultiInventoryItem(forceFetch, new Collection(of InventoryItemEntity)(), Nothing, Nothing) which will fetch the entities regardless if they were 
		''' fetched already or not.</remarks>
		''' <param name="forceFetch">When true, it will discard any in-memory cached version of objects and fetch a fresh copy from the persistent storage</param>''' <param name="entityFactoryToUse">The entity factory to use.</param>
		Public Function GetMultiInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As InventoryItemCollection
			Return GetMultiInventoryItem(forceFetch, entityFactoryToUse, Nothing)
		End Function


		''' <summary> Retrieves in the passed collection all InventoryItemEntity objects which are related to this entity through the relation 
		''' Relations.InventoryItemEntityUsingStrUnitOfMeasurement.
		''' Some members in the passed collection will be replaced and/or existing members will be changed. The caller will have to
		''' make the references from/to this instance in the entities themselves.
		''' Will always retrieve the entities from the persistent storage, contrary to GetMultiInventoryItem(True)</summary>
		''' <remarks>Calls GetMultiInventoryItem(forceFetch, new Collection(of InventoryItemEntity)(), filter) which will fetch the entities regardless if they were 
		''' fetched already or not.</remarks>''' <param name="Filter">Extra filter to limit the InventoryItems fetched.</param>
		''' <param name="forceFetch">When true, it will discard any in-memory cached version of objects and fetch a fresh copy from the persistent storage</param>
		Public Function GetMultiInventoryItem(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As InventoryItemCollection
			Return GetMultiInventoryItem(forceFetch, _inventoryItem.EntityFactoryToUse, Filter)
		End Function

		
		''' <summary> Retrieves in the referenced collection of InventoryItemEntity objects (which should be empty on call) 
		''' all InventoryItemEntity objects which are related to this entity through the relation Relations.InventoryItemEntityUsingStrUnitOfMeasurement.
		''' The InventoryItemEntity objects are retrieved from the persistent storage, contrary to GetMultiInventoryItem(True, vactory)</summary>
		''' <param name="forceFetch">When true, it will discard any in-memory cached version of objects and fetch a fresh copy from the persistent storage</param>
		''' <param name="Filter">Extra filter to limit the InventoryItems fetched.</param>
		''' <param name="entityFactoryToUse">The entity factory to use.</param>
		Public Overridable Function GetMultiInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As InventoryItemCollection
			' The lazy load runs when the collection was never fetched, when the caller forces it,
			' or when AlwaysFetch is set. It is skipped while the entity is being serialized,
			' deserialized or shown in a designer, so that reading the property in those phases
			' returns the collection unchanged and sends no query.
			If ( (Not _alreadyFetchedInventoryItem) OR forceFetch OR _alwaysFetchInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
					
				' The collection joins this entity's transaction, so its query runs on the same
				' connection and sees uncommitted changes made inside that transaction.
				If Me.ParticipatesInTransaction AndAlso Not _inventoryItem.ParticipatesInTransaction Then
					Me.Transaction.Add(_inventoryItem)
				End If
				' When forceFetch is False, the current members are kept and the fetched rows are
				' merged in. A forced fetch clears the collection first.
				_inventoryItem.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory keeps the existing one. A non-null factory replaces it for
				' this and all later fetches.
				If Not (entityFactoryToUse Is Nothing) Then
					_inventoryItem.EntityFactoryToUse = entityFactoryToUse
				End If
				' Only the third slot is given this entity, and the other two are Nothing. The
				' items are therefore limited to those linked to this unit, and Filter narrows
				' them further.
				_inventoryItem.GetMultiManyToOne(nothing, nothing, Me, Filter)
				' The suppression flag is reset after the fetch, so that later GetMulti calls on
				' this collection clear it as usual.
				_inventoryItem.SuppressClearInGetMulti=False
				_alreadyFetchedInventoryItem = True
			End If
			Return _inventoryItem
		End Function

		''' <summary>Sets the collection parameters for the collection for 'InventoryItem'. These settings will be taken into account
		''' when the property InventoryItem is requested or GetMultiInventoryItem is called.</summary>
		Public Overridable Sub SetCollectionParametersInventoryItem(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_inventoryItem.SortClauses=sortClauses
			' These settings are stored only. They take effect at the next fetch and do not reload
			' a collection that is already fetched.
			_inventoryItem.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in the passed collection all CategoryEntity objects which are related to this entity through the relations: 
		''' <li>UnitOfMeasurementEntity.InventoryItem - (many-to-one) InventoryItemEntity.Category - (many-to-one) CategoryEntity</li>
		''' Will always refetch the entities. The caller will have to make the references from/to this instance in the entities themselves.  '''</summary>
		Public Function GetMultiCategoryCollectionViaInventoryItem(ByVal forceFetch As Boolean) As CategoryCollection
			' The current factory of the category collection is reused.
			Return GetMultiCategoryCollectionViaInventoryItem(forceFetch, _categoryCollectionViaInventoryItem.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in the passed collection of CategoryEntity objects (which will be emptied on call) 
		''' all CategoryEntity objects which are related to this entity through the relations: 
		''' <li>UnitOfMeasurementEntity.InventoryItem - (many-to-one) InventoryItemEntity.Category - (many-to-one) CategoryEntity</li>
		''' Uses a relation-collection defined in the generated code to be able to walk the graph deeper than just one level.</summary>
		''' <param name="forceFetch">When true, it will discard any in-memory cached version of objects and fetch a fresh copy from the persistent storage</param> '''<param name="entityFactoryToUse">The entity factory to use.</param>
		Public Overridable Function GetMultiCategoryCollectionViaInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CategoryCollection
			' The same lazy-load conditions as GetMultiInventoryItem apply: never fetched, forced,
			' or AlwaysFetch set, and not during serialization or in a designer.
			If ( (Not _alreadyFetchedCategoryCollectionViaInventoryItem) OR forceFetch OR _alwaysFetchCategoryCollectionViaInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				
				If Me.ParticipatesInTransaction AndAlso Not _categoryCollectionViaInventoryItem.ParticipatesInTransaction Then
					Me.Transaction.Add(_categoryCollectionViaInventoryItem)
				End If

				Dim filter as IPredicateExpression = new PredicateExpression()
				' The alias "UnitOfMeasurementEntity__" must match the alias that
				' GetRelationsForField gives the unit side of the join. Without that match the
				' predicate does not bind to the joined unit table.
				filter.Add(New FieldCompareValuePredicate(UnitOfMeasurementFields.StrUnitOfMeasurement, ComparisonOperator.Equal, Me.StrUnitOfMeasurement, "UnitOfMeasurementEntity__"))
				_categoryCollectionViaInventoryItem.SuppressClearInGetMulti = Not forceFetch
				If Not (entityFactoryToUse Is Nothing) Then
					_categoryCollectionViaInventoryItem.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation collection supplies the joins from the target table back through
				' InventoryItem to this unit, so a filter on the unit key can select categories.
				_categoryCollectionViaInventoryItem.GetMulti(filter, GetRelationsForField("CategoryCollectionViaInventoryItem"))
				_categoryCollectionViaInventoryItem.SuppressClearInGetMulti=False
				_alreadyFetchedCategoryCollectionViaInventoryItem = True
			End If
			Return _categoryCollectionViaInventoryItem
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CategoryCollectionViaInventoryItem'. These settings will be taken into account
		''' when the property CategoryCollectionViaInventoryItem is requested or GetMultiCategoryCollectionViaInventoryItem is called.</summary>
		Public Overridable Sub SetCollectionParametersCategoryCollectionViaInventoryItem(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_categoryCollectionViaInventoryItem.SortClauses=sortClauses
			' Stored for the next category fetch. Contents already loaded are left as they are.
			_categoryCollectionViaInventoryItem.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in the passed collection all ManufacturerEntity objects which are related to this entity through the relations: 
		''' <li>UnitOfMeasurementEntity.InventoryItem - (many-to-one) InventoryItemEntity.Manufacturer - (many-to-one) ManufacturerEntity</li>
		''' Will always refetch the entities. The caller will have to make the references from/to this instance in the entities themselves.  '''</summary>
		Public Function GetMultiManufacturerCollectionViaInventoryItem(ByVal forceFetch As Boolean) As ManufacturerCollection
			' The current factory of the manufacturer collection is reused.
			Return GetMultiManufacturerCollectionViaInventoryItem(forceFetch, _manufacturerCollectionViaInventoryItem.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in the passed collection of ManufacturerEntity objects (which will be emptied on call) 
		''' all ManufacturerEntity objects which are related to this entity through the relations: 
		''' <li>UnitOfMeasurementEntity.InventoryItem - (many-to-one) InventoryItemEntity.Manufacturer - (many-to-one) ManufacturerEntity</li>
		''' Uses a relation-collection defined in the generated code to be able to walk the graph deeper than just one level.</summary>
		''' <param name="forceFetch">When true, it will discard any in-memory cached version of objects and fetch a fresh copy from the persistent storage</param> '''<param name="entityFactoryToUse">The entity factory to use.</param>
		Public Overridable Function GetMultiManufacturerCollectionViaInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As ManufacturerCollection
			' The same lazy-load conditions as the category fetch apply.
			If ( (Not _alreadyFetchedManufacturerCollectionViaInventoryItem) OR forceFetch OR _alwaysFetchManufacturerCollectionViaInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				
				If Me.ParticipatesInTransaction AndAlso Not _manufacturerCollectionViaInventoryItem.ParticipatesInTransaction Then
					Me.Transaction.Add(_manufacturerCollectionViaInventoryItem)
				End If

				Dim filter as IPredicateExpression = new PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(UnitOfMeasurementFields.StrUnitOfMeasurement, ComparisonOperator.Equal, Me.StrUnitOfMeasurement, "UnitOfMeasurementEntity__"))
				_manufacturerCollectionViaInventoryItem.SuppressClearInGetMulti = Not forceFetch
				If Not (entityFactoryToUse Is Nothing) Then
					_manufacturerCollectionViaInventoryItem.EntityFactoryToUse = entityFactoryToUse
				End If
				' Same join path as the category fetch, ending at manufacturers instead.
				_manufacturerCollectionViaInventoryItem.GetMulti(filter, GetRelationsForField("ManufacturerCollectionViaInventoryItem"))
				_manufacturerCollectionViaInventoryItem.SuppressClearInGetMulti=False
				_alreadyFetchedManufacturerCollectionViaInventoryItem = True
			End If
			Return _manufacturerCollectionViaInventoryItem
		End Function

		''' <summary>Sets the collection parameters for the collection for 'ManufacturerCollectionViaInventoryItem'. These settings will be taken into account
		''' when the property ManufacturerCollectionViaInventoryItem is requested or GetMultiManufacturerCollectionViaInventoryItem is called.</summary>
		Public Overridable Sub SetCollectionParametersManufacturerCollectionViaInventoryItem(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_manufacturerCollectionViaInventoryItem.SortClauses=sortClauses
			' Stored for the next manufacturer fetch. Contents already loaded are left as they
			' are.
			_manufacturerCollectionViaInventoryItem.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
	

		''' <summary>Overrides the base method and will add the internal collection managed by this base class to the context</summary>
		Protected Overrides Sub AddInternalsToContext()
			' All three collections take this entity's context, so related entities they fetch are
			' resolved against the same set of instances.
			Me._inventoryItem.ActiveContext = MyBase.ActiveContext
			Me._categoryCollectionViaInventoryItem.ActiveContext = MyBase.ActiveContext
			Me._manufacturerCollectionViaInventoryItem.ActiveContext = MyBase.ActiveContext
		End Sub


		Protected overrides Function InsertEntity() As Boolean
			Dim dao = CType(CreateDAOInstance(), UnitOfMeasurementDAO)
			' The insert runs in the entity's transaction and returns the DAO's success result.
			return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao = CType(CreateDAOInstance(), UnitOfMeasurementDAO)
			return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function
				
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao = CType(CreateDAOInstance(), UnitOfMeasurementDAO)
			' The update applies only while the row also satisfies updateRestriction. When it does
			' not, no row changes.
			return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' OnInitializing and OnInitialized bracket the whole setup, so handlers see either no
			' state or the finished state.
			OnInitializing()
			Me.Fields = CreateFields()
			' A new entity is inserted, not updated, when saved.
			Me.IsNew = True
					
			Me.Validator = validatorToUse
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitialized()
		End Sub		

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			' This ties the item collection to this entity under the name UnitOfMeasurement. The
			' via-collections below get no containing entity.
			_inventoryItem = New InventoryItemCollection(new InventoryItemEntityFactory())
			_inventoryItem.SetContainingEntityInfo(Me, "UnitOfMeasurement")
			_alwaysFetchInventoryItem = False
			_alreadyFetchedInventoryItem = False

			_categoryCollectionViaInventoryItem = New CategoryCollection(new CategoryEntityFactory())
			_alwaysFetchCategoryCollectionViaInventoryItem = False
			_alreadyFetchedCategoryCollectionViaInventoryItem = False
			_manufacturerCollectionViaInventoryItem = New ManufacturerCollection(new ManufacturerEntityFactory())
			_alwaysFetchManufacturerCollectionViaInventoryItem = False
			_alreadyFetchedManufacturerCollectionViaInventoryItem = False
			' Injection runs after all collections and flags are set, so injected code sees a
			' fully built entity.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		
		''' <summary> Creates a new EntityFields object which is set up for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.UnitOfMeasurementEntity)
		End Function

		''' <summary> Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation"></param>
		''' <param name="name"></param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates the ITypeDefaultValueProvider for this entity</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Gets all related data objects, related to this entity. The other entity is
		''' then placed in the returned dictionary, with as Key the Entity Type and as value the related entity object.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' The keys are the same member names used by SetRelatedEntityProperty.
			toReturn.Add("InventoryItem", _inventoryItem)
			toReturn.Add("CategoryCollectionViaInventoryItem", _categoryCollectionViaInventoryItem)
			toReturn.Add("ManufacturerCollectionViaInventoryItem", _manufacturerCollectionViaInventoryItem)
			return toReturn
		End Function


		''' <summary> Initializes the class with the passed in data and validator  ''' <param name="validator">Validator to use</param>
		''' ''' <param name="strUnitOfMeasurement">PK value for UnitOfMeasurement which data should be fetched into this UnitOfMeasurement object</param>
		Protected Overridable Sub InitClassFetch(ByVal strUnitOfMeasurement As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath )
			' The validator is assigned before the fetch, so it is already in place while fetched
			' values are loaded.
			OnInitializing()
			Me.Validator = validator

			' The collections are created before the fetch, because a prefetch path passed to
			' Fetch fills them. Fields must also be created here, as the fetch depends on that
			' object existing (see the precondition below).
			InitClassMembers()

			Me.Fields = CreateFields()
						
			' precondition: Fields object has to be available & contain the PK field with the pk value set before we call this routine,
			' otherwise it will crash. Init the Fields collection so all fields are present which are needed for a save.
			Dim success As Boolean = Fetch(strUnitOfMeasurement, prefetchPathToUse, nothing, nothing)
			' If the fetch finds nothing, the entity is left marked as new but keeps the requested
			' key in its field. A later save therefore inserts a row under that key instead of
			' updating one.
			Me.IsNew = Not(success)


			'__LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			'__LLBLGENPRO_USER_CODE_REGION_END
			
			OnInitialized()
		End Sub


		''' <summary> Used during the Fetch phase of this entity, it Fetches the entity from the persistent storage using the PK.</summary>
		''' <param name="strUnitOfMeasurement">PK value for UnitOfMeasurement which data should be fetched into this UnitOfMeasurement object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use</param>
		''' <param name="excludedIncludedFields">ExcludeIncludeFieldsList to use</param>
		Private Function Fetch(ByVal strUnitOfMeasurement As String , ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn as Boolean = False
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The key is written into the field at ordinal 2 before the DAO call, because
				' FetchExisting builds its filter from the key value already in the Fields object.
				' The custom-property list registers StrUnitOfMeasurement third, after CntId and
				' IntSort, so this hard-coded index must stay in step with that field's position.
				Me.Fields(2).ForcedCurrentValueWrite(strUnitOfMeasurement)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A key with no matching row does not throw. The fields just do not reach the
				' Fetched state, and the method returns False.
				toReturn = (Me.Fields.State=EntityState.Fetched)

				' __LLBLGENPRO_USER_CODE_REGION_START AfterFetch
				' __LLBLGENPRO_USER_CODE_REGION_END		
			Finally
				' This runs in Finally, so the completion hook fires even when the DAO throws. The
				' exception itself is not caught and reaches the caller.
				OnFetchComplete()
			End Try
			return toReturn

		End Function

		''' <summary>Creates a new instance of the DAO class for the entity 'UnitOfMeasurement'.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateUnitOfMeasurementDAO()
		End Function
		
		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New UnitOfMeasurementEntityFactory()
		End Function
			
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each field gets its own empty dictionary, keyed by the field's property name.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)

			' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtable

			' __LLBLGENPRO_USER_CODE_REGION_END
				
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)

			' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtable

			' __LLBLGENPRO_USER_CODE_REGION_END
				
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitOfMeasurement", fieldHashtable)

			' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtable

			' __LLBLGENPRO_USER_CODE_REGION_END
				
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitAbbreviation", fieldHashtable)

			' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtable

			' __LLBLGENPRO_USER_CODE_REGION_END
				
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)

			' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtable

			' __LLBLGENPRO_USER_CODE_REGION_END
				
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)

			' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtable

			' __LLBLGENPRO_USER_CODE_REGION_END
				
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)

			' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtable

			' __LLBLGENPRO_USER_CODE_REGION_END
				
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)

			' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtable

			' __LLBLGENPRO_USER_CODE_REGION_END
				
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)

			' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtable

			' __LLBLGENPRO_USER_CODE_REGION_END
				
		End Sub

		#Region "Prefetch Path Code"
		
		''' <summary>Gets the Relations instance to walk relations defined for this entity.</summary>
		Public Shared ReadOnly Property Relations() As UnitOfMeasurementRelations
			Get
				' A new relations object is returned on each access.
				Return New UnitOfMeasurementRelations()
			End Get
		End Property

		''' <summary>Gets the instance of IPrefetchPathElement, prefilled with the relation to InventoryItemEntity</summary>
		''' <remarks>It is the Caller's responsibility to set the correct settings and if desired, filter and sorting.</remarks>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement
			Get
				' The first entity type argument, UnitOfMeasurementEntity, equals LLBLGenProEntityTypeValue and must
				' change with it.
				Dim toReturn As IPrefetchPathElement = new PrefetchPathElement(CType(new InventoryItemCollection(), IEntityCollection), _
					CType(GetRelationsForField("InventoryItem")(0), IEntityRelation), _
					CInt(EntityType.UnitOfMeasurementEntity), CInt(EntityType.InventoryItemEntity), 0, nothing, nothing, nothing, "InventoryItem", RelationType.OneToMany)
				Return toReturn
			End Get
		End Property

		''' <summary>Gets the instance of IPrefetchPathElement, prefilled with the relation to CategoryEntity</summary>
		''' <remarks>It is the Caller's responsibility to set the correct settings and if desired, filter and sorting.</remarks>
		Public Shared ReadOnly Property PrefetchPathCategoryCollectionViaInventoryItem() As IPrefetchPathElement
			Get
				'this prefetch path uses the target relation instance. This instance is shared with the prefetch path of other entities, so we have to be
				'sure that no alias is set on it. 
				Dim relation as IEntityRelation = Relations.InventoryItemEntityUsingStrUnitOfMeasurement
				' The start side is left without an alias and the item side gets "InventoryItem_".
				' This matches the alias used by the relations passed as the sub-path below.
				relation.SetAliases(String.Empty, "InventoryItem_")
				Dim toReturn As IPrefetchPathElement = new PrefetchPathElement(CType(new CategoryCollection(), IEntityCollection), _
					relation, _
					CInt(EntityType.UnitOfMeasurementEntity), CInt(EntityType.CategoryEntity), 0, nothing, nothing, GetRelationsForField("CategoryCollectionViaInventoryItem"), "CategoryCollectionViaInventoryItem", RelationType.ManyToMany)
				Return toReturn
			End Get
		End Property

		''' <summary>Gets the instance of IPrefetchPathElement, prefilled with the relation to ManufacturerEntity</summary>
		''' <remarks>It is the Caller's responsibility to set the correct settings and if desired, filter and sorting.</remarks>
		Public Shared ReadOnly Property PrefetchPathManufacturerCollectionViaInventoryItem() As IPrefetchPathElement
			Get
				'this prefetch path uses the target relation instance. This instance is shared with the prefetch path of other entities, so we have to be
				'sure that no alias is set on it. 
				Dim relation as IEntityRelation = Relations.InventoryItemEntityUsingStrUnitOfMeasurement
				' Same alias setup as the category prefetch path, so this relation joins onto the
				' manufacturer sub-path.
				relation.SetAliases(String.Empty, "InventoryItem_")
				Dim toReturn As IPrefetchPathElement = new PrefetchPathElement(CType(new ManufacturerCollection(), IEntityCollection), _
					relation, _
					CInt(EntityType.UnitOfMeasurementEntity), CInt(EntityType.ManufacturerEntity), 0, nothing, nothing, GetRelationsForField("ManufacturerCollectionViaInventoryItem"), "ManufacturerCollectionViaInventoryItem", RelationType.ManyToMany)
				Return toReturn
			End Get
		End Property
		

		#End Region
		

		''' <summary>
		''' Left out of XML output, because the value is fixed per type.
		''' </summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "UnitOfMeasurementEntity"
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				return CustomProperties
			End Get
		End Property


		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				return FieldsCustomProperties
			End Get
		End Property

		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property




		''' <summary>The CntId property of the Entity UnitOfMeasurement<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' CntId has no setter, so it can only be read from fetched data.
				Return CType(Me.GetValue(UnitOfMeasurementFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary>The IntSort property of the Entity UnitOfMeasurement<br/><br/></summary>
		Public Overridable Property IntSort() As Integer
			Get
				Return CType(Me.GetValue(UnitOfMeasurementFieldIndex.IntSort, True), Integer)
			End Get
			Set
				Me.SetValue(UnitOfMeasurementFieldIndex.IntSort, value, true)
			End Set
		End Property

		''' <summary>The StrUnitOfMeasurement property of the Entity UnitOfMeasurement<br/><br/></summary>
		Public Overridable Property StrUnitOfMeasurement() As String
			Get
				Return CType(Me.GetValue(UnitOfMeasurementFieldIndex.StrUnitOfMeasurement, True), String)
			End Get
			Set
				Me.SetValue(UnitOfMeasurementFieldIndex.StrUnitOfMeasurement, value, true)
			End Set
		End Property

		''' <summary>The StrUnitAbbreviation property of the Entity UnitOfMeasurement<br/><br/></summary>
		Public Overridable Property StrUnitAbbreviation() As String
			Get
				Return CType(Me.GetValue(UnitOfMeasurementFieldIndex.StrUnitAbbreviation, True), String)
			End Get
			Set
				Me.SetValue(UnitOfMeasurementFieldIndex.StrUnitAbbreviation, value, true)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity UnitOfMeasurement<br/><br/></summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(Me.GetValue(UnitOfMeasurementFieldIndex.SintRecVer, True), Short)
			End Get
			Set
				Me.SetValue(UnitOfMeasurementFieldIndex.SintRecVer, value, true)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity UnitOfMeasurement<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(Me.GetValue(UnitOfMeasurementFieldIndex.DtmDateEntered, True), System.DateTime)
			End Get
			Set
				Me.SetValue(UnitOfMeasurementFieldIndex.DtmDateEntered, value, true)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity UnitOfMeasurement<br/><br/></summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(Me.GetValue(UnitOfMeasurementFieldIndex.StrUserName, True), String)
			End Get
			Set
				Me.SetValue(UnitOfMeasurementFieldIndex.StrUserName, value, true)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity UnitOfMeasurement<br/><br/></summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(Me.GetValue(UnitOfMeasurementFieldIndex.StrTerminalName, True), String)
			End Get
			Set
				Me.SetValue(UnitOfMeasurementFieldIndex.StrTerminalName, value, true)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity UnitOfMeasurement<br/><br/></summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(Me.GetValue(UnitOfMeasurementFieldIndex.StrVer, True), String)
			End Get
			Set
				Me.SetValue(UnitOfMeasurementFieldIndex.StrVer, value, true)
			End Set
		End Property

		''' <summary>Gets the Resultset containing all Members through the relationship UnitOfMeasurement -> InventoryItem<br/></summary>
		Public Overridable ReadOnly Property InventoryItem() As InventoryItemCollection
			Get
				' Reading this property may run a database query the first time, or on every read
				' when AlwaysFetchInventoryItem is True.
				Return GetMultiInventoryItem(False)
			End Get
		End Property

		''' <summary>Gets a boolean which indicates if GetMultiInventoryItem() should always discard the already fetched contents of the collection.<br/><br/>
		''' Assign True to this property if the current contents of the collection have to be refreshed with every call.<br/><br/>
		''' Preconditions: None</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return _alwaysFetchInventoryItem
			End Get
			Set
				_alwaysFetchInventoryItem = value
			End Set
		End Property

		 ''' <summary>Gets a boolean which indicates if the collection returned by the property InventoryItem was already fetched or not.<br/><br/>
		 ''' Preconditions: None</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return _alreadyFetchedInventoryItem
			End Get
			Set
				' Switching the flag from True to False empties the collection, so the next access
				' refills it from the database. Setting True loads nothing and only stops the next
				' lazy fetch.
				If _alreadyFetchedInventoryItem AndAlso Not value AndAlso (Not _inventoryItem Is Nothing) then
					_inventoryItem.Clear()
				End If
				_alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary>Gets the collection of related entities of type 'CategoryEntity' through the relation 'UnitOfMeasurementEntity.InventoryItem - (many-to-one) InventoryItemEntity.Category - (many-to-one) CategoryEntity'<br/></summary>
		Public Overridable ReadOnly Property CategoryCollectionViaInventoryItem() As CategoryCollection
			Get
				' Reading this property may run a query joining InventoryItem and Category.
				Return GetMultiCategoryCollectionViaInventoryItem(False)
			End Get
		End Property

		''' <summary>Gets a boolean which indicates if GetMultiCategoryCollectionViaInventoryItem() should always discard the already fetched contents of the collection.<br/><br/>
		''' Assign True to this property if the current contents of the collection have to be refreshed with every call.<br/><br/>
		''' Preconditions: None</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCategoryCollectionViaInventoryItem() As Boolean
			Get
				Return _alwaysFetchCategoryCollectionViaInventoryItem
			End Get
			Set
				_alwaysFetchCategoryCollectionViaInventoryItem = value
			End Set
		End Property

		 ''' <summary>Gets a boolean which indicates if the collection returned by the property CategoryCollectionViaInventoryItem was already fetched or not.<br/><br/>
		 ''' Preconditions: None</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCategoryCollectionViaInventoryItem() As Boolean
			Get
				Return _alreadyFetchedCategoryCollectionViaInventoryItem
			End Get
			Set
				' Switching to False clears the categories, so the next read of
				' CategoryCollectionViaInventoryItem fetches them again.
				If _alreadyFetchedCategoryCollectionViaInventoryItem AndAlso Not value AndAlso (Not _categoryCollectionViaInventoryItem Is Nothing) then
					_categoryCollectionViaInventoryItem.Clear()
				End If
				_alreadyFetchedCategoryCollectionViaInventoryItem = value
			End Set
		End Property

		''' <summary>Gets the collection of related entities of type 'ManufacturerEntity' through the relation 'UnitOfMeasurementEntity.InventoryItem - (many-to-one) InventoryItemEntity.Manufacturer - (many-to-one) ManufacturerEntity'<br/></summary>
		Public Overridable ReadOnly Property ManufacturerCollectionViaInventoryItem() As ManufacturerCollection
			Get
				' Reading this property may run a query joining InventoryItem and Manufacturer.
				Return GetMultiManufacturerCollectionViaInventoryItem(False)
			End Get
		End Property

		''' <summary>Gets a boolean which indicates if GetMultiManufacturerCollectionViaInventoryItem() should always discard the already fetched contents of the collection.<br/><br/>
		''' Assign True to this property if the current contents of the collection have to be refreshed with every call.<br/><br/>
		''' Preconditions: None</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchManufacturerCollectionViaInventoryItem() As Boolean
			Get
				Return _alwaysFetchManufacturerCollectionViaInventoryItem
			End Get
			Set
				_alwaysFetchManufacturerCollectionViaInventoryItem = value
			End Set
		End Property

		 ''' <summary>Gets a boolean which indicates if the collection returned by the property ManufacturerCollectionViaInventoryItem was already fetched or not.<br/><br/>
		 ''' Preconditions: None</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedManufacturerCollectionViaInventoryItem() As Boolean
			Get
				Return _alreadyFetchedManufacturerCollectionViaInventoryItem
			End Get
			Set
				' Switching to False clears the manufacturers, so the next read of
				' ManufacturerCollectionViaInventoryItem fetches them again.
				If _alreadyFetchedManufacturerCollectionViaInventoryItem AndAlso Not value AndAlso (Not _manufacturerCollectionViaInventoryItem Is Nothing) then
					_manufacturerCollectionViaInventoryItem.Clear()
				End If
				_alreadyFetchedManufacturerCollectionViaInventoryItem = value
			End Set
		End Property


		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This entity is not part of an inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value must match the UnitOfMeasurementEntity passed to the prefetch path elements in this
				' class.
				Return CInt(EntityType.UnitOfMeasurementEntity)
			End Get
		End Property

		''' <summary>
		''' Temporary Type containing constants for all fieldnames as defined in the datasource. 
		''' Used during persistence logic and in situations required choice.
		''' </summary>
		Public NotInheritable Class MemberNames
			Private Sub New()
			End Sub
			''' <summary>
			''' These strings must match the names used in GetRelationsForField,
			''' SetRelatedEntityProperty and GetRelatedData.
			''' </summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"
			Public Shared ReadOnly CategoryCollectionViaInventoryItem As String = "CategoryCollectionViaInventoryItem"
			Public Shared ReadOnly ManufacturerCollectionViaInventoryItem As String = "ManufacturerCollectionViaInventoryItem"
		End Class

	End Class
End Namespace
