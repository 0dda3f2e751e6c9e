Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	''' <summary>
	''' General base class for the AssetWasteEntity class which is mapped onto the 'AssetWaste' table. 
	''' </summary>
	<Serializable()> _
	Public MustInherit Class AssetWasteEntityBase
		Inherits CommonEntityBase
		
#Region "Class Member Declarations"
		''' <summary>
		''' These dictionaries are shared, so a change to them is seen by every instance.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		Private WithEvents _assetWasteDetail As AssetWasteDetailCollection
		''' <summary>
		''' The always-fetch flag forces a reload on every read. The already-fetched flag stops
		''' repeated queries.
		''' </summary>
		Private _alwaysFetchAssetWasteDetail, _alreadyFetchedAssetWasteDetail As Boolean
		Private WithEvents _assetCollectionViaAssetWasteDetail As AssetCollection
		Private _alwaysFetchAssetCollectionViaAssetWasteDetail, _alreadyFetchedAssetCollectionViaAssetWasteDetail As Boolean
		Private WithEvents _warehouse As WarehouseEntity
		''' <summary>
		''' The ReturnsNewIfNotFound flag decides whether a missing warehouse gives an empty
		''' instance or Nothing.
		''' </summary>
		Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean

		
#End Region
		
		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' The dictionaries are shared by all instances and must exist before any instance asks
			' for CustomProperties.
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary>CTor</summary>
		Public Sub New()
			' Without a validator, no entity-level validation is attached.
			InitClassEmpty(Nothing)
		End Sub
		
		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strAssetWasteId As System.String)
			' The row is fetched at once. If it is missing, IsNew stays True.
			InitClassFetch(strAssetWasteId, Nothing, Nothing)
		End Sub
		
		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strAssetWasteId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strAssetWasteId, Nothing, prefetchPathToUse)
		End Sub
		
		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strAssetWasteId As System.String, ByVal validator As IValidator)
			InitClassFetch(strAssetWasteId, validator, Nothing)
		End Sub
		
		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' The member order here need not match GetObjectData, because values are read by key.
			_assetWasteDetail = DirectCast(info.GetValue("_assetWasteDetail", GetType(AssetWasteDetailCollection)), AssetWasteDetailCollection)
			_alwaysFetchAssetWasteDetail = info.GetBoolean("_alwaysFetchAssetWasteDetail")
			_alreadyFetchedAssetWasteDetail = info.GetBoolean("_alreadyFetchedAssetWasteDetail")
			_assetCollectionViaAssetWasteDetail = DirectCast(info.GetValue("_assetCollectionViaAssetWasteDetail", GetType(AssetCollection)), AssetCollection)
			_alwaysFetchAssetCollectionViaAssetWasteDetail = info.GetBoolean("_alwaysFetchAssetCollectionViaAssetWasteDetail")
			_alreadyFetchedAssetCollectionViaAssetWasteDetail = info.GetBoolean("_alreadyFetchedAssetCollectionViaAssetWasteDetail")
			_warehouse = DirectCast(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
			' Event handlers are not serialized, so the AfterSave handler on the restored
			' warehouse has to be attached again here.
			If _warehouse IsNot Nothing Then
				AddHandler _warehouse.AfterSave, AddressOf OnEntityAfterSave
			End If
			_warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
			_alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
			_alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")
			' This runs only after every member of this class has been read back, so the fixup
			' sees the complete related graph.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		
		
#Region "IEntity basics"
	
		''' <summary>Will perform an entity clean fields action.</summary>
		''' <param name="fieldIndex">The fieldIndex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex as Integer)
			' Assigning StrWarehouseFromId directly makes a loaded Warehouse stale. The reference
			' is dropped without resetting FK fields, since that would undo the value just
			' written. The fetched flag is cleared so the next read loads the warehouse for the
			' new id.
			Dim changedField as AssetWasteFieldIndex = CType(fieldIndex, AssetWasteFieldIndex)
			Select Case changedField
				Case AssetWasteFieldIndex.StrWarehouseFromId
					DesetupSyncWarehouse(True, False)
					_alreadyFetchedWarehouse = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
		
		''' <summary>Returns a new IInheritanceInfoProvider instance</summary>
		''' <returns>A new IInheritanceInfoProvider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		
		''' <summary>Performs any required fixup of relations which also see this object, after this object is deserialized or cloned.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' Fetched flags are rebuilt from the content. An empty collection counts as not
			' fetched, so the first read after the XML load queries the database.
			_alreadyFetchedAssetWasteDetail = (_assetWasteDetail.Count > 0)
			_alreadyFetchedAssetCollectionViaAssetWasteDetail = (_assetCollectionViaAssetWasteDetail.Count > 0)
			' A restored warehouse counts as fetched. A missing one is loaded on first access.
			_alreadyFetchedWarehouse = (_warehouse IsNot Nothing)
		End Sub

		''' <summary>
		''' Returns a list of RelationCollecctions which is related to this entity's persistent fields, that are fields which field represent a database field.
		''' </summary>
		''' <remarks>
		''' A path from this type to the type of the CollectionToFill has to be present. See EntityRelations object (USDAPEntityRelations class) for the possible paths to other types of entities.
		''' </remarks>
		''' <param name="fieldName">Name of the field in CollectionToFill to set with this instance of this type</param>
		''' <returns>The RelationCollection when the field passed (for example entity.Field01) represents a field, otherwise an empty collection</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return AssetWasteEntityBase.GetRelationsForField(fieldName)
		End Function
	
		''' <summary>
		''' Returns a list of RelationCollecctions which is related to this entity's persistent fields, that are fields which field represent a database field.
		''' </summary>
		''' <remarks>
		''' A path from this type to the type of the CollectionToFill has to be present. See EntityRelations object (USDAPEntityRelations class) for the possible paths to other types of entities.
		''' </remarks>
		''' <param name="fieldName">Name of the field in CollectionToFill to set with this instance of this type</param>
		''' <returns>The RelationCollection when the field passed (for example entity.Field01) represents a field, otherwise an empty collection</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				' These names must match MemberNames and the cases in SetRelatedEntityProperty and
				' GetRelatedData.
				Case "Warehouse"
					toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseFromId)
				Case "AssetWasteDetail"
					toReturn.Add(Relations.AssetWasteDetailEntityUsingStrAssetWasteId)
				Case "AssetCollectionViaAssetWasteDetail"
					' Both joins use aliases. "AssetWasteEntity__" names this entity's side, and
					' "AssetWasteDetail_" ties the end of the first join to the start of the
					' second. The filter in GetMultiAssetCollectionViaAssetWasteDetail uses
					' "AssetWasteEntity__", so changing an alias here means changing it there too.
					toReturn.Add(Relations.AssetWasteDetailEntityUsingStrAssetWasteId, "AssetWasteEntity__", "AssetWasteDetail_", JoinHint.None)
					' The asset end keeps an empty alias because AssetEntity is the type the asset
					' collection itself fetches.
					toReturn.Add(AssetWasteDetailEntityBase.Relations.AssetEntityUsingStrAssetId, "AssetWasteDetail_", String.Empty, JoinHint.None)
			End Select
	
			Return toReturn
		End Function

