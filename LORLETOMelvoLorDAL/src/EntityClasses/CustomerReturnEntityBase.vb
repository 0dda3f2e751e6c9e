Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports System
Imports System.Data
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Xml.Serialization
Imports System.IO
Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity CustomerReturn. </summary>
	<Serializable()> _
	Public MustInherit Class CustomerReturnEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _customerReturnDetail As CustomerReturnDetailCollection
		Private _alwaysFetchCustomerReturnDetail, _alreadyFetchedCustomerReturnDetail As Boolean
		Private WithEvents _inventoryItemCollectionViaCustomerReturnDetail As InventoryItemCollection
		Private _alwaysFetchInventoryItemCollectionViaCustomerReturnDetail, _alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail As Boolean
		Private WithEvents _customer As CustomerEntity
		Private _alwaysFetchCustomer, _alreadyFetchedCustomer, _customerReturnsNewIfNotFound As Boolean
		Private WithEvents _warehouse As WarehouseEntity
		Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		''' <summary>
		''' Runs once per type, before first use, so the shared custom-property dictionaries exist
		''' before any instance reads them.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
#End Region


		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>		
		Public Sub New(ByVal strCustomerReturnId As String)
			InitClassFetch(strCustomerReturnId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strCustomerReturnId As String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strCustomerReturnId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strCustomerReturnId As String, ByVal validator As IValidator)
			InitClassFetch(strCustomerReturnId, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Every key read here must match the key written in GetObjectData exactly. A rename on
			' one side alone breaks deserialization of that member.
			_customerReturnDetail = CType(info.GetValue("_customerReturnDetail", GetType(CustomerReturnDetailCollection)), CustomerReturnDetailCollection)
			_alwaysFetchCustomerReturnDetail = info.GetBoolean("_alwaysFetchCustomerReturnDetail")
			_alreadyFetchedCustomerReturnDetail = info.GetBoolean("_alreadyFetchedCustomerReturnDetail")
			_inventoryItemCollectionViaCustomerReturnDetail = CType(info.GetValue("_inventoryItemCollectionViaCustomerReturnDetail", GetType(InventoryItemCollection)), InventoryItemCollection)
			_alwaysFetchInventoryItemCollectionViaCustomerReturnDetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaCustomerReturnDetail")
			_alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail")
			_customer = CType(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
			If Not _customer Is Nothing Then
				' Event handlers are not serialized, so the AfterSave subscription on a restored
				' customer is attached again here.
				AddHandler _customer.AfterSave, AddressOf OnEntityAfterSave
			End If
			_customerReturnsNewIfNotFound = info.GetBoolean("_customerReturnsNewIfNotFound")
			_alwaysFetchCustomer = info.GetBoolean("_alwaysFetchCustomer")
			_alreadyFetchedCustomer = info.GetBoolean("_alreadyFetchedCustomer")

			_warehouse = CType(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
			If Not _warehouse Is Nothing Then
				' Event handlers are not serialized, so the AfterSave subscription on a restored
				' warehouse is attached again here.
				AddHandler _warehouse.AfterSave, AddressOf OnEntityAfterSave
			End If
			_warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
			_alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
			_alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")

			' Runs after every member is restored, so the fixup sees the complete related graph.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when a FK field has been changed. The entity related by the FK field will be dropped.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case fieldIndex
				Case CustomerReturnFieldIndex.StrCustomerId
					' The FK value was just changed by the caller. The related customer is
					' signalled and dropped, but the FK field is not reset, so the new value
					' survives. Clearing the flag makes the next Customer access load the customer
					' matching the new value.
					DesetupSyncCustomer(True, False)
					_alreadyFetchedCustomer = False
				Case CustomerReturnFieldIndex.StrWarehouseId
					' The related warehouse is signalled and dropped, but StrWarehouseId keeps its
					' new value. Clearing the flag makes the next Warehouse access load the
					' warehouse matching that value.
					DesetupSyncWarehouse(True, False)
					_alreadyFetchedWarehouse = False
				Case Else
					' Any other field index goes to the base class; only the two FK fields have
					' related entities to drop here.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Returns the IInheritanceInfoProviderCore implementation which gives information about the 
		''' inheritance hierarchy the implementing entity is in.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		
		''' <summary>Will be called from within OnPostReadXmlComplete. Derived classes can perform fixups in here which are typically of a structural nature (e.g. resetting Fields state to Normal). </summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, "already fetched" is inferred from content. An empty collection
			' counts as not fetched, so the next access queries the database.
			_alreadyFetchedCustomerReturnDetail = (_customerReturnDetail.Count > 0)
			_alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail = (_inventoryItemCollectionViaCustomerReturnDetail.Count > 0)
			' A customer read from XML counts as fetched; a missing one lets the next access
			' lazy-load it.
			_alreadyFetchedCustomer = Not(_customer Is Nothing)

			' A warehouse read from XML counts as fetched; a missing one lets the next access
			' lazy-load it.
			_alreadyFetchedWarehouse = Not(_warehouse Is Nothing)
		End Sub
		
		''' <summary> Gets a list of RelationCollection instances which represent the relations the CustomerReturnEntity has with other types of entities.</summary>
		''' <returns>A list of filled RelationCollection objects with the relations for this typed list. Create your own override of this function in the CustomerReturnEntity class
		'''          to add your own relations and to change the default behavior.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return CustomerReturnEntityBase.GetRelationsForField(fieldName)
		End Function
		''' <summary>static version of GetRelationsForFieldOfType</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' An unknown field name returns an empty collection, not an error.
			Select Case fieldName
				Case "Customer"
					toReturn.Add(Relations.CustomerEntityUsingStrCustomerId)
				Case "Warehouse"
					toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseId)
				Case "CustomerReturnDetail"
					toReturn.Add(Relations.CustomerReturnDetailEntityUsingStrCustomerReturnId)
				Case "InventoryItemCollectionViaCustomerReturnDetail"
					' Aliases chain the two joins: CustomerReturn is aliased
					' "CustomerReturnEntity__" and the detail lines "CustomerReturnDetail_". Both
					' relations must use the same detail alias so they join through one detail
					' table. The inventory item side is left unaliased because it is the entity
					' being fetched.
					toReturn.Add(Relations.CustomerReturnDetailEntityUsingStrCustomerReturnId, "CustomerReturnEntity__", "CustomerReturnDetail_", JoinHint.None)
					' This is the second hop, from a return line to its inventory item by
					' StrProductId. An item is reached only through an existing detail line, so a
					' return with no lines yields an empty collection.
					toReturn.Add(CustomerReturnDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "CustomerReturnDetail_", String.Empty, JoinHint.None)
			End Select
			return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The info.</param>
		''' <param name="context">The context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim relatedEntity As IEntity
			Dim relatedCollection As IEntityCollection = Nothing
			relatedEntity = Nothing
			relatedCollection = Nothing
			' An entity marked for deletion serializes its related collections and entities as
			' Nothing. The deserialized copy then has Nothing in these members while the fetch
			' flags keep their values.
			If Not MarkedForDeletion Then
				relatedCollection = _customerReturnDetail
			End If
			info.AddValue("_customerReturnDetail", relatedCollection)
			info.AddValue("_alwaysFetchCustomerReturnDetail", _alwaysFetchCustomerReturnDetail)
			info.AddValue("_alreadyFetchedCustomerReturnDetail", _alreadyFetchedCustomerReturnDetail)
			relatedCollection = Nothing
			If Not MarkedForDeletion Then
				relatedCollection = _inventoryItemCollectionViaCustomerReturnDetail
			End If
			info.AddValue("_inventoryItemCollectionViaCustomerReturnDetail", relatedCollection)
			info.AddValue("_alwaysFetchInventoryItemCollectionViaCustomerReturnDetail", _alwaysFetchInventoryItemCollectionViaCustomerReturnDetail)
			info.AddValue("_alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail", _alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail)
			relatedEntity = Nothing
			If Not MarkedForDeletion Then
				relatedEntity = _customer
			End If
			info.AddValue("_customer", relatedEntity)
			info.AddValue("_customerReturnsNewIfNotFound", _customerReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomer", _alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", _alreadyFetchedCustomer)
			relatedEntity = Nothing
			If Not MarkedForDeletion Then
				relatedEntity = _warehouse
			End If
			info.AddValue("_warehouse", relatedEntity)
			info.AddValue("_warehouseReturnsNewIfNotFound", _warehouseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouse", _alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", _alreadyFetchedWarehouse)
			' The base data is written after this class's members; the base class adds the
			' entity's own fields.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' An unknown property name is ignored.
			Select Case propertyName
				Case "Customer"
					_alreadyFetchedCustomer = True
					Me.Customer = CType(entity, CustomerEntity)
				Case "Warehouse"
					_alreadyFetchedWarehouse = True
					Me.Warehouse = CType(entity, WarehouseEntity)
				Case "CustomerReturnDetail"
					' The flag is set before the collection property is touched. The property
					' getter then sees the collection as fetched and does not run a lazy query
					' while prefetch results are being added, unless AlwaysFetch is on.
					_alreadyFetchedCustomerReturnDetail = True
					' A Nothing entity still marks the collection as fetched. An empty prefetch
					' result therefore stops a later lazy load.
					If Not entity Is Nothing Then
						Me.CustomerReturnDetail.Add(CType(entity, CustomerReturnDetailEntity))
					End If
				Case "InventoryItemCollectionViaCustomerReturnDetail"
					' The flag is set first so the property getter below does not start a lazy m:n
					' query while prefetch results are added, unless AlwaysFetch is on.
					_alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail = True
					If Not entity Is Nothing Then
						Me.InventoryItemCollectionViaCustomerReturnDetail.Add(CType(entity, InventoryItemEntity))
					End If
			End Select
		End Sub

		''' <summary>Binds the passed in entity instance to the entity. Only for internal use.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' An unknown field name is ignored.
			Select Case fieldName
				Case "Customer"
					SetupSyncCustomer(relatedEntity)
				Case "Warehouse"
					SetupSyncWarehouse(relatedEntity)
				Case "CustomerReturnDetail"
					' Adds to the field directly rather than through the CustomerReturnDetail
					' property, so binding a line never triggers a lazy fetch. The m:n inventory
					' item collection has no case here and is not bound this way.
					_customerReturnDetail.Add(CType(relatedEntity, CustomerReturnDetailEntity))
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Only for internal use.</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Customer"
					' The call comes from the related side, so that side is not signalled back.
					' The FK field StrCustomerId is reset.
					DesetupSyncCustomer(False, True)
				Case "Warehouse"
					' The call comes from the related side, so that side is not signalled back.
					' The FK field StrWarehouseId is reset.
					DesetupSyncWarehouse(False, True)
				Case "CustomerReturnDetail"
					' Only detail lines can be removed this way. The m:n inventory item collection
					' is never unset through this method.
					MyBase.PerformRelatedEntityRemoval(_customerReturnDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This list is always empty; the return lines are exposed through
			' GetMemberEntityCollections instead.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Customer and warehouse are the PK side of this entity's FKs. Either is listed only
			' when loaded or set.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			If Not _customer Is Nothing Then
				toReturn.Add(_customer)
			End If
			If Not _warehouse Is Nothing Then
				toReturn.Add(_warehouse)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			' Only the detail collection is listed; the m:n inventory item collection is left out.
			toReturn.Add(_customerReturnDetail)
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturn which data should be fetched into this CustomerReturn object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerReturnId As String) As Boolean
			Return FetchUsingPK(strCustomerReturnId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturn which data should be fetched into this CustomerReturn object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerReturnId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCustomerReturnId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturn which data should be fetched into this CustomerReturn object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerReturnId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strCustomerReturnId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturn which data should be fetched into this CustomerReturn object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerReturnId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCustomerReturnId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' The refetch uses the current StrCustomerReturnId. If that value was changed in
			' memory, it loads the row for the new value.
			Return Fetch(Me.StrCustomerReturnId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerReturnFieldIndex) As Boolean
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerReturnFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the CustomerReturnEntity.</summary>
		''' <returns>A list of all relations of this entity</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New CustomerReturnRelations().GetAllRelations()
		End Function

		''' <summary>	Gets all related data objects, based on the relations this object participates in </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data objects, and will refetch all related data objects from the database</param>
		''' <returns>CustomerReturnDetailCollection</returns>
		''' <remarks> This function will actually execute one or more queries to gather the related data. 
		'''			One query is executed for every 1:1/m:1 relationship this entity has, to solve it's system/user defined
		''' 			fields which represent an m:1 side of a 1:m or vice-versa. If multiple m:1 targets have to be fetched, multiple queries are performed.
		''' 			For every for 1:1/m:1 relation which target entity is already available in memory, no query is executed, and the in-memory entity is used.
		''' 			Next to these queries, for every 1:m, m:n relation, one query will be executed to fetch all the related entities. Again, if already
		''' 			in-memory entities are available, no query is executed.
		''' <br/><br/>
		''' 			If <i>forceFetch</i> is specified, all these queries are executed again for the relations which result in entity collections.
		''' 			Apart from the queries, always a fetch into an entity or entity collection is done. If forceFetch is true, the fetch will refresh the entity/entities with
		''' 			the most recent information from the persistent storage. If forceFetch is false, the queries are still executed, but the fetch is
		''' 			performed less intensively, meaning fields which already are dirty in the objects are normally skipped.<br/><br/>
		''' 			If forceFetch is set to true, any sub-type properties already set on this collection will be reset to their default value. This is to make sure the references to the subtype
		''' 			properties remain consistent with the fetch. For example: a property returns an instance of a subtype and this instance is traced back to its parent entity instance. If you
		''' 			call this method with forceFetch set to true, the property will now return a new instance of this subtype and it is not equal with the instance.<BR/>
		'''     Elements retrieved for this Entity are always subject to Concurrency Predicates currently set and will honor ExcludedIncludedFields setting.
		''' <br/><br/>
		''' 			It is best to execute it with forceFetch set to false, so pending changes in the in-memory objects can be saved to the persistent storage.
		''' </remarks>
		Public Function GetMultiCustomerReturnDetail(ByVal forceFetch As Boolean) As CustomerReturnDetailCollection
			Return GetMultiCustomerReturnDetail(forceFetch, _customerReturnDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>	Gets related data objects, based on the relations this object participates in. </summary>
		''' <remarks>See remarks on GetMultiCustomerReturnDetail(forceFetch) for more information.</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data objects, and will refetch all related data objects from the database</param>
		''' <param name="entityFactoryToUse">factory instance to use for the related entities collections to create the collections with. If not specified, the default factory for the related entities will be used for the collection</param>
		''' <returns>CustomerReturnDetailCollection</returns>
		Public Function GetMultiCustomerReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerReturnDetailCollection
			Return GetMultiCustomerReturnDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>	Gets the related entities of type 'CustomerReturnDetailEntity' to this entity. If _customerReturnDetail.EntityFactoryToUse is already set, it is used, otherwise the default entity factory of the related entity is used.</summary>
		''' <remarks>See remarks on GetMultiCustomerReturnDetail(forceFetch) for more information</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data objects, and will refetch all related data objects from the database</param>
		''' <param name="Filter">PredicateExpression which limits the set of related entities to load</param>
		''' <returns>CustomerReturnDetailCollection</returns>
		Public Function GetMultiCustomerReturnDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerReturnDetailCollection
			Return GetMultiCustomerReturnDetail(forceFetch, _customerReturnDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>	Gets the related entities of type 'CustomerReturnDetailEntity' to this entity. If <i>entityFactoryToUse</i> is specified, it will be used. Otherwise the
		''' preset factory on the Collection is used, and if not set, the default factory for the related entities is used.</summary>
		''' <remarks>See remarks on GetMultiCustomerReturnDetail(forceFetch) for more information</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data objects, and will refetch all related data objects from the database</param>
		''' <param name="Filter">PredicateExpression which limits the set of related entities to load</param>
		''' <param name="entityFactoryToUse">factory instance to use for the related entities collections to create the collections with. If not specified, the default factory for the related entities will be used for the collection</param>
		''' <returns>CustomerReturnDetailCollection</returns>
		Public Overridable Function GetMultiCustomerReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerReturnDetailCollection
			' Queries only when not yet fetched, or when forceFetch or AlwaysFetch asks for it.
			' While serializing, deserializing or in design mode no query runs, and the current
			' in-memory collection is returned unchanged, even if empty.
			If ((Not _alreadyFetchedCustomerReturnDetail) Or forceFetch Or _alwaysFetchCustomerReturnDetail) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not InDesignMode() Then
				' Enlists the collection in this entity's transaction before the fetch, so the
				' read runs on the same connection and transaction. It is added once only, guarded
				' by ParticipatesInTransaction.
				If Me.ParticipatesInTransaction AndAlso Not _customerReturnDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_customerReturnDetail)
				End If
				' 05-10-2016: If forceFetch passed as false, the callee demands not to clear the collection in case it's dirty (so no changes present). We have to flip
				' this logic since the underlying call does the opposite: ClearBeforeFetch = false => clear if dirty. This is object behavior, not HQE behavior, so there
				' the regular logic is written.
				_customerReturnDetail.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_customerReturnDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Loads the lines whose FK points at this return. Filter, when given, is applied
				' on top of that FK match. Sort order and row limit come from
				' SetCollectionParametersCustomerReturnDetail.
				_customerReturnDetail.GetMultiManyToOne(Me, Nothing, Filter)
				' Put back to False right after the fetch, so other GetMulti calls on this same
				' collection keep the default clear behaviour.
				_customerReturnDetail.SuppressClearInGetMulti=False
				' The collection is marked fetched even when Filter limited the rows. A later call
				' without forceFetch or AlwaysFetch returns that filtered subset and does not
				' query again.
				_alreadyFetchedCustomerReturnDetail = True
			End If
			Return _customerReturnDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerReturnDetail'. These settings will be taken into account
		''' when the property CustomerReturnDetail is requested or GetMultiCustomerReturnDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersCustomerReturnDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_customerReturnDetail.SortClauses = sortClauses
			_customerReturnDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>	Gets a collection of 'InventoryItemEntity' instances, related to this entity using a relation of type 'm:n', and fetches these related entities.</summary>
		''' <remarks>See remarks on GetMultiCustomerReturnDetail(forceFetch) for more information</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data objects, and will refetch all related data objects from the database</param>
		''' <returns>InventoryItemCollection</returns>
		Public Function GetMultiInventoryItemCollectionViaCustomerReturnDetail(ByVal forceFetch As Boolean) As InventoryItemCollection
			Return GetMultiInventoryItemCollectionViaCustomerReturnDetail(forceFetch, _inventoryItemCollectionViaCustomerReturnDetail.EntityFactoryToUse)
		End Function
		''' <summary>	Gets a collection of 'InventoryItemEntity' instances, related to this entity using a relation of type 'm:n', and fetches these related entities.</summary>
		''' <remarks>See remarks on GetMultiCustomerReturnDetail(forceFetch) for more information</remarks>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data objects, and will refetch all related data objects from the database</param>
		''' <returns>InventoryItemCollection</returns>
		Public Overridable Function GetMultiInventoryItemCollectionViaCustomerReturnDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As InventoryItemCollection
			' Same gate as the detail collection: no query while serializing, deserializing or in
			' design mode, and otherwise only when not yet fetched or when forced.
			If ((Not _alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail) Or forceFetch Or _alwaysFetchInventoryItemCollectionViaCustomerReturnDetail) AndAlso Not IsSerializing() AndAlso Not IsDeserializing() AndAlso Not InDesignMode() Then
				If Me.ParticipatesInTransaction AndAlso Not _inventoryItemCollectionViaCustomerReturnDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_inventoryItemCollectionViaCustomerReturnDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression
				' The alias "CustomerReturnEntity__" must match the alias given to the
				' CustomerReturn side of the first relation in
				' GetRelationsForField("InventoryItemCollectionViaCustomerReturnDetail"). If
				' either string changes alone, the filter points at a table alias the query does
				' not contain.
				filter.Add(New FieldCompareValuePredicate(CustomerReturnFields.StrCustomerReturnId, ComparisonOperator.Equal, Me.StrCustomerReturnId, "CustomerReturnEntity__"))

				' 05-10-2016: If forceFetch passed as false, the callee demands not to clear the collection in case it's dirty (so no changes present). We have to flip
				' this logic since the underlying call does the opposite: ClearBeforeFetch = false => clear if dirty. This is object behavior, not HQE behavior, so there
				' the regular logic is written.
				_inventoryItemCollectionViaCustomerReturnDetail.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_inventoryItemCollectionViaCustomerReturnDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_inventoryItemCollectionViaCustomerReturnDetail.GetMulti(filter, GetRelationsForField("InventoryItemCollectionViaCustomerReturnDetail"))
				' Put back to False right after the fetch, so other GetMulti calls on this
				' collection keep the default clear behaviour.
				_inventoryItemCollectionViaCustomerReturnDetail.SuppressClearInGetMulti=False
				_alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail = True
			End If
			Return _inventoryItemCollectionViaCustomerReturnDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'InventoryItemCollectionViaCustomerReturnDetail'. These settings will be taken into account
		''' when the property InventoryItemCollectionViaCustomerReturnDetail is requested or GetMultiInventoryItemCollectionViaCustomerReturnDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaCustomerReturnDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_inventoryItemCollectionViaCustomerReturnDetail.SortClauses = sortClauses
			_inventoryItemCollectionViaCustomerReturnDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>	Gets a single related entity of type 'CustomerEntity' which is related to this entity. If the entity is found in memory, it's returned from memory,
        ''' otherwise it will be fetched from the persistent storage. </summary>
		''' <remarks>See remarks on GetMultiCustomerReturnDetail(forceFetch) for more information</remarks>
		''' <returns>Fetched entity of type CustomerEntity if found. If not found, the ('Lazy Load') field 'Customer' is set to a single empty new element of type 'CustomerEntity' (check with .IsNew()) which is <b>not</b> added to the context (if set) or a NewIfNotFound instance (if NewIfNotFound is true).</returns>
		Public Overridable Function GetSingleCustomer() As CustomerEntity
			Return GetSingleCustomer(False)
		End Function

		''' <summary>	Gets a single related entity of type 'CustomerEntity' which is related to this entity. If the entity is found in memory, and forceFetch is false,
		''' it's returned from memory, otherwise it will be fetched from the persistent storage. </summary>
		''' <remarks>See remarks on GetMultiCustomerReturnDetail(forceFetch) for more information</remarks>
		''' <returns>Fetched entity of type CustomerEntity if found. If not found, the ('Lazy Load') field 'Customer' is set to a single empty new element of type 'CustomerEntity' (check with .IsNew()) which is <b>not</b> added to the context (if set) or a NewIfNotFound instance (if NewIfNotFound is true).</returns>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data objects, and will refetch all related data objects from the database</param>
		Public Overridable Function GetSingleCustomer(ByVal forceFetch As Boolean) As CustomerEntity
			If ( (Not _alreadyFetchedCustomer) Or forceFetch Or _alwaysFetchCustomer) AndAlso Not Me.IsSerializing() AndAlso Not Me.IsDeserializing() AndAlso Not InDesignMode() Then
				Dim doesLazyLoadingOccur, fetchSucceeded As Boolean
				' When the framework says no lazy load should occur, no query runs and
				' fetchSucceeded stays False. What happens next depends on NewIfNotFound.
				doesLazyLoadingOccur=Me.CheckIfLazyLoadingShouldOccur(Relations.CustomerEntityUsingStrCustomerId)
				Dim newEntity As CustomerEntity = New CustomerEntity()
				' The new entity joins the transaction before FetchUsingPK, so the read uses this
				' entity's transaction. If nothing is found, it is removed again below.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				fetchSucceeded = False
				If doesLazyLoadingOccur Then
					fetchSucceeded = newEntity.FetchUsingPK(Me.StrCustomerId)
				End If
				If fetchSucceeded Then
					If (Not Me.ActiveContext Is Nothing) Then
						' With an active context, the context's own instance for this customer is
						' used in place of the freshly fetched copy. This keeps one object per
						' customer within that context.
						newEntity = CType(Me.ActiveContext.Get(newEntity), CustomerEntity)
					End If
					Me.Customer = newEntity
				Else
					If _customerReturnsNewIfNotFound Then
						' When a query ran and found nothing, the customer is replaced by the
						' empty new entity. When no query was allowed, an existing _customer is
						' kept, and the empty entity fills in only if there was none.
						If doesLazyLoadingOccur OrElse (Not doesLazyLoadingOccur AndAlso (_customer Is Nothing)) Then
							Me.Customer = newEntity
						End If
					Else
						' With NewIfNotFound off, a miss (or a skipped lazy load) leaves Customer
						' as Nothing, dropping any earlier reference.
						Me.Customer = Nothing
					End If
				End If
				' The flag is set only on a successful fetch. After a miss, every later access of
				' Customer queries again, even if an empty NewIfNotFound entity was assigned.
				_alreadyFetchedCustomer = fetchSucceeded
				If Me.ParticipatesInTransaction AndAlso Not fetchSucceeded Then
					' transaction is required (obv) but fetch didn't succeed. So remove entity from the transaction, as it's not used. 
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _customer
		End Function

		''' <summary>	Gets a single related entity of type 'WarehouseEntity' which is related to this entity. If the entity is found in memory, it's returned from memory,
        ''' otherwise it will be fetched from the persistent storage. </summary>
		''' <remarks>See remarks on GetMultiCustomerReturnDetail(forceFetch) for more information</remarks>
		''' <returns>Fetched entity of type WarehouseEntity if found. If not found, the ('Lazy Load') field 'Warehouse' is set to a single empty new element of type 'WarehouseEntity' (check with .IsNew()) which is <b>not</b> added to the context (if set) or a NewIfNotFound instance (if NewIfNotFound is true).</returns>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(False)
		End Function

		''' <summary>	Gets a single related entity of type 'WarehouseEntity' which is related to this entity. If the entity is found in memory, and forceFetch is false,
		''' it's returned from memory, otherwise it will be fetched from the persistent storage. </summary>
		''' <remarks>See remarks on GetMultiCustomerReturnDetail(forceFetch) for more information</remarks>
		''' <returns>Fetched entity of type WarehouseEntity if found. If not found, the ('Lazy Load') field 'Warehouse' is set to a single empty new element of type 'WarehouseEntity' (check with .IsNew()) which is <b>not</b> added to the context (if set) or a NewIfNotFound instance (if NewIfNotFound is true).</returns>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data objects, and will refetch all related data objects from the database</param>
		Public Overridable Function GetSingleWarehouse(ByVal forceFetch As Boolean) As WarehouseEntity
			If ( (Not _alreadyFetchedWarehouse) Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not Me.IsSerializing() AndAlso Not Me.IsDeserializing() AndAlso Not InDesignMode() Then
				Dim doesLazyLoadingOccur, fetchSucceeded As Boolean
				' When the framework says no lazy load should occur, no query runs and
				' fetchSucceeded stays False. What happens next depends on NewIfNotFound.
				doesLazyLoadingOccur=Me.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseId)
				Dim newEntity As WarehouseEntity = New WarehouseEntity()
				' The new entity joins the transaction before FetchUsingPK, so the read uses this
				' entity's transaction. If nothing is found, it is removed again below.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				fetchSucceeded = False
				If doesLazyLoadingOccur Then
					fetchSucceeded = newEntity.FetchUsingPK(Me.StrWarehouseId)
				End If
				If fetchSucceeded Then
					If (Not Me.ActiveContext Is Nothing) Then
						' With an active context, the context's own instance for this warehouse is
						' used in place of the freshly fetched copy. This keeps one object per
						' warehouse within that context.
						newEntity = CType(Me.ActiveContext.Get(newEntity), WarehouseEntity)
					End If
					Me.Warehouse = newEntity
				Else
					If _warehouseReturnsNewIfNotFound Then
						' When a query ran and found nothing, the warehouse is replaced by the
						' empty new entity. When no query was allowed, an existing _warehouse is
						' kept, and the empty entity fills in only if there was none.
						If doesLazyLoadingOccur OrElse (Not doesLazyLoadingOccur AndAlso (_warehouse Is Nothing)) Then
							Me.Warehouse = newEntity
						End If
					Else
						' With NewIfNotFound off, a miss (or a skipped lazy load) leaves Warehouse
						' as Nothing, dropping any earlier reference.
						Me.Warehouse = Nothing
					End If
				End If
				' The flag is set only on a successful fetch. After a miss, every later access of
				' Warehouse queries again, even if an empty NewIfNotFound entity was assigned.
				_alreadyFetchedWarehouse = fetchSucceeded
				If Me.ParticipatesInTransaction AndAlso Not fetchSucceeded Then
					' transaction is required (obv) but fetch didn't succeed. So remove entity from the transaction, as it's not used. 
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _warehouse
		End Function

		''' <summary>Adds the internals to the active context. </summary>
		Protected Overrides Sub AddInternalsToContext()
			' Both collections are always created in InitClassMembers, so they need no null check;
			' the single related entities may be Nothing.
			_customerReturnDetail.ActiveContext = MyBase.ActiveContext
			Me._inventoryItemCollectionViaCustomerReturnDetail.ActiveContext = MyBase.ActiveContext

			If (Not _customer Is Nothing) Then
				_customer.ActiveContext = MyBase.ActiveContext
			End If

			If (Not _warehouse Is Nothing) Then
				_warehouse.ActiveContext = MyBase.ActiveContext
			End If

		End Sub		

		''' <summary>Performs the insert of the entity in the persistent storage (database), through the dao.</summary>
		Protected Overrides Function InsertEntity() As Boolean
			' A new DAO is created per call; the entity's current transaction is passed in, so the
			' insert joins it.
			Dim dao As CustomerReturnDAO = DirectCast(Me.CreateDAOInstance(), CustomerReturnDAO)
			return dao.AddNew(Me.Fields, Me.Transaction)
		End Function
		
		''' <summary>Performs the update of the entity in the persistent storage (database), through the dao.</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CustomerReturnDAO = DirectCast(Me.CreateDAOInstance(), CustomerReturnDAO)
			return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Performs the update of the entity in the persistent storage (database), through the dao, but applies an extra filter on the where clause: the updateRestriction.
		''' Be aware that when the filter eliminates the entity from the persistent storage, the row in the database will not be updated, and the update isn't successfull.</summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CustomerReturnDAO = DirectCast(Me.CreateDAOInstance(), CustomerReturnDAO)
			return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

#Region "Custom Entity base code"
		''' <summary>Initializes the fields of this entity.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()

			Fields = CreateFields()
			' A new empty entity is saved through InsertEntity, not UpdateEntity.
			IsNew = True
			Validator = validatorToUse
			InitClassMembers()

			OnInitialized()
		End Sub

		''' <summary>Creates an instance of the EntityFields object, with the Fields related to this Entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReturnEntity)
		End Function

		''' <summary>Creates a new ITransaction object, using the passed in IsolationLevel value</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>		
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Retrieves all related entities which have circular reference with this entity instance, keyed by property name.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Singles that were never loaded appear here as Nothing; the collections are always
			' present.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Customer", _customer)
			toReturn.Add("Warehouse", _warehouse)
			toReturn.Add("CustomerReturnDetail", _customerReturnDetail)
			toReturn.Add("InventoryItemCollectionViaCustomerReturnDetail", _inventoryItemCollectionViaCustomerReturnDetail)
			Return toReturn
		End Function

		''' <summary>Initializes the instance with the passed in value. This will load the data from the persistent storage into the fields of the entity instance. </summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturn which data should be fetched into this CustomerReturn object</param>
		''' <param name="validator">The validator object for this CustomerReturnEntity</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerReturnId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Validator = validator
			' The members are created before the fetch, because a prefetch path fills these
			' collections and related entities during Fetch.
			InitClassMembers()
			Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strCustomerReturnId, prefetchPathToUse, Nothing, Nothing)			
			' A missing row leaves the entity new with the requested PK already in its field. A
			' later save then inserts instead of updating.
			IsNew = Not(wasSuccesful)

			OnInitialized()
		End Sub


		''' <summary>Initializes the member collections, if any.</summary>
		Private Sub InitClassMembers()
			' The detail collection knows its containing entity. The inventory item collection
			' created below does not, so items added to it are not tied back to this return.
			_customerReturnDetail = New CustomerReturnDetailCollection(New CustomerReturnDetailEntityFactory())
			_customerReturnDetail.SetContainingEntityInfo(Me, "CustomerReturn")
			_alwaysFetchCustomerReturnDetail = False
			_alreadyFetchedCustomerReturnDetail = False
			_inventoryItemCollectionViaCustomerReturnDetail = new InventoryItemCollection(new InventoryItemEntityFactory())
			_alwaysFetchInventoryItemCollectionViaCustomerReturnDetail = False
			_alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail = False
			_customer = Nothing
			' By default a missing customer yields an empty new CustomerEntity instead of Nothing.
			_customerReturnsNewIfNotFound = True
			_alwaysFetchCustomer = False
			_alreadyFetchedCustomer = False
			_warehouse = Nothing
			' By default a missing warehouse yields an empty new WarehouseEntity instead of
			' Nothing.
			_warehouseReturnsNewIfNotFound = True
			_alwaysFetchWarehouse = False
			_alreadyFetchedWarehouse = False
		
			' Runs after every member has its default value, so injected values are not
			' overwritten. OnInitClassMembersComplete comes last.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

#End Region

		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' One entry per entity field, keyed by field name; every per-field dictionary is
			' empty. A field added to the entity needs its own entry here.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Entity field CntId
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			' Entity field StrCustomerReturnId
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerReturnId", fieldHashtable)
			' Entity field DtmDate
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			' Entity field StrCustomerId
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerId", fieldHashtable)
			' Entity field StrOriginalDocument
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)
			' Entity field StrOriginalDocumentType
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)
			' Entity field BlnCredit
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnCredit", fieldHashtable)
			' Entity field BlnPrinted
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPrinted", fieldHashtable)
			' Entity field StrRemarks
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			' Entity field StrWarehouseId
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)
			' Entity field DecTransactionDiscount
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionDiscount", fieldHashtable)
			' Entity field IntMaxLineNoDetail
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntMaxLineNoDetail", fieldHashtable)
			' Entity field BlnPosted
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			' Entity field DtmPostedDate
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			' Entity field StrGeneralLedgerId
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			' Entity field BlnAllocated
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			' Entity field DecAmountAllocated
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
			' Entity field BlnVoid
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			' Entity field SintRecVer
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			' Entity field DtmDateEntered
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			' Entity field StrUserName
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			' Entity field StrTerminalName
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			' Entity field StrVer
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub


		''' <summary> Removes the sync logic for member _customer</summary>
		Private Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The handler and names passed here must match those in SetupSyncCustomer, so the
			' subscription made there is the one removed. The field is cleared only after this
			' call, because the call needs the old reference.
			PerformDesetupSyncRelatedEntity( _customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingStrCustomerId, true, signalRelatedEntity, "CustomerReturn", resetFKFields, New Integer() { CustomerReturnFieldIndex.StrCustomerId } )
			_customer = Nothing
		End Sub

		''' <summary> sets the sync logic for member _customer</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCustomer(ByVal relatedEntity As IEntity)
			' Assigning the same instance again is a no-op. Otherwise it would be detached and
			' re-attached, resetting its FK field in between.
			If _customer Is relatedEntity Then
				return
			End If
			' The old customer is detached first: it is signalled and StrCustomerId is reset
			' before the new one is stored and synced.
			DesetupSyncCustomer(True, True)
			_customer = DirectCast(relatedEntity, CustomerEntity)
			PerformSetupSyncRelatedEntity( _customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingStrCustomerId, True, _alreadyFetchedCustomer, New String() { } )

		End Sub

		''' <summary> Handles property change notifications which are forwarded by related entities. </summary>
		Private Sub OnCustomerPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			' Takes no action on any property. It exists so setup and desetup can subscribe and
			' unsubscribe the same handler.
			Select Case e.PropertyName				
				Case Else
					' No action
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _warehouse</summary>
		Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The handler and names passed here must match those in SetupSyncWarehouse, so the
			' subscription made there is the one removed. The field is cleared only after this
			' call, because the call needs the old reference.
			PerformDesetupSyncRelatedEntity( _warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, true, signalRelatedEntity, "CustomerReturn", resetFKFields, New Integer() { CustomerReturnFieldIndex.StrWarehouseId } )
			_warehouse = Nothing
		End Sub

		''' <summary> sets the sync logic for member _warehouse</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
			' Assigning the same instance again is a no-op. Otherwise it would be detached and
			' re-attached, resetting its FK field in between.
			If _warehouse Is relatedEntity Then
				return
			End If
			' The old warehouse is detached first: it is signalled and StrWarehouseId is reset
			' before the new one is stored and synced.
			DesetupSyncWarehouse(True, True)
			_warehouse = DirectCast(relatedEntity, WarehouseEntity)
			PerformSetupSyncRelatedEntity( _warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, _alreadyFetchedWarehouse, New String() { } )

		End Sub

		''' <summary> Handles property change notifications which are forwarded by related entities. </summary>
		Private Sub OnWarehousePropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			' Takes no action on any property. It exists so setup and desetup can subscribe and
			' unsubscribe the same handler.
			Select Case e.PropertyName				
				Case Else
					' No action
			End Select
		End Sub

		''' <summary> Fetches the entity from the persistent storage. Fetch simply reads the entity into an EntityFields object. </summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturn which data should be fetched into this CustomerReturn object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, False otherwise.</returns>
		Private Function Fetch(ByVal strCustomerReturnId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' The PK value is written into the field before FetchExisting, because the fetch
				' reads the row by the value in that field. The value stays there even when no row
				' is found.
				MyBase.Fields(CInt(CustomerReturnFieldIndex.StrCustomerReturnId)).ForcedCurrentValueWrite(strCustomerReturnId)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields reached the Fetched state. An unknown or Nothing ID
				' returns False instead of throwing.
				Return (MyBase.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO throws, so it always pairs with OnFetch.
				OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object for that entity. Is also used in the
		''' base class for deserialization of the entity.</summary>
		''' <returns>The requested DAO object</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerReturnDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerReturnEntityFactory()
		End Function


#Region "Class Property Declarations"


		''' <summary>Gets the relations object with the relations of this entity</summary>
		Public Shared ReadOnly Property Relations() As CustomerReturnRelations
			Get
				' A new relations object is built on every call, so callers may change what they
				' get (for example set aliases) without affecting each other. The cost is an
				' allocation per access.
				Return New CustomerReturnRelations()
			End Get
		End Property
		''' <summary>Gets the custom properties for this entity type</summary>
		Public Shared ReadOnly Property CustomProperties as Dictionary(Of string, string)
			Get
				return _customProperties
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entities of the 'CustomerReturnDetail' relation</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerReturnDetail() As IPrefetchPathElement
			Get
				' A new element is built on every access, so sub-paths added by one caller do not
				' affect another. Index (0) takes the single relation returned for this field.
				return new PrefetchPathElement(new CustomerReturnDetailCollection(), CType(GetRelationsForField("CustomerReturnDetail")(0), IEntityRelation), CInt(EntityType.CustomerReturnEntity), CInt(EntityType.CustomerReturnDetailEntity), 0, Nothing, Nothing, Nothing, "CustomerReturnDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany )
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entities of the 'InventoryItemCollectionViaCustomerReturnDetail' relation</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaCustomerReturnDetail() As IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = CustomerReturnEntityBase.Relations.CustomerReturnDetailEntityUsingStrCustomerReturnId
				' This sets aliases on the instance just returned. Relations builds a new
				' CustomerReturnRelations on every access, so the aliasing does not leak into
				' other callers' relation objects.
				relation.SetAliases(string.Empty, "CustomerReturnDetail_")

				' The m:n element pairs the aliased return-to-line relation with the full two-hop
				' chain, so the aliases must match those in GetRelationsForField.
				return new PrefetchPathElement(new InventoryItemCollection(),relation, CInt(EntityType.CustomerReturnEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, GetRelationsForField("InventoryItemCollectionViaCustomerReturnDetail"), "InventoryItemCollectionViaCustomerReturnDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany )
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entities of the 'Customer' relation</summary>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
			Get
				' A new element on every access. Index (0) is the only relation returned for
				' "Customer".
				return new PrefetchPathElement(new CustomerCollection(),CType(GetRelationsForField("Customer")(0), IEntityRelation), CInt(EntityType.CustomerReturnEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, Nothing, "Customer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne )
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entities of the 'Warehouse' relation</summary>
		Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
			Get
				' A new element on every access. Index (0) is the only relation returned for
				' "Warehouse".
				return new PrefetchPathElement(new WarehouseCollection(),CType(GetRelationsForField("Warehouse")(0), IEntityRelation), CInt(EntityType.CustomerReturnEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne )
			End Get
		End Property

		''' <summary>Gets the type of the entity</summary>
		<Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CustomerReturnEntity"
			End Get
		End Property
		''' <summary>Gets the custom properties for this entity type</summary>
		<Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of string, string)
			Get
				return CustomProperties
			End Get
		End Property

		''' <summary>Gets the field custom properties for this entity type</summary>
		<Browsable(false), XmlIgnore()> _
		public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of string, string))
			Get
				return FieldsCustomProperties
			End Get
		End Property
		''' <summary>Gets the field custom properties for this entity type</summary>
		public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of string, string))
			Get
				return _fieldsCustomProperties
			End Get
		End Property
		''' <summary>The CntId property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Read-only here; this class gives no way to set CntId.
				Return CType(GetValue(CustomerReturnFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary>The StrCustomerReturnId property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property StrCustomerReturnId() As String
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.StrCustomerReturnId, True), String)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.StrCustomerReturnId, value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property DtmDate() As DateTime
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.DtmDate, True), DateTime)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.DtmDate, value, True)
			End Set
		End Property

		''' <summary>The StrCustomerId property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property StrCustomerId() As String
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.StrCustomerId, True), String)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.StrCustomerId, value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocument property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property StrOriginalDocument() As String
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.StrOriginalDocument, True), String)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.StrOriginalDocument, value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocumentType property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property StrOriginalDocumentType() As String
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.StrOriginalDocumentType, True), String)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.StrOriginalDocumentType, value, True)
			End Set
		End Property

		''' <summary>The BlnCredit property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property BlnCredit() As Boolean
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.BlnCredit, True), Boolean)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.BlnCredit, value, True)
			End Set
		End Property

		''' <summary>The BlnPrinted property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property BlnPrinted() As Boolean
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.BlnPrinted, True), Boolean)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.BlnPrinted, value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.StrRemarks, True), String)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.StrRemarks, value, True)
			End Set
		End Property

		''' <summary>The StrWarehouseId property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property StrWarehouseId() As String
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.StrWarehouseId, True), String)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.StrWarehouseId, value, True)
			End Set
		End Property

		''' <summary>The DecTransactionDiscount property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property DecTransactionDiscount() As Double
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.DecTransactionDiscount, True), Double)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.DecTransactionDiscount, value, True)
			End Set
		End Property

		''' <summary>The IntMaxLineNoDetail property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property IntMaxLineNoDetail() As Integer
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.IntMaxLineNoDetail, True), Integer)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.IntMaxLineNoDetail, value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.BlnPosted, True), Boolean)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of DateTime)
			Get
				' This is the only getter here that reads with False. A stored null comes back as
				' Nothing rather than a default date.
				Dim value As Object = GetValue(CustomerReturnFieldIndex.DtmPostedDate, False)
				If value Is Nothing Then
					Return Nothing
				End If
				Return CType(value, Global.System.Nullable(Of DateTime))
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.StrGeneralLedgerId, True), String)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.BlnAllocated, True), Boolean)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.BlnAllocated, value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.DecAmountAllocated, True), Double)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.DecAmountAllocated, value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.BlnVoid, True), Boolean)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.SintRecVer, True), Short)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.DtmDateEntered, True), DateTime)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.StrUserName, True), String)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.StrTerminalName, True), String)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity CustomerReturn<br/><br/></summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(CustomerReturnFieldIndex.StrVer, True), String)
			End Get
			Set
				SetValue(CustomerReturnFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary>Gets the CustomerReturnDetailCollection collection of type CustomerReturnDetailCollection, using a relation of type CustomerReturnEntityBase.Relations.CustomerReturnDetailEntityUsingStrCustomerReturnId</summary>
		Public Overridable ReadOnly Property CustomerReturnDetail() As CustomerReturnDetailCollection
			Get
				' Reading this property can run a query. See GetMultiCustomerReturnDetail.
				Return GetMultiCustomerReturnDetail(False)
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether _customerReturnDetail is always fetched from the database in the getter.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchCustomerReturnDetail() As Boolean
			Get
				Return _alwaysFetchCustomerReturnDetail
			End Get
			Set
				_alwaysFetchCustomerReturnDetail = Value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether the container member _customerReturnDetail has already been fetched</summary>
		<Browsable(false)> _
		Public Property AlreadyFetchedCustomerReturnDetail() As Boolean
			Get
				Return _alreadyFetchedCustomerReturnDetail
			End Get
			Set
				' Turning the flag from True to False also empties the collection, so the next
				' access reloads it from the database.
				If _alreadyFetchedCustomerReturnDetail AndAlso Not value AndAlso Not _customerReturnDetail Is Nothing Then
					_customerReturnDetail.Clear()
				End If
				_alreadyFetchedCustomerReturnDetail = value
			End Set
		End Property

		''' <summary>Gets the InventoryItemCollection collection of type InventoryItemCollection, using a relation of type CustomerReturnEntityBase.Relations.CustomerReturnDetailEntityUsingStrCustomerReturnId</summary>
		Public Overridable ReadOnly Property InventoryItemCollectionViaCustomerReturnDetail() As InventoryItemCollection
			Get
				' Reading this property can run a query through the detail lines.
				Return GetMultiInventoryItemCollectionViaCustomerReturnDetail(False)
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether _inventoryItemCollectionViaCustomerReturnDetail is always fetched from the database in the getter.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchInventoryItemCollectionViaCustomerReturnDetail() As Boolean
			Get
				Return _alwaysFetchInventoryItemCollectionViaCustomerReturnDetail
			End Get
			Set
				_alwaysFetchInventoryItemCollectionViaCustomerReturnDetail = Value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether the container member _inventoryItemCollectionViaCustomerReturnDetail has already been fetched</summary>
		<Browsable(false)> _
		Public Property AlreadyFetchedInventoryItemCollectionViaCustomerReturnDetail() As Boolean
			Get
				Return _alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail
			End Get
			Set
				' Turning the flag from True to False also empties the collection, so the next
				' access reloads it from the database.
				If _alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail AndAlso Not value AndAlso Not _inventoryItemCollectionViaCustomerReturnDetail Is Nothing Then
					_inventoryItemCollectionViaCustomerReturnDetail.Clear()
				End If
				_alreadyFetchedInventoryItemCollectionViaCustomerReturnDetail = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CustomerEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				' Reading this property can run a query. See GetSingleCustomer.
				Return GetSingleCustomer(false)
			End Get
			Set (value As CustomerEntity)
				' During deserialization the sync is wired directly, without calling into the
				' related entity's SetRelatedEntity.
				If IsDeserializing Then
					SetupSyncCustomer(value)
				Else
					' Assigning Nothing when no customer is set does nothing.
					If value Is Nothing Then
						If Not _customer Is Nothing Then
							_customer.UnsetRelatedEntity(Me, "CustomerReturn")
						End If
					Else
						' A different customer is attached through its own SetRelatedEntity with
						' this return's member name "CustomerReturn". Assigning the current
						' instance again does nothing.
						If Not _customer Is value Then
							value.SetRelatedEntity(Me, "CustomerReturn")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether _customer is always fetched from the database in the getter.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				Return _alwaysFetchCustomer
			End Get
			Set (Value As Boolean)
				_alwaysFetchCustomer = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether the container member _customer has already been fetched</summary>
		<Browsable(false)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				Return _alreadyFetchedCustomer
			End Get
			Set
				' Turning the flag from True to False drops the reference, so the next Customer
				' access loads it again.
				If _alreadyFetchedCustomer AndAlso Not value Then
					Me._customer = Nothing
				End If
				_alreadyFetchedCustomer = value
			End Set
		End Property
		''' <summary> Gets or sets a value indicating whether the _customer instancremove should be reset to a new instance in case the referenced instance is not found in the persistent storage. If the CustomerReturn instance
		''' has to participate in a transaction, NewIfNotFound has to be false otherwise the transaction will be broken. Don't use .NewIfNotFound = true to create new instances on the fly, instead
		''' call .RelationManagerName(...).GetOrAddNew(). This is merely for backward compatibility.</summary>
		''' <remarks>Be aware that NewIfNotFound is also false when the related entity is deleted.</remarks>
		<Browsable(False)> _
		Public Property CustomerReturnsNewIfNotFound() As Boolean
			Get
				return _customerReturnsNewIfNotFound
			End Get
			Set
				_customerReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'WarehouseEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				' Reading this property can run a query. See GetSingleWarehouse.
				Return GetSingleWarehouse(false)
			End Get
			Set (value As WarehouseEntity)
				' During deserialization the sync is wired directly, without calling into the
				' related entity's SetRelatedEntity.
				If IsDeserializing Then
					SetupSyncWarehouse(value)
				Else
					' Assigning Nothing when no warehouse is set does nothing.
					If value Is Nothing Then
						If Not _warehouse Is Nothing Then
							_warehouse.UnsetRelatedEntity(Me, "CustomerReturn")
						End If
					Else
						' A different warehouse is attached through its own SetRelatedEntity with
						' this return's member name "CustomerReturn". Assigning the current
						' instance again does nothing.
						If Not _warehouse Is value Then
							value.SetRelatedEntity(Me, "CustomerReturn")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether _warehouse is always fetched from the database in the getter.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				Return _alwaysFetchWarehouse
			End Get
			Set (Value As Boolean)
				_alwaysFetchWarehouse = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether the container member _warehouse has already been fetched</summary>
		<Browsable(false)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				Return _alreadyFetchedWarehouse
			End Get
			Set
				' Turning the flag from True to False drops the reference, so the next Warehouse
				' access loads it again.
				If _alreadyFetchedWarehouse AndAlso Not value Then
					Me._warehouse = Nothing
				End If
				_alreadyFetchedWarehouse = value
			End Set
		End Property
		''' <summary> Gets or sets a value indicating whether the _warehouse instancremove should be reset to a new instance in case the referenced instance is not found in the persistent storage. If the CustomerReturn instance
		''' has to participate in a transaction, NewIfNotFound has to be false otherwise the transaction will be broken. Don't use .NewIfNotFound = true to create new instances on the fly, instead
		''' call .RelationManagerName(...).GetOrAddNew(). This is merely for backward compatibility.</summary>
		''' <remarks>Be aware that NewIfNotFound is also false when the related entity is deleted.</remarks>
		<Browsable(False)> _
		Public Property WarehouseReturnsNewIfNotFound() As Boolean
			Get
				return _warehouseReturnsNewIfNotFound
			End Get
			Set
				_warehouseReturnsNewIfNotFound = value
			End Set
		End Property

		<Browsable(false), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This entity is in no inheritance hierarchy, so it is never a subtype.
				return CType(InheritanceHierarchyType.None, InheritanceHierarchyType)
			End Get
		End Property
		<Browsable(false), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				return False
			End Get
		End Property
		<Browsable(false), XmlIgnore> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CType(LORLETO.MelvoLor.DAL.EntityType.CustomerReturnEntity, Integer)
			End Get
		End Property
#End Region

		''' <summary>The names of the related-entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the case labels used in GetRelationsForField,
			''' SetRelatedEntityProperty and GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Customer As String = "Customer"
			Public Shared ReadOnly Warehouse As String = "Warehouse"
			Public Shared ReadOnly CustomerReturnDetail As String = "CustomerReturnDetail"
			Public Shared ReadOnly InventoryItemCollectionViaCustomerReturnDetail As String = "InventoryItemCollectionViaCustomerReturnDetail"

			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