#If Not CF Then
		
		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized. Serializes members of this entity class and uses the base class' implementation to serialize the rest.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Serialize member(s) of this class
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectData
			Dim toSerialize As IEntity
			Dim toSerializeNonGeneric As IEntityCollection = Nothing
			toSerialize = Nothing 
			toSerializeNonGeneric = Nothing 
			' A document marked for deletion serializes Nothing in place of its related members,
			' so the related graph is not carried along with it. The deserializing constructor
			' then reads Nothing for these members.
			If Not MarkedForDeletion Then
				toSerializeNonGeneric = _assetWasteDetail
			End If
			' Each key written here must match the key read in the deserializing constructor. A
			' renamed key fails there when the value is read back.
			info.AddValue("_assetWasteDetail", toSerializeNonGeneric)
			info.AddValue("_alwaysFetchAssetWasteDetail", _alwaysFetchAssetWasteDetail)
			info.AddValue("_alreadyFetchedAssetWasteDetail", _alreadyFetchedAssetWasteDetail)
			toSerializeNonGeneric = Nothing 
			If Not MarkedForDeletion Then
				toSerializeNonGeneric = _assetCollectionViaAssetWasteDetail
			End If
			info.AddValue("_assetCollectionViaAssetWasteDetail", toSerializeNonGeneric)
			info.AddValue("_alwaysFetchAssetCollectionViaAssetWasteDetail", _alwaysFetchAssetCollectionViaAssetWasteDetail)
			info.AddValue("_alreadyFetchedAssetCollectionViaAssetWasteDetail", _alreadyFetchedAssetCollectionViaAssetWasteDetail)
			toSerialize = Nothing 
			If Not MarkedForDeletion Then
				toSerialize = _warehouse
			End If
			info.AddValue("_warehouse", toSerialize)
			info.AddValue("_warehouseReturnsNewIfNotFound", _warehouseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouse", _alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", _alreadyFetchedWarehouse)
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			' Call base class' implementation which will add its own members.
			MyBase.GetObjectData(info, context)
		End Sub
#End If
		
			
		''' <summary>Sets the value of a member entity's property, referenced by name.</summary>
		''' <param name="propertyName">Name of the property of the member entity to set.</param>
		''' <param name="entity">Entity to set as a member.</param>
		''' <remarks>Use this method instead of the member variables, to avoid creation of entities.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Warehouse"
					' The flag is set before the assignment, so a warehouse supplied by a prefetch
					' counts as loaded and is not queried again.
					_alreadyFetchedWarehouse = True
					Me.Warehouse = DirectCast(entity, WarehouseEntity)
				Case "AssetWasteDetail"
					' The flag is set even when entity is Nothing, so an empty prefetch result is
					' not fetched again on first access.
					_alreadyFetchedAssetWasteDetail = True
					If entity IsNot Nothing Then
						Me.AssetWasteDetail.Add(DirectCast(entity, AssetWasteDetailEntity))
					End If
				Case "AssetCollectionViaAssetWasteDetail"
					' As with the detail rows, an empty prefetch still marks the asset collection
					' as fetched.
					_alreadyFetchedAssetCollectionViaAssetWasteDetail = True
					If entity IsNot Nothing Then
						Me.AssetCollectionViaAssetWasteDetail.Add(DirectCast(entity, AssetEntity))
					End If

				' Unknown property names are ignored without error.
				Case Else 
			End Select
		End Sub
		
		''' <summary>Sets the related entity property to NULL, to remove the relationship, but doesn't update the FK in the database.</summary>
		''' <param name="relatedEntity">The object to set the property to null. If it's not a property of this object, it throws an exception</param>
		''' <param name="fieldName">Name of the relation which points at the related field.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Warehouse"
					SetupSyncWarehouse(relatedEntity)
				Case "AssetWasteDetail"
					' Only the warehouse and the detail rows can be attached this way. The asset
					' collection is reached through detail rows and has no direct link to set.
					_assetWasteDetail.Add(DirectCast(relatedEntity, AssetWasteDetailEntity))
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property to NULL, to remove the relationship, but doesn't update the FK in the database.</summary>
		''' <param name="relatedEntity">The object to set the property to null. If it's not a property of this object, it throws an exception</param>
		''' <param name="fieldName">Name of the relation which points at the related field.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity as IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne as Boolean)
			Select Case fieldName
				Case "Warehouse"
					' The warehouse itself started this removal, so it is not signalled back. The
					' FK field is reset because the link is being removed.
					DesetupSyncWarehouse(False, True)
				Case "AssetWasteDetail"
					' Removal is handled by the base class so the detail entity's link back to
					' this document is updated too, depending on signalRelatedEntityManyToOne.
					MyBase.PerformRelatedEntityRemoval(_assetWasteDetail, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
			End Select
		End Sub
		
		''' <summary>Gets all related data objects, based on the relations this object has. Should only be called for debug usage, it retrieves all data at once.</summary>
		''' <returns>A list of all related objects, which can be empty.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' The returned list is always empty.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function
		
		''' <summary>Gets all related data objects, based on the relations this object has. Should only be called for debug usage, it retrieves all data at once.</summary>
		''' <returns>A list of all related objects, which can be empty.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Warehouse is the entity this row's foreign key points at, and is the only one listed
			' here.
			If Not _warehouse Is Nothing Then
				toReturn.Add(_warehouse)
			End If
			
			Return toReturn
		End Function
		
		''' <summary>Gets all related data collections, based on the relations this object has. Should only be called for debug usage, it retrieves all data at once.</summary>
		''' <returns>A list of all related Collection(Of T), which can be empty</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the detail collection is listed. The asset collection is a view reached through
			' detail rows.
			toReturn.Add(_assetWasteDetail)
			Return toReturn
		End Function
		

#End Region
		
#Region ""
		''' <summary>Retrieves the entity using a column value and using a prefetch path. </summary>
		''' <param name="strAssetWasteId">PK value for AssetWaste which data should be fetched into this AssetWaste object</param>
		Public Function FetchUsingPK(ByVal strAssetWasteId As System.String) As Boolean
			Return FetchUsingPK(strAssetWasteId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a column value and using a prefetch path. </summary>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Function FetchUsingPK(ByVal strAssetWasteId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strAssetWasteId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a column value and using a prefetch path. </summary>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use for retrieval. Can be Nothing</param>
		Public Function FetchUsingPK(ByVal strAssetWasteId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strAssetWasteId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves the entity using a column value and using a prefetch path. </summary>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use for retrieval. Can be Nothing</param>
		''' <param name="excludedIncludedFields">ExcludeIncludeFieldsList instance which specifies the fields of the target entity to exclude or include (not both) from the fetch, can be Nothing for all fields.</param>
		Public Function FetchUsingPK(ByVal strAssetWasteId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strAssetWasteId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Retrieves the entity using the PK of the entity. The current PK fields are used to retrieve the entity. </summary>
		''' <returns>True if Refetch successful, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the in-memory StrAssetWasteId. If that value was changed and not saved,
			' another row is loaded.
			Return Fetch(Me.StrAssetWasteId, Nothing, Nothing, Nothing)
		End Function

#End Region
		
		''' <summary>Tests the original value of a field if it is null.</summary>
		''' <param name="fieldIndex">Index of the field to test</param>
		''' <returns>true if the original value read from the db is null, false otherwise.</returns>
		Public Overloads Function TestOriginalFieldValueForNull(ByVal fieldIndex as AssetWasteFieldIndex) As Boolean
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function


		''' <summary>Tests the current value of a field if it is null.</summary>
		''' <param name="fieldIndex">Index of the field to test</param>
		''' <returns>true if the current value is null, false otherwise.</returns>
		Public Overloads Function TestCurrentFieldValueForNull(ByVal fieldIndex as AssetWasteFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New AssetWasteRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities having a relation to the current entity, whose foreign key field(s) point to this entity. </summary>
		''' <param name="forceFetch">When set to true the entities will be re-fetched from the database, regardless whether or not they are already in memory in the referenced collection(s).<BR>When false, calling this method is the same as calling the individual related entity collection properties (e.g. Order.OrderDetails).</param>
		''' <returns>Always true</returns>
		Public Function GetMultiAssetWasteDetail(ByVal forceFetch As Boolean) As AssetWasteDetailCollection
			' The collection's current factory is passed on, so a factory set by an earlier call
			' stays in effect.
			Return GetMultiAssetWasteDetail(forceFetch, _assetWasteDetail.EntityFactoryToUse, Nothing)
		End Function
		
		''' <summary>Retrieves all related entities having a relation to the current entity, whose foreign key field(s) point to this entity. </summary>
		''' <param name="forceFetch">When set to true the entities will be re-fetched from the database, regardless whether or not they are already in memory in the referenced collection(s).<BR>When false, calling this method is the same as calling the individual related entity collection properties (e.g. Order.OrderDetails).</param>
		''' <param name="filter">The filter containing the extra clauses for filtering, sorting and paging. Specify Nothing to fetch all entities referenced and to apply the default paging clause associated with the entity (i.e. the one defined with the CollectionContainer class generated earlier).</param>
		''' <returns>Always true</returns>
		Public Function GetMultiAssetWasteDetail(ByVal forceFetch As Boolean, ByVal filter As IPredicateExpression) As AssetWasteDetailCollection
			Return GetMultiAssetWasteDetail(forceFetch, _assetWasteDetail.EntityFactoryToUse, filter)
		End Function

		''' <summary>Retrieves all related entities having a relation to the current entity, whose foreign key field(s) point to this entity. </summary>
		''' <param name="forceFetch">When set to true the entities will be re-fetched from the database, regardless whether or not they are already in memory in the referenced collection(s).<BR>When false, calling this method is the same as calling the individual related entity collection properties (e.g. Order.OrderDetails).</param>
		''' <param name="entityFactoryToUse">The EntityFactory which is used to produce Entity instances for the requested Entities to be fetched. Specify the EntityFactory of the entity to fetch here to get regular entity instances. If an inheritance hierarchy is involved, you could specify factories of the types deriving from the
		''' type to fetch as well to get instances of subtypes</param>
		''' <returns>Always true</returns>
		Public Function GetMultiAssetWasteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetWasteDetailCollection
			Return GetMultiAssetWasteDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities having a relation to the current entity, whose foreign key field(s) point to this entity. </summary>
		''' <param name="forceFetch">When set to true the entities will be re-fetched from the database, regardless whether or not they are already in memory in the referenced collection(s).<BR>When false, calling this method is the same as calling the individual related entity collection properties (e.g. Order.OrderDetails).</param>
		''' <param name="entityFactoryToUse">The EntityFactory which is used to produce Entity instances for the requested Entities to be fetched. Specify the EntityFactory of the entity to fetch here to get regular entity instances. If an inheritance hierarchy is involved, you could specify factories of the types deriving from
		''' type to fetch as well to get instances of subtypes</param>
		''' <param name="filter">The filter containing the extra clauses for filtering, sorting and paging. Specify Nothing to fetch all entities referenced and to apply the default paging clause associated with the entity (i.e. the one defined with the CollectionContainer class generated earlier).</param>
		''' <returns>Always true</returns>
		Public Overridable Function GetMultiAssetWasteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As AssetWasteDetailCollection
			' The condition is the same as for the warehouse: load when not yet fetched, forced,
			' or always-fetch. It is blocked while serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedAssetWasteDetail) Or forceFetch Or _alwaysFetchAssetWasteDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' The collection is enlisted in this entity's transaction, if it is not already in
				' it, so the detail rows are read in the same transaction as the document.
				If MyBase.ParticipatesInTransaction AndAlso Not _assetWasteDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_assetWasteDetail)
				End If
				' When reloading is not forced, the collection is not cleared first, so entities
				' already held in memory stay and fetched rows are added to them. A forced fetch
				' clears the collection before loading.
				_assetWasteDetail.SuppressClearInGetMulti = Not forceFetch
				' set EntityFactory to use
				If entityFactoryToUse IsNot Nothing Then
					' The factory set here stays on the collection and is used by later calls that
					' pass no factory.
					_assetWasteDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' gets the objects using their persistent relation to this object
				_assetWasteDetail.GetMultiManyToOne(Nothing, Me, filter)
				' The flag is reset so later GetMulti calls made directly on the collection clear
				' it as usual.
				_assetWasteDetail.SuppressClearInGetMulti = False
				_alreadyFetchedAssetWasteDetail = True
			End If
			Return _assetWasteDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AssetWasteDetail'. These settings will be taken into account
		''' when the property AssetWasteDetail is requested or GetMultiAssetWasteDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersAssetWasteDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_assetWasteDetail.SortClauses=sortClauses
			' These settings take effect on the next fetch. Contents already loaded are not
			' refetched.
			_assetWasteDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'AssetEntity' using a relation of type 'AssetWasteDetail'.</summary>
		''' <param name="forceFetch">When set to true the entities will be re-fetched from the database, regardless whether or not they are already in memory in the referenced collection(s).<BR>When false, calling this method is the same as calling the individual related entity collection properties (e.g. Order.OrderDetails).</param>
		''' <returns>Always true</returns>
		Public Function GetMultiAssetCollectionViaAssetWasteDetail(ByVal forceFetch As Boolean) As AssetCollection
			Return GetMultiAssetCollectionViaAssetWasteDetail(forceFetch, _assetCollectionViaAssetWasteDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'AssetEntity' using a relation of type 'AssetWasteDetail'.</summary>
		''' <param name="forceFetch">When set to true the entities will be re-fetched from the database, regardless whether or not they are already in memory in the referenced collection(s).<BR>When false, calling this method is the same as calling the individual related entity collection properties (e.g. Order.OrderDetails).</param>
		''' <param name="entityFactoryToUse">The EntityFactory which is used to produce Entity instances for the requested Entities to be fetched. Specify the EntityFactory of the entity to fetch here to get regular entity instances. If an inheritance hierarchy is involved, you could specify factories of the types deriving from
		''' type to fetch as well to get instances of subtypes</param>
		''' <returns>Always true</returns>
		Public Overridable Function GetMultiAssetCollectionViaAssetWasteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetCollection
			If ((Not _alreadyFetchedAssetCollectionViaAssetWasteDetail) Or forceFetch Or _alwaysFetchAssetCollectionViaAssetWasteDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _assetCollectionViaAssetWasteDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_assetCollectionViaAssetWasteDetail)
				End If

				' Create new filter to filter on the PK of the entity in this collection
				Dim filter As IPredicateExpression = New PredicateExpression
				' The filter uses the current in-memory StrAssetWasteId under the alias from
				' GetRelationsForField. A new document whose id is not yet stored therefore
				' returns an empty asset list.
				filter.Add(New FieldCompareValuePredicate(AssetWasteFields.StrAssetWasteId, ComparisonOperator.Equal, Me.StrAssetWasteId, "AssetWasteEntity__"))
				_assetCollectionViaAssetWasteDetail.SuppressClearInGetMulti = Not forceFetch
				' set EntityFactory to use
				If entityFactoryToUse IsNot Nothing Then
					_assetCollectionViaAssetWasteDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Get filtered on PK multi
				_assetCollectionViaAssetWasteDetail.GetMulti(filter, GetRelationsForField("AssetCollectionViaAssetWasteDetail"))
				_assetCollectionViaAssetWasteDetail.SuppressClearInGetMulti = False
				_alreadyFetchedAssetCollectionViaAssetWasteDetail = True
			End If
			Return _assetCollectionViaAssetWasteDetail
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'AssetCollectionViaAssetWasteDetail'. These settings will be taken into account
		''' when the property AssetCollectionViaAssetWasteDetail is requested or GetMultiAssetCollectionViaAssetWasteDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersAssetCollectionViaAssetWasteDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_assetCollectionViaAssetWasteDetail.SortClauses=sortClauses
			' These settings take effect on the next fetch of the asset collection.
			_assetCollectionViaAssetWasteDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'. Use this function to get instance(s) of entity of type 'WarehouseEntity' which are related to the current entity. Resets any pre-loaded entity of that type first.</summary>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(False)
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'. Use this function to get instance(s) of entity of type 'WarehouseEntity' which are related to the current entity. Resets any pre-loaded entity of that type first.</summary>
		''' <param name="forceFetch">When set to true the entities will be re-fetched from the database, regardless whether or not they are already in memory in the referenced collection(s).<BR>When false, calling this method is the same as calling the individual related entity element properties (e.g. Customer.Order), but the filters/prefetch paths specified in the parameters of this method are applied.</param>
		Public Overridable Function GetSingleWarehouse(ByVal forceFetch As Boolean) As WarehouseEntity
			' Lazy load runs only when the warehouse is not yet fetched, or a reload is forced, or
			' AlwaysFetchWarehouse is set. It never runs while serializing, while deserializing or
			' in design mode, so writing or reading this entity never triggers a database query.
			If (Not _alreadyFetchedWarehouse Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' When the framework decides lazy loading should not occur, no query is sent, and
				' the not-found branch below runs.
				Dim shouldProcess As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseFromId)
				Dim newEntity As New WarehouseEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If shouldProcess Then
					fetchResult = newEntity.FetchUsingPK(Me.StrWarehouseFromId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' With an active context, the context's own instance for this warehouse
						' replaces the freshly fetched copy, so the context holds one object per
						' warehouse row.
						newEntity = DirectCast(MyBase.ActiveContext.Get(newEntity), WarehouseEntity)
					End If
					Me.Warehouse = newEntity
				Else 
					If Me._warehouseReturnsNewIfNotFound Then
						' This reduces to "shouldProcess OrElse _warehouse Is Nothing". When lazy
						' loading is skipped, a warehouse already assigned in memory is kept and
						' is not overwritten by an empty instance.
						If shouldProcess OrElse (Not shouldProcess AndAlso _warehouse Is Nothing) Then
							Me.Warehouse = newEntity
						End If
					Else
						Me.Warehouse = Nothing
					End If
				End If
				' The flag becomes True only after a successful fetch. Example: StrWarehouseFromId
				' names no existing row and WarehouseReturnsNewIfNotFound is True. Every read of
				' Warehouse then queries again and hands back a new, empty WarehouseEntity.
				_alreadyFetchedWarehouse = fetchResult
				' The probe entity was enlisted before the fetch so the read ran inside this
				' entity's transaction. When nothing was found it is taken out again so the empty
				' instance is not carried along with the transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _warehouse
		End Function
		
		''' <summary>Adds internal members to the active context in use, if there's an active context in use and they're not yet part of the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			_assetWasteDetail.ActiveContext = MyBase.ActiveContext
			_assetCollectionViaAssetWasteDetail.ActiveContext = MyBase.ActiveContext
			If _warehouse IsNot Nothing Then
				_warehouse.ActiveContext = MyBase.ActiveContext
			End If
		End Sub
		
		''' <summary>Inserts an 'empty' instance of the type of this particular entity instance, auto incremented values will be returned.</summary>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As AssetWasteDAO = CType(Me.CreateDAOInstance(), AssetWasteDAO)
			' The insert runs in this entity's transaction when one is set.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function
		
		''' <summary>Updates, using the current fields of this valid instance of the type of this particular entity instance.</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As AssetWasteDAO = CType(Me.CreateDAOInstance(), AssetWasteDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function
		
		''' <summary>Updates, using the current fields of this valid instance of the type of this particular entity instance. Any filtering is done using the updateRestriction predicate expression</summary>
		''' <param name="updateRestriction">Predicate expression which is used as the filter for the UPDATE query</param>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As AssetWasteDAO = CType(Me.CreateDAOInstance(), AssetWasteDAO)
			' The UPDATE only affects a row that also matches updateRestriction.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function
		
		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
		
		''' <summary> Creates the entity fields object for this type. </summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetWasteEntity)
		End Function
		
		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		''' <remarks>Do not at any time set any member variable to a non-empty value. </remarks>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse as IValidator)
			MyBase.OnInitializing()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_Start
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.Fields = Me.CreateFields()
			' Set the fields all to a new state. 
			Me.IsNew = True
			Me.Validator = validatorToUse

			InitClassMembers()
			MyBase.OnInitialized()
			
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_End
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		' __LLBLGENPRO_USER_CODE_REGION_START AdditionalInitClassEmpty
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary>Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation as IsolationLevel, ByVal name as String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
	
		''' <summary>Returns an intialized instance of a class that implements ITypeDefaultValue</summary>
		''' <returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function	

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("Warehouse", _warehouse)
			toReturn.Add("AssetWasteDetail", _assetWasteDetail)
			toReturn.Add("AssetCollectionViaAssetWasteDetail", _assetCollectionViaAssetWasteDetail)
			Return toReturn
		End Function

		''' <summary> Initializes the class with the data of the Entity with the PK specified.</summary>
		''' <param name="strAssetWasteId">PK value for AssetWaste which data should be fetched into this AssetWaste object</param>
		''' <param name="validator">The validator object for this AssetWasteEntity object.</param>
		Protected Overridable Sub InitClassFetch(ByVal strAssetWasteId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.OnInitializing()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch_Start
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.Validator = validator

			' The member collections must exist before Fetch runs, because a prefetch path loads
			' related rows into them.
			InitClassMembers()
			Me.Fields = CreateFields()	' create new object for fields here, to avoid we operate on the fields object of the base class...
			' __LLBLGENPRO_USER_CODE_REGION_START InitClass_Fetch_InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim bFetchSucceeded as Boolean = Fetch(strAssetWasteId, prefetchPathToUse, Nothing, Nothing)
			' When no row matches, the entity stays new. The PK value written during Fetch is
			' kept, so a later save treats this instance as an insert with that id.
			Me.IsNew = Not(bFetchSucceeded)
			MyBase.OnInitialized()
			
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch_End
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Initializes the member collections of the class.</summary>
		Private Sub InitClassMembers()
			_assetWasteDetail = New AssetWasteDetailCollection(New AssetWasteDetailEntityFactory())
			' The collection is given this entity as its owner under the relation name
			' "AssetWaste".
			_assetWasteDetail.SetContainingEntityInfo(Me, "AssetWaste")
			_alwaysFetchAssetWasteDetail = False
			_alreadyFetchedAssetWasteDetail = False
			' The asset collection gets no owner. It is filled only by
			' GetMultiAssetCollectionViaAssetWasteDetail or by a prefetch path.
			_assetCollectionViaAssetWasteDetail = New AssetCollection(New AssetEntityFactory())
			_alwaysFetchAssetCollectionViaAssetWasteDetail = False
			_alreadyFetchedAssetCollectionViaAssetWasteDetail = False
			_warehouse = Nothing
			' By default a missing warehouse yields a new, empty instance rather than Nothing.
			_warehouseReturnsNewIfNotFound = True
			_alwaysFetchWarehouse = False
			_alreadyFetchedWarehouse = False

			' This runs after all members have their defaults, so injected values are not
			' overwritten by this method.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub


		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Every field gets an empty dictionary, so looking up a field by name finds an entry.
			' The keys must match the property names exactly.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAssetWasteId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseFromId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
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




		''' <summary>Removes the sync logic for member _warehouse</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' StrWarehouseFromId is the only FK field tied to this relation, and it is the field
			' reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseFromId, True, signalRelatedEntity, "AssetWaste", resetFKFields, New Integer() {CInt(AssetWasteFieldIndex.StrWarehouseFromId)})
			_warehouse = Nothing
		End Sub
		
		''' <summary>setups the sync logic for member _warehouse</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityWarehouseEntity</param>
		Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
			' Re-assigning the same instance is skipped, so event handlers are not detached and
			' attached again.
			If _warehouse IsNot relatedEntity Then
				' The old warehouse is detached first. It is told about the change and the
				' StrWarehouseFromId field is reset, before the new instance is wired.
				DesetupSyncWarehouse(True, True)
				_warehouse = DirectCast(relatedEntity, WarehouseEntity)
				Me.PerformSetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseFromId, True, _alreadyFetchedWarehouse, New String() {})
			End If
		End Sub
		

		
		''' <summary>Handles property changed events on members</summary>
		''' <param name="sender">Sender of the event</param>
		''' <param name="e">Event args</param>
		Private Sub OnWarehousePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		' __LLBLGENPRO_USER_CODE_REGION_START CustomMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
		

		''' <summary> Fetches the entity from the persistent storage. Will start a new transaction if a transaction object is passed, otherwise uses the associated transaction.</summary>
		''' <param name="strAssetWasteId">PK value for AssetWaste which data should be fetched into this AssetWaste object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use, can be Nothing. Only used if needed.</param>	
		''' <param name="contextToUse">Context to use for fetch, can be Nothing</param>	
		''' <param name="excludedIncludedFields">ExcludeIncludeFieldsList instance which specifies the fields of the target entity to exclude or include (not both) from the fetch, can be Nothing for all fields.</param>
		''' <returns>True if Fetch successful, false otherwise</returns>
		Private Function Fetch(ByVal strAssetWasteId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				MyBase.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' The PK is written straight into the field so the DAO can fetch by it. It is
				' written without going through the StrAssetWasteId property setter.
				MyBase.Fields(CInt(AssetWasteFieldIndex.StrAssetWasteId)).ForcedCurrentValueWrite(strAssetWasteId)

				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row does not throw; the fields simply do not reach the Fetched state,
				' and False is returned.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO throws, so the fetch start and end hooks
				' stay paired.
				MyBase.OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates a new instance of the DAO class for the entity. One of the resulting DAO objects will be re-used to perform a query in a Fetch() call.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateAssetWasteDAO()
		End Function
		
		''' <summary>Creates a new instance of the related entity factory class for the entity. </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New AssetWasteEntityFactory()
		End Function
		
#Region "Property Accessors"
		''' <summary>Returns the relations object which contains the informatie about the relations of this type of entity</summary>
		Public Shared ReadOnly Property Relations() As AssetWasteRelations
			Get
				' Each call returns a new AssetWasteRelations instance.
				Return New AssetWasteRelations()
			End Get
		End Property
		
		''' <summary>Gets the hashtable with the name of the type in LLBLGen Pro code of this entity object. This hashtable
		''' can be used to retrieve custom properties specified in the catalog for this type of entity.</summary>
		''' <remarks>Only available at runtime</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		
		''' <summary>Retrieves all related entities of type 'AssetWasteDetailEntity' for the current entity. Uses a 1:n relation.</summary>
		''' <remarks>It returns the prefetch path element which points to (and retrieves) the related entities in a prefetch path for the entity mentioned in the query for which this
		''' path was specified</remarks>
		Public Shared ReadOnly Property PrefetchPathAssetWasteDetail() As IPrefetchPathElement			
			Get			
				Return New PrefetchPathElement(New AssetWasteDetailCollection(), GetRelationsForField("AssetWasteDetail")(0), CInt(EntityType.AssetWasteEntity), CInt(EntityType.AssetWasteDetailEntity), 0, Nothing, Nothing, Nothing, "AssetWasteDetail", RelationType.OneToMany)
			End Get
		End Property

		
		''' <summary>Retrieves a collection of related entities of type 'AssetEntity' via the collection of 'AssetWasteDetailEntity'.</summary>
		''' <remarks>It returns the prefetch path element which points to (and retrieves) the related entities in a prefetch path for the entity mentioned in the query for which this
		''' path was specified</remarks>
		Public Shared ReadOnly Property PrefetchPathAssetCollectionViaAssetWasteDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.AssetWasteDetailEntityUsingStrAssetWasteId
				' The aliases match "AssetWasteDetail_" used in GetRelationsForField for this
				' path.
				relation.SetAliases(String.Empty, "AssetWasteDetail_")
				Return New PrefetchPathElement(New AssetCollection(), relation, CInt(EntityType.AssetWasteEntity), CInt(EntityType.AssetEntity), 0, Nothing, Nothing, GetRelationsForField("AssetCollectionViaAssetWasteDetail"), "AssetCollectionViaAssetWasteDetail", RelationType.ManyToMany)
			End Get
		End Property

		
		''' <summary>Retrieves all related entities of type 'WarehouseEntity' for the current entity. It returns an instance of the entity in prefetch path element which is empty if the related entity
		''' isn't available (e.g. in a left join)</summary>
		''' <remarks>It returns the prefetch path element which points to (and retrieves) the related entities in a prefetch path for the entity mentioned in the query for which this
		''' path was specified.</remarks>
		Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New WarehouseCollection(), GetRelationsForField("Warehouse")(0), CInt(EntityType.AssetWasteEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse", RelationType.ManyToOne)
			End Get
		End Property

		
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "AssetWasteEntity"
			End Get
		End Property
		
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the name of the field in LLBLGen Pro code, and per field name that hashtable value the custom properties defined for that field. </summary>
		''' <remarks>Only available at runtime</remarks>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."CntId"<br/>Table field type characteristics (type, precision, scale, length): Numeric, 10, 0, 0<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property CntId() As System.Int32
			Get
				Return CType(GetValue(AssetWasteFieldIndex.CntId, True), System.Int32)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.CntId, value, True)
			End Set
		End Property
		''' <summary>The StrAssetWasteId property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."strAssetWasteId"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 10<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property StrAssetWasteId() As System.String
			Get
				Return CType(GetValue(AssetWasteFieldIndex.StrAssetWasteId, True), System.String)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.StrAssetWasteId, value, True)
			End Set
		End Property
		''' <summary>The StrOriginalDocument property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."strOriginalDocument"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 30<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property StrOriginalDocument() As System.String
			Get
				Return CType(GetValue(AssetWasteFieldIndex.StrOriginalDocument, True), System.String)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.StrOriginalDocument, value, True)
			End Set
		End Property
		''' <summary>The StrOriginalDocumentType property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."strOriginalDocumentType"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 30<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property StrOriginalDocumentType() As System.String
			Get
				Return CType(GetValue(AssetWasteFieldIndex.StrOriginalDocumentType, True), System.String)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.StrOriginalDocumentType, value, True)
			End Set
		End Property
		''' <summary>The DtmDate property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."dtmDate"<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CType(GetValue(AssetWasteFieldIndex.DtmDate, True), System.DateTime)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.DtmDate, value, True)
			End Set
		End Property
		''' <summary>The StrWarehouseFromId property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."strWarehouseFromId"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 15<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property StrWarehouseFromId() As System.String
			Get
				Return CType(GetValue(AssetWasteFieldIndex.StrWarehouseFromId, True), System.String)
			End Get
			Set
				' Changing this id also drops a loaded Warehouse, through
				' PerformDesyncSetupFKFieldChange.
				SetValue(AssetWasteFieldIndex.StrWarehouseFromId, value, True)
			End Set
		End Property
		''' <summary>The StrRemarks property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."strRemarks"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 100<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CType(GetValue(AssetWasteFieldIndex.StrRemarks, True), System.String)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.StrRemarks, value, True)
			End Set
		End Property
		''' <summary>The BlnPosted property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."blnPosted"<br/>Table field type characteristics (type, precision, scale, length): TinyInt, 3, 0, 0<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CType(GetValue(AssetWasteFieldIndex.BlnPosted, True), System.Boolean)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.BlnPosted, value, True)
			End Set
		End Property
		''' <summary>The DtmPostedDate property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."dtmPostedDate"<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is readonly): Is nullable, Not readonly<br/></remarks>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of System.DateTime)
			Get
				' The second argument is False here, so a NULL column gives Nothing. The other
				' getters pass True and get the type's default instead. Example: a NULL
				' dtmPostedDate reads as Nothing, but a NULL value in a non-nullable Boolean field
				' would read as False.
				Dim value As Object = GetValue(AssetWasteFieldIndex.DtmPostedDate, False)
				If value Is Nothing Then
					Return Nothing
				Else
					Return CType(value, System.Nullable(Of System.DateTime))
				End If
			End Get
			Set
				SetValue(AssetWasteFieldIndex.DtmPostedDate, Value, True)
			End Set
		End Property
		''' <summary>The StrGeneralLedgerId property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."strGeneralLedgerId"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 15<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CType(GetValue(AssetWasteFieldIndex.StrGeneralLedgerId, True), System.String)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property
		''' <summary>The BlnVoid property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."blnVoid"<br/>Table field type characteristics (type, precision, scale, length): TinyInt, 3, 0, 0<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CType(GetValue(AssetWasteFieldIndex.BlnVoid, True), System.Boolean)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.BlnVoid, value, True)
			End Set
		End Property
		''' <summary>The SintRecVer property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."sintRecVer"<br/>Table field type characteristics (type, precision, scale, length): SmallInt, 5, 0, 0<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CType(GetValue(AssetWasteFieldIndex.SintRecVer, True), System.Int16)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.SintRecVer, value, True)
			End Set
		End Property
		''' <summary>The DtmDateEntered property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."dtmDateEntered"<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(GetValue(AssetWasteFieldIndex.DtmDateEntered, True), System.DateTime)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property
		''' <summary>The StrUserName property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."strUserName"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 15<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(GetValue(AssetWasteFieldIndex.StrUserName, True), System.String)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.StrUserName, value, True)
			End Set
		End Property
		''' <summary>The StrTerminalName property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."strTerminalName"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 15<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(GetValue(AssetWasteFieldIndex.StrTerminalName, True), System.String)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.StrTerminalName, value, True)
			End Set
		End Property
		''' <summary>The StrVer property of the Entity AssetWaste<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWaste"."strVer"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 15<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly<br/></remarks>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(GetValue(AssetWasteFieldIndex.StrVer, True), System.String)
			End Get
			Set
				SetValue(AssetWasteFieldIndex.StrVer, value, True)
			End Set
		End Property
		
		''' <summary>Retrieves all related entities of type 'AssetWasteDetailEntity', using a relation of type '1:n'. Returns a collection containing the related entities of type 'AssetWasteDetailEntity'</summary>
		Public Overridable ReadOnly Property AssetWasteDetail() As AssetWasteDetailCollection
			Get
				' Reading this property may query the database; see GetMultiAssetWasteDetail.
				Return GetMultiAssetWasteDetail(False)
			End Get
		End Property		

		''' <summary>Gets / sets a value indicating whether the property AssetWasteDetail is always prefetched. When set the property is always ereager loaded in a query.</summary>
		<System.ComponentModel.BrowsableAttribute(False)> _
		Public Property AlwaysFetchAssetWasteDetail() As Boolean
			Get
				Return _alwaysFetchAssetWasteDetail
			End Get
			Set
				_alwaysFetchAssetWasteDetail = Value
			End Set
		End Property

		''' <summary>Gets/sets whether the collection AssetWasteDetail is already fetched. Setting it to true when it already was set to true has no effect, setting to false will clear the collection.</summary>
		<System.ComponentModel.BrowsableAttribute(False)> _
		Public Property AlreadyFetchedAssetWasteDetail() As Boolean
			Get
				Return _alreadyFetchedAssetWasteDetail
			End Get
			Set
				' Going from True to False clears the collection, so the next read reloads it.
				' Setting True loads nothing.
				If _alreadyFetchedAssetWasteDetail AndAlso Not value AndAlso _assetWasteDetail IsNot Nothing Then
					_assetWasteDetail.Clear()
				End If
				_alreadyFetchedAssetWasteDetail = Value
			End Set
		End Property
		
		''' <summary>Retrieves all related entities of type 'AssetEntity'. These related entities are collected in the collection 'AssetCollectionViaAssetWasteDetail' via their relation of type 'AssetWasteDetail'. </summary>
		Public Overridable ReadOnly Property AssetCollectionViaAssetWasteDetail() As AssetCollection
			Get
				' Reading this property may query the database through the detail rows.
				Return GetMultiAssetCollectionViaAssetWasteDetail(False)
			End Get
		End Property		

		''' <summary>Gets / sets a value indicating whether the property AssetCollectionViaAssetWasteDetail is always prefetched. When set the property is always ereager loaded in a query.</summary>
		<System.ComponentModel.BrowsableAttribute(False)> _
		Public Property AlwaysFetchAssetCollectionViaAssetWasteDetail() As Boolean
			Get
				Return _alwaysFetchAssetCollectionViaAssetWasteDetail
			End Get
			Set
				_alwaysFetchAssetCollectionViaAssetWasteDetail = Value
			End Set
		End Property

		''' <summary>Gets/sets whether the collection AssetCollectionViaAssetWasteDetail is already fetched. Setting it to true when it already was set to true has no effect, setting to false will clear the collection.</summary>
		<System.ComponentModel.BrowsableAttribute(False)> _
		Public Property AlreadyFetchedAssetCollectionViaAssetWasteDetail() As Boolean
			Get
				Return _alreadyFetchedAssetCollectionViaAssetWasteDetail
			End Get
			Set
				' Going from True to False clears the asset collection, so the next read reloads
				' it.
				If _alreadyFetchedAssetCollectionViaAssetWasteDetail AndAlso Not value AndAlso _assetCollectionViaAssetWasteDetail IsNot Nothing Then
					_assetCollectionViaAssetWasteDetail.Clear()
				End If
				_alreadyFetchedAssetCollectionViaAssetWasteDetail = Value
			End Set
		End Property
		
		''' <summary>Retrieves a single related entity of type 'WarehouseEntity' using a relation of type '1:1'</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				' Reading this property may query the database; see GetSingleWarehouse.
				Return GetSingleWarehouse(False)
			End Get
			Set
				' During deserialization the reference is wired directly, and the warehouse is not
				' told about it. Outside deserialization, the change goes through the warehouse
				' side, using the name it uses for this relation, "AssetWaste", so both ends stay
				' in step.
				If Me.IsDeserializing Then
					SetupSyncWarehouse(value)
				Else
					' Assigning Nothing when no warehouse is set does nothing.
					If value Is Nothing Then
						If _warehouse IsNot Nothing Then
							' The old warehouse is told to let go of this document, using the name
							' it uses for this relation.
							_warehouse.UnsetRelatedEntity(Me, "AssetWaste")
						End If
					ElseIf _warehouse IsNot value Then
						value.SetRelatedEntity(Me, "AssetWaste")
					End If
				End If
			End Set
		End Property		

		''' <summary>Gets / sets a value indicating whether the property Warehouse is always prefetched. When set the property is always ereager loaded in a query.</summary>
		<System.ComponentModel.BrowsableAttribute(False)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				Return _alwaysFetchWarehouse
			End Get
			Set
				_alwaysFetchWarehouse = Value
			End Set
		End Property

		''' <summary>Gets/sets whether the related entity Warehouse is already fetched. Setting it to true when it already was set to true has no effect, setting to false will unset the internal reference to the instance.</summary>
		<System.ComponentModel.BrowsableAttribute(False)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				Return _alreadyFetchedWarehouse
			End Get
			Set
				' Going from True to False drops the reference, so the next read of Warehouse
				' queries again.
				If _alreadyFetchedWarehouse AndAlso Not Value Then
					_warehouse = Nothing
				End If
				_alreadyFetchedWarehouse = Value
			End Set
		End Property
		
		''' <summary>Determines whether the related entity Warehouse should return a new instance of that entity when it's fetched and not found in the database. When it's set to false, it will return nothing if it's not found, which can be useful in a number of scenario's in which an existing entity is required.</summary>
		<System.ComponentModel.BrowsableAttribute(False)> _
		Public Property WarehouseReturnsNewIfNotFound() As Boolean
			Get
				Return _warehouseReturnsNewIfNotFound
			End Get
			Set
				_warehouseReturnsNewIfNotFound = value
			End Set
		End Property
		

		<XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get		
		End Property
		
		<System.ComponentModel.Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<System.ComponentModel.Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.AssetWasteEntity)
			End Get
		End Property

#End Region

		''' <summary>General Member Name enumeration holder. Contains the property names of all top-level properties in this Class</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These values are compared against the propertyName and fieldName arguments, so they
			''' must stay equal to the names used in the Select Case branches.
			''' </summary>
			Public Shared ReadOnly Warehouse as String = "Warehouse"
			Public Shared ReadOnly AssetWasteDetail as String = "AssetWasteDetail"
			Public Shared ReadOnly AssetCollectionViaAssetWasteDetail as String = "AssetCollectionViaAssetWasteDetail"
			Private Sub New()
			End Sub
		End Class
		
	End Class
End Namespace
