Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace EntityClasses
	''' <summary>Base class for the Category entity, holding its fields, its related collections and its persistence logic.</summary>
	<Serializable()> _
	Public MustInherit Class CategoryEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _inventoryItem As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem As Boolean
		Private WithEvents _manufacturerCollectionViaInventoryItem As LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection
		Private _alwaysFetchManufacturerCollectionViaInventoryItem, _alreadyFetchedManufacturerCollectionViaInventoryItem As Boolean
		Private WithEvents _unitOfMeasurementCollectionViaInventoryItem As LORLETO.MelvoLor.DAL.CollectionClasses.UnitOfMeasurementCollection
		Private _alwaysFetchUnitOfMeasurementCollectionViaInventoryItem, _alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary>
		''' Runs once before the first use of the class, so the shared property tables exist before
		''' any instance or shared property reads them.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New(ByVal strCategory As System.String)
			InitClassFetch(strCategory, Nothing, Nothing)
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New(ByVal strCategory As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			InitClassFetch(strCategory, Nothing, prefetchPathToUse)
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New(ByVal strCategory As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			InitClassFetch(strCategory, validator, Nothing)
		End Sub

		''' <summary> Protected constructor for deserialization.</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The key names read here must match the names written in GetObjectData exactly.
			Me._inventoryItem = CType(info.GetValue("_inventoryItem", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection)
			Me._alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			Me._alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")
			Me._manufacturerCollectionViaInventoryItem = CType(info.GetValue("_manufacturerCollectionViaInventoryItem", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection)
			Me._alwaysFetchManufacturerCollectionViaInventoryItem = info.GetBoolean("_alwaysFetchManufacturerCollectionViaInventoryItem")
			Me._alreadyFetchedManufacturerCollectionViaInventoryItem = info.GetBoolean("_alreadyFetchedManufacturerCollectionViaInventoryItem")
			Me._unitOfMeasurementCollectionViaInventoryItem = CType(info.GetValue("_unitOfMeasurementCollectionViaInventoryItem", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.UnitOfMeasurementCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.UnitOfMeasurementCollection)
			Me._alwaysFetchUnitOfMeasurementCollectionViaInventoryItem = info.GetBoolean("_alwaysFetchUnitOfMeasurementCollectionViaInventoryItem")
			Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = info.GetBoolean("_alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem")

			' Called only after every member has been restored from info.
			MyBase.FixupDeserialization(HelperClasses.FieldInfoProviderSingleton.GetInstance(), HelperClasses.PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary> Calls the logic in a derived class of EntityBase to setup the FK fields for the member variable passed.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer) 
			' Category has no foreign-key fields of its own, so every index goes to the base
			' implementation.
			Select Case CType(fieldIndex, CategoryFieldIndex)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the Inheritance info provider instance, if available, otherwise nothing is returned. If nothing is returned by this method, all inheritance related behavior is disabled for this entity (for this instance).</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Executes the fixups required after the entity has been read from XML.</summary>
		Protected Overrides Sub PostReadXmlFixups() 
			' After an XML read, "already fetched" is inferred from the item count. A collection
			' that was fetched but empty counts as not fetched, so the next access queries the
			' database again.
			Me._alreadyFetchedInventoryItem = (Me._inventoryItem.Count > 0)
			Me._alreadyFetchedManufacturerCollectionViaInventoryItem = (Me._manufacturerCollectionViaInventoryItem.Count > 0)
			Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = (Me._unitOfMeasurementCollectionViaInventoryItem.Count > 0)
		End Sub

		''' <summary>Returns the relations which have a foreign key in the entity they relate to. I.e. when calling GetRelationsForFieldOfType("OrderID") on an OrderEntity, it returns the relation between OrderEntity and OrderDetailEntity because this relation represents a PK on OrderEntity and an FK on OrderDetailEntity.</summary>
		''' <param name="fieldName">Name of the field for which all relations are requested. Name should be in C# Pascal casing. I.e. CustomerID</param>
		''' <returns>RelationCollection with all the relations for the field requested, when the field is part of an foreign key and it has FK constraints defined.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Delegates to the shared version so that the same relation names work with or without
			' an instance.
			Return CategoryEntityBase.GetRelationsForField(fieldName)
		End Function
		''' <summary>Returns the relations which have a foreign key in the entity they relate to. I.e. when calling GetRelationsForFieldOfType("OrderID") on an OrderEntity, it returns the relation between OrderEntity and OrderDetailEntity because this relation represents a PK on OrderEntity and an FK on OrderDetailEntity.</summary>
		''' <param name="fieldName">Name of the field for which all relations are requested. Name should be in C# Pascal casing. I.e. CustomerID</param>
		''' <returns>RelationCollection with all the relations for the field requested, when the field is part of an foreign key and it has FK constraints defined.</returns>
		Public Overloads Shared Function GetRelationsForField(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			Select Case fieldName
				Case "InventoryItem"
					' Added without aliases. PrefetchPathInventoryItem reads this relation at
					' index 0, so it must stay first.
					toReturn.Add(Relations.InventoryItemEntityUsingStrProductCategory)
				Case "ManufacturerCollectionViaInventoryItem"
					' Category is aliased "CategoryEntity__" and InventoryItem "InventoryItem_".
					' The second relation below uses that same "InventoryItem_" alias, which
					' chains the two joins into Category -> InventoryItem -> Manufacturer.
					toReturn.Add(Relations.InventoryItemEntityUsingStrProductCategory, "CategoryEntity__", "InventoryItem_", SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
					' Manufacturer gets no alias (String.Empty), so the rows returned are the
					' unaliased Manufacturer entity the collection holds.
					toReturn.Add(InventoryItemEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "InventoryItem_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
				Case "UnitOfMeasurementCollectionViaInventoryItem"
					' Uses the same alias chain as the manufacturer case. The fetch filter depends
					' on "CategoryEntity__", and the next relation depends on "InventoryItem_".
					toReturn.Add(Relations.InventoryItemEntityUsingStrProductCategory, "CategoryEntity__", "InventoryItem_", SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
					toReturn.Add(InventoryItemEntityBase.Relations.UnitOfMeasurementEntityUsingStrUnitOfMeasurement, "InventoryItem_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
				' An unknown field name is not an error. The caller gets an empty
				' RelationCollection.
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>Used for serialization of the entity. Serializes all contained entity collections as well.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim iepi As SD.LLBLGen.Pro.ORMSupportClasses.IEntity 
			Dim iec As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection  = Nothing
			iepi = Nothing
			iec = Nothing
			' When the entity is marked for deletion, Nothing is written instead of the
			' collection. Only the two flags are kept.
			If (Not Me.MarkedForDeletion) Then
				iec = Me._inventoryItem
			End If
			info.AddValue("_inventoryItem", iec)
			info.AddValue("_alwaysFetchInventoryItem", Me._alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", Me._alreadyFetchedInventoryItem)
			iec = Nothing
			If (Not Me.MarkedForDeletion) Then
				iec = Me._manufacturerCollectionViaInventoryItem
			End If
			info.AddValue("_manufacturerCollectionViaInventoryItem", iec)
			info.AddValue("_alwaysFetchManufacturerCollectionViaInventoryItem", Me._alwaysFetchManufacturerCollectionViaInventoryItem)
			info.AddValue("_alreadyFetchedManufacturerCollectionViaInventoryItem", Me._alreadyFetchedManufacturerCollectionViaInventoryItem)
			iec = Nothing
			If (Not Me.MarkedForDeletion) Then
				iec = Me._unitOfMeasurementCollectionViaInventoryItem
			End If
			info.AddValue("_unitOfMeasurementCollectionViaInventoryItem", iec)
			info.AddValue("_alwaysFetchUnitOfMeasurementCollectionViaInventoryItem", Me._alwaysFetchUnitOfMeasurementCollectionViaInventoryItem)
			info.AddValue("_alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem", Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem)
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the value of a property of a related entity which is a single instance. It will set properties of the related entity which are NOT referenced by the FK (so not PK in the current entity, not FK in the current entity). As they are not referenced by the FK, the normal value fetch won't work because that one relies merely on the FK itself. Example: Order with specified OrderID and EmployeeID. Property name is property of an EmployeeEntity to set, entity is EmployeeEntity object instance.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Select Case propertyName
				Case "InventoryItem"
					' The flag is set before the Add below on purpose. The InventoryItem property
					' calls GetMultiInventoryItem(False), and with the flag already True that call
					' returns the collection without a database fetch. The flag is also set when
					' entity is Nothing, so a prefetch that found no items still counts as
					' fetched.
					Me._alreadyFetchedInventoryItem = True
					If (Not entity Is Nothing) Then
						Me.InventoryItem.Add(DirectCast(entity, InventoryItemEntity))
					End If

				Case "ManufacturerCollectionViaInventoryItem"
					' Set before the Add for the same reason as above, so reading the property
					' does not start a database fetch. A prefetch that found nothing still marks
					' the collection as fetched.
					Me._alreadyFetchedManufacturerCollectionViaInventoryItem = True
					If (Not entity Is Nothing) Then
						Me.ManufacturerCollectionViaInventoryItem.Add(DirectCast(entity, ManufacturerEntity))
					End If

				Case "UnitOfMeasurementCollectionViaInventoryItem"
					' Set before the Add for the same reason as above. This keeps the property
					' read from fetching, and a prefetch result of Nothing still counts as
					' fetched.
					Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = True
					If (Not entity Is Nothing) Then
						Me.UnitOfMeasurementCollectionViaInventoryItem.Add(DirectCast(entity, UnitOfMeasurementEntity))
					End If

			End Select
		End Sub
	
		''' <summary>Sets the related entity property to the entity specified.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As System.String)
			Select Case fieldName
				Case "InventoryItem"
					' Only InventoryItem is kept in step here. The two m:n collections are
					' read-only views fetched through InventoryItem, and any other name is
					' ignored.
					Me._inventoryItem.Add(DirectCast(relatedEntity, InventoryItemEntity))
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As System.Boolean)
			Select Case fieldName
				Case "InventoryItem"
					' As with SetRelatedEntity, only InventoryItem is handled. Other names are
					' ignored without an error.
					MyBase.PerformRelatedEntityRemoval(Me._inventoryItem, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a List of all entity references which point to other entities. These entities depend on the current entity and will be saved prior to the current entity, if the entities inside the list returned are dirty.</summary>
		''' <remarks>Used by SaveEntity() methods</remarks>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Returns an empty list. This entity has no relation from which an entity would be
			' saved before it.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = new List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			Return toReturn
		End Function
	
		''' <summary>Gets a List of all entity references from other entities to this entity. These entities depend on the current entity and will be saved after the current entity, if the entities inside the list returned are dirty.</summary>
		''' <remarks>Used by SaveEntity() methods</remarks>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Returns an empty list. The InventoryItem collection is reported through
			' GetMemberEntityCollections instead.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = new List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			Return toReturn
		End Function
	
		''' <summary>Creates a List of EntityCollection elements which are related to this entity. </summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection) = new List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()
			' Only InventoryItem is listed. The manufacturer and unit-of-measurement collections
			' are not member collections and are not handled through this list.
			toReturn.Add(Me._inventoryItem)
			Return toReturn
		End Function

#Region "Custom Methods"

		''' <summary>Retrieves the entity using the constructor with the specified parameters. If the entity wasn't found in the database, the method returns false and the entity will be reset to New.</summary>
		Public Overloads Function FetchUsingPK(ByVal strCategory As System.String) As Boolean
			' Every FetchUsingPK overload ends in the private Fetch, which returns False when no
			' row matches the key.
			Return FetchUsingPK(strCategory, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves the entity using the constructor with the specified parameters. If the entity wasn't found in the database, the method returns false and the entity will be reset to New.</summary>
		''' <param name="strCategory"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Overloads Function FetchUsingPK(ByVal strCategory As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return FetchUsingPK(strCategory, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using the constructor with the specified parameters. If the entity wasn't found in the database, the method returns false and the entity will be reset to New.</summary>
		Public Overloads Function FetchUsingPK(ByVal strCategory As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
			Return Fetch(strCategory, prefetchPathToUse, contextToUse, Nothing)
		End Function
		''' <summary>Retrieves the entity using the constructor with the specified parameters. If the entity wasn't found in the database, the method returns false and the entity will be reset to New.</summary>
		''' <param name="strCategory"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse"></param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance which holds the in-memory excluded fields information. Only fields specified in this list will be used to set the EntityFields on the entity to fetch, or fields not to specify.</param>
		Public Overloads Function FetchUsingPK(ByVal strCategory As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCategory, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function
		''' <summary>Refetches this entity from the persistent storage</summary>
		''' <returns>true if succeeded, false otherwise. When this call returns false the entity could not be re-fetched, which means that the entity re-fetched is deleted in the meantime by another party.</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the current in-memory StrCategory, not the value originally read. If
			' the key was changed and not saved, a different row is fetched, or none.
			Return Fetch(Me.StrCategory, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Tests if the current value of the field with fieldIndex is NULL in the database and sets it on the fields.</summary>
		''' <param name="fieldIndex">Index of the field to test contents for null.</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CategoryFieldIndex) As Boolean
			Return Me.Fields(fieldIndex).IsNull
		End Function
		
		''' <summary>Tests if the current value of the field with fieldIndex is NULL in the entity and sets it on the fields.</summary>
		''' <param name="fieldIndex">Index of the field to test contents for null.</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CategoryFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		#Region "ArrayList casting code, not user-modifiable"
		''' <summary>Returns a ArrayList with all the relations this entity has.</summary>
		''' <remarks>Match is done on name, not on the aliased relations, which is done on PK/FK pair set, an array of strings, which means that even
		''' if two relations are equal but the aliases differ, they're still filtered out.</remarks>
		Public Overrides Function GetAllRelations() As Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			return New LORLETO.MelvoLor.DAL.RelationClasses.CategoryRelations().GetAllRelations()
		End Function
		#End Region
#End Region

#Region "Custom Persistence Code"
		''' <summary>Gets a collection of 'InventoryItem' entities. If the collection wasn't fetched yet the collection is retrieved from the persistent storage according to the current setting of the AlwaysFetch/AlreadyFetched flags on this entity or on the collection to fetch.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Overloads Function GetMultiInventoryItem(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection 
			' Passes the collection's current factory, which may be one set by an earlier call.
			Return GetMultiInventoryItem(forceFetch, Me._inventoryItem.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Gets a collection of 'InventoryItem' entities. If the collection wasn't fetched yet the collection is retrieved from the persistent storage according to the current setting of the AlwaysFetch/AlreadyFetched flags on this entity or on the collection to fetch.</summary>
		''' <param name="forceFetch">defines if the collection should be fetched from the persistent storage even if it's marked as fetched (value is true)</param>
		''' <param name="entityFactoryToUse">Entity factory to use instead of the default factory. If left to nothing, the default entity factory will be used.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overloads Function GetMultiInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection 
			Return GetMultiInventoryItem(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Gets a collection of 'InventoryItem' entities. If the collection wasn't fetched yet the collection is retrieved from the persistent storage according to the current setting of the AlwaysFetch/AlreadyFetched flags on this entity or on the collection to fetch.</summary>
		''' <param name="Filter">Extra filter to limit the the objects to fetch.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overloads Function GetMultiInventoryItem(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection 
			Return GetMultiInventoryItem(forceFetch, Me._inventoryItem.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Gets a collection of 'InventoryItem' entities. If the collection wasn't fetched yet the collection is retrieved from the persistent storage according to the current setting of the AlwaysFetch/AlreadyFetched flags on this entity or on the collection to fetch.</summary>
		''' <param name="forceFetch">defines if the collection should be fetched from the persistent storage even if it's marked as fetched (value is true)</param>
		''' <param name="entityFactoryToUse">Entity factory to use instead of the default factory. If left to nothing, the default entity factory will be used.</param>
		''' <param name="Filter">Extra filter to limit the the objects to fetch.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Overloads Function GetMultiInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection 
			' A fetch happens when the collection is not yet fetched, when forceFetch is True, or
			' when AlwaysFetch is set. It never happens during serialization, deserialization or
			' design mode. In those cases the collection is returned as it stands, which may be
			' empty.
			If ((Not Me._alreadyFetchedInventoryItem) Or forceFetch Or Me._alwaysFetchInventoryItem) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' The collection joins this entity's transaction so that the read runs in the same
				' transaction as pending saves. It is added only once.
				If Me.ParticipatesInTransaction AndAlso Not Me._inventoryItem.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._inventoryItem)
				End If
				' When forceFetch is False the collection is not cleared first, so items already
				' in memory stay next to the fetched ones. A forced fetch clears it before
				' loading.
				Me._inventoryItem.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					' The factory replaces the collection's own factory permanently. The shorter
					' overloads pass EntityFactoryToUse back in, so later calls keep using it.
					Me._inventoryItem.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._inventoryItem.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
				' Reset straight after the fetch so that later GetMulti calls on this collection
				' clear it as usual. If GetMultiManyToOne throws, this line and the flag update
				' below are skipped. The flag then stays False and the next access tries again.
				Me._inventoryItem.SuppressClearInGetMulti=False
				Me._alreadyFetchedInventoryItem = True
			End If
			Return Me._inventoryItem
		End Function

		''' <summary>Sets the collection parameters for the collection for 'InventoryItem'. These settings will be taken into account when the property InventoryItem is requested or GetMultiInventoryItem is called.</summary>
		Public Overridable Sub SetCollectionParametersInventoryItem(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters
			Me._inventoryItem.SortClauses=sortClauses
			' These settings stay on the collection and apply to every later fetch, including
			' fetches started by reading the InventoryItem property.
			Me._inventoryItem.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets a collection of 'ManufacturerCollectionViaInventoryItem' entities. If the collection wasn't fetched yet the collection is retrieved from the persistent storage according to the current setting of the AlwaysFetch/AlreadyFetched flags on this entity or on the collection to fetch.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Overloads Function GetMultiManufacturerCollectionViaInventoryItem(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection 
			Return GetMultiManufacturerCollectionViaInventoryItem(forceFetch, Me._manufacturerCollectionViaInventoryItem.EntityFactoryToUse)
		End Function

		''' <summary>Gets a collection of 'ManufacturerCollectionViaInventoryItem' entities. If the collection wasn't fetched yet the collection is retrieved from the persistent storage according to the current setting of the AlwaysFetch/AlreadyFetched flags on this entity or on the collection to fetch.</summary>
		''' <param name="forceFetch">defines if the collection should be fetched from the persistent storage even if it's marked as fetched (value is true)</param>
		''' <param name="entityFactoryToUse">Entity factory to use instead of the default factory. If left to nothing, the default entity factory will be used.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Overloads Function GetMultiManufacturerCollectionViaInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection 
			If ((Not Me._alreadyFetchedManufacturerCollectionViaInventoryItem) Or forceFetch Or Me._alwaysFetchManufacturerCollectionViaInventoryItem) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._manufacturerCollectionViaInventoryItem.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._manufacturerCollectionViaInventoryItem)
				End If
				Dim filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' The filter uses the alias "CategoryEntity__", which must match the alias given
				' to Category in GetRelationsForField("ManufacturerCollectionViaInventoryItem").
				' Changing one without the other breaks the join. The value compared is the
				' current StrCategory, read on each fetch.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(HelperClasses.CategoryFields.StrCategory, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCategory, "CategoryEntity__"))
				Me._manufacturerCollectionViaInventoryItem.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._manufacturerCollectionViaInventoryItem.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._manufacturerCollectionViaInventoryItem.GetMulti(filter, GetRelationsForField("ManufacturerCollectionViaInventoryItem"))
				Me._manufacturerCollectionViaInventoryItem.SuppressClearInGetMulti=False
				Me._alreadyFetchedManufacturerCollectionViaInventoryItem = True
			End If
			Return Me._manufacturerCollectionViaInventoryItem
		End Function

		''' <summary>Sets the collection parameters for the collection for 'ManufacturerCollectionViaInventoryItem'. These settings will be taken into account when the property ManufacturerCollectionViaInventoryItem is requested or GetMultiManufacturerCollectionViaInventoryItem is called.</summary>
		Public Overridable Sub SetCollectionParametersManufacturerCollectionViaInventoryItem(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters
			Me._manufacturerCollectionViaInventoryItem.SortClauses=sortClauses
			' These settings stay on the collection for all later fetches through the property or
			' GetMultiManufacturerCollectionViaInventoryItem.
			Me._manufacturerCollectionViaInventoryItem.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets a collection of 'UnitOfMeasurementCollectionViaInventoryItem' entities. If the collection wasn't fetched yet the collection is retrieved from the persistent storage according to the current setting of the AlwaysFetch/AlreadyFetched flags on this entity or on the collection to fetch.</summary>
		''' <returns>Collection with the requested entities.</returns>
		Public Overloads Function GetMultiUnitOfMeasurementCollectionViaInventoryItem(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.UnitOfMeasurementCollection 
			Return GetMultiUnitOfMeasurementCollectionViaInventoryItem(forceFetch, Me._unitOfMeasurementCollectionViaInventoryItem.EntityFactoryToUse)
		End Function

		''' <summary>Gets a collection of 'UnitOfMeasurementCollectionViaInventoryItem' entities. If the collection wasn't fetched yet the collection is retrieved from the persistent storage according to the current setting of the AlwaysFetch/AlreadyFetched flags on this entity or on the collection to fetch.</summary>
		''' <param name="forceFetch">defines if the collection should be fetched from the persistent storage even if it's marked as fetched (value is true)</param>
		''' <param name="entityFactoryToUse">Entity factory to use instead of the default factory. If left to nothing, the default entity factory will be used.</param>
		''' <returns>Collection with the requested entities.</returns>
		Public Overridable Overloads Function GetMultiUnitOfMeasurementCollectionViaInventoryItem(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.UnitOfMeasurementCollection 
			If ((Not Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem) Or forceFetch Or Me._alwaysFetchUnitOfMeasurementCollectionViaInventoryItem) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._unitOfMeasurementCollectionViaInventoryItem.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._unitOfMeasurementCollectionViaInventoryItem)
				End If
				Dim filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' The alias "CategoryEntity__" must match the one used in
				' GetRelationsForField("UnitOfMeasurementCollectionViaInventoryItem"). The filter
				' is rebuilt on every fetch from the current StrCategory.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(HelperClasses.CategoryFields.StrCategory, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCategory, "CategoryEntity__"))
				Me._unitOfMeasurementCollectionViaInventoryItem.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._unitOfMeasurementCollectionViaInventoryItem.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._unitOfMeasurementCollectionViaInventoryItem.GetMulti(filter, GetRelationsForField("UnitOfMeasurementCollectionViaInventoryItem"))
				Me._unitOfMeasurementCollectionViaInventoryItem.SuppressClearInGetMulti=False
				Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = True
			End If
			Return Me._unitOfMeasurementCollectionViaInventoryItem
		End Function

		''' <summary>Sets the collection parameters for the collection for 'UnitOfMeasurementCollectionViaInventoryItem'. These settings will be taken into account when the property UnitOfMeasurementCollectionViaInventoryItem is requested or GetMultiUnitOfMeasurementCollectionViaInventoryItem is called.</summary>
		Public Overridable Sub SetCollectionParametersUnitOfMeasurementCollectionViaInventoryItem(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters
			Me._unitOfMeasurementCollectionViaInventoryItem.SortClauses=sortClauses
			' These settings stay on the collection for all later fetches through the property or
			' GetMultiUnitOfMeasurementCollectionViaInventoryItem.
			Me._unitOfMeasurementCollectionViaInventoryItem.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		Protected Overrides Sub AddInternalsToContext()
			' All three collections take this entity's context, so entities they fetch are handled
			' by the same context.
			Me._inventoryItem.ActiveContext = MyBase.ActiveContext
			Me._manufacturerCollectionViaInventoryItem.ActiveContext = MyBase.ActiveContext
			Me._unitOfMeasurementCollectionViaInventoryItem.ActiveContext = MyBase.ActiveContext
		End Sub
		''' <summary>No custom code here. This method just calls the insert / update entity DAO methods. Doesn't perform any recursive save. Override in derived class to customize.</summary>
		''' <returns>true if successful, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As DaoClasses.CategoryDAO = DirectCast(Me.CreateDAOInstance, DaoClasses.CategoryDAO)
			' Saves only this entity's fields, inside the entity's current transaction if it has
			' one. Related collections are not saved here.
			Return dao.AddNew(Me.Fields, MyBase.Transaction)
		End Function

		''' <summary>No custom code here. This method just calls the insert / update entity DAO methods. Doesn't perform any recursive save. Override in derived class to customize.</summary>
		''' <returns>true if successful, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As DaoClasses.CategoryDAO = DirectCast(Me.CreateDAOInstance, DaoClasses.CategoryDAO)
			Return dao.UpdateExisting(Me.Fields, MyBase.Transaction)
		End Function

		''' <summary>No custom code here. This method just calls the insert / update entity DAO methods. Doesn't perform any recursive save. Override in derived class to customize.</summary>
		''' <returns>true if successful, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
			Dim dao As DaoClasses.CategoryDAO = DirectCast(Me.CreateDAOInstance, DaoClasses.CategoryDAO)
			' updateRestriction is passed to the DAO as an extra condition on the update.
			Return dao.UpdateExisting(Me.Fields, MyBase.Transaction, updateRestriction)
		End Function
#End Region

#Region "Custom Entity Initialization Code"
		''' <summary>Inits this entity</summary>
		Protected Overridable Sub InitClassEmpty(validatorToUse As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			OnInitializing()
			' Fields are created before InitClassMembers here, while InitClassFetch does the
			' reverse. Nothing in InitClassMembers reads Fields, so either order works.
			Me.Fields = Me.CreateFields()
			Me.IsNew = true
			
			Me.Validator = validatorToUse
			InitClassMembers()

			OnInitialized()
		End Sub
		
		''' <summary>Creates the fields collection used for this entity.</summary>
		''' <returns>SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields instance which contains the constructed fields collection.</returns>
		Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields 
			Return FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CategoryEntity)
		End Function
		
		''' <summary>Factory method to create a transaction object</summary>
		''' <returns>A new Transaction object.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction 
			Return new HelperClasses.Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary>Factory method to create a new type default value provider object</summary>
		''' <returns>Type default value provider</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue 
			Return new HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>A simple list with the data of the key-value pair to this entity which is contained inside this entity. The relations have to be known, so available in the designer code or by specification in a PersistenceInfo object</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = new Dictionary(Of String, Object)()
			toReturn.Add("InventoryItem", Me._inventoryItem)
			toReturn.Add("ManufacturerCollectionViaInventoryItem", Me._manufacturerCollectionViaInventoryItem)
			toReturn.Add("UnitOfMeasurementCollectionViaInventoryItem", Me._unitOfMeasurementCollectionViaInventoryItem)
			Return toReturn
		End Function

		''' <summary>Initializes the entity with the data supplied in the parameters, validator and prefetch path</summary>
		Protected Overridable Sub InitClassFetch(ByVal strCategory As System.String, validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			OnInitializing()
			
			' The validator and members are set up before the fetch so that they apply to the
			' entity the fetch fills.
			Me.Validator = validator  
			InitClassMembers()
			' Fields must exist before Fetch, because Fetch writes the key into them.
			Me.Fields = CreateFields()
			
			Dim success as Boolean = Fetch(strCategory, prefetchPathToUse, Nothing, Nothing)

			' A fetch that finds no row leaves the entity marked new, with the requested key
			' already in its fields. Saving it afterwards would therefore take the insert path.
			Me.IsNew = Not(success)

			OnInitialized()
		End Sub

		''' <summary>Initializes the member collections/Entity members of this entity with their default values.</summary>
		Private Sub InitClassMembers()
			' Each call replaces all three collections with new, empty ones and resets every flag.
			' Anything loaded before is dropped.
			Me._inventoryItem = New LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection(DirectCast(New LORLETO.MelvoLor.DAL.FactoryClasses.InventoryItemEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			' Ties the InventoryItem collection to this entity under the name "Category". The two
			' m:n collections get no such tie.
			Me._inventoryItem.SetContainingEntityInfo(Me, "Category")
			Me._alwaysFetchInventoryItem = false
			Me._alreadyFetchedInventoryItem = false
			Me._manufacturerCollectionViaInventoryItem = New LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection(DirectCast(New LORLETO.MelvoLor.DAL.FactoryClasses.ManufacturerEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchManufacturerCollectionViaInventoryItem = false
			Me._alreadyFetchedManufacturerCollectionViaInventoryItem = false
			Me._unitOfMeasurementCollectionViaInventoryItem = New LORLETO.MelvoLor.DAL.CollectionClasses.UnitOfMeasurementCollection(DirectCast(New LORLETO.MelvoLor.DAL.FactoryClasses.UnitOfMeasurementEntityFactory(), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchUnitOfMeasurementCollectionViaInventoryItem = false
			Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = false

			' Runs only after all collections and flags exist, so anything injected can use them.
			PerformDependencyInjection()			
			OnInitClassMembersComplete()
		End Sub

		Private Shared Sub SetupCustomPropertyHashtables()
			' Runs once, from the shared constructor, and the result is shared by every Category
			' instance. Every field name gets an empty dictionary, so a lookup by any of these
			' names finds an entry. The names must match the field property names.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCategory", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCategoryAbbreviation", fieldHashtable)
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

		''' <summary>Fetches the entity using its PK elements. It will return a boolean indicating if the fetch was successful. </summary>
		''' <param name="strCategory"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use. </param>
		''' <param name="contextToUse"></param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance which holds the in-memory excluded fields information. Only fields specified in this list will be used to set the EntityFields on the entity to fetch, or fields not to specify.</param>
		''' <returns></returns>
		Private Function Fetch(ByVal strCategory As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Dim success as Boolean
			Try
				OnFetch()
				Dim dao as SD.LLBLGen.Pro.ORMSupportClasses.IDao = CreateDAOInstance()
				' The key is written into the fields before FetchExisting because the DAO reads
				' the key from this entity's fields. ForcedCurrentValueWrite stores the value
				' directly instead of going through the StrCategory setter.
				Me.Fields(CategoryFieldIndex.StrCategory).ForcedCurrentValueWrite(strCategory)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' A missing row does not raise an error here. It leaves the field state other than
				' Fetched, so the method returns False and the passed key stays in the fields.
				success = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO throws. The exception still reaches the
				' caller, and success is never returned in that case.
				OnFetchComplete()
			End Try
			return success
		End Function

		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return CType(FactoryClasses.DAOFactory.CreateCategoryDAO(), SD.LLBLGen.Pro.ORMSupportClasses.IDao)
		End Function
		
		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
			Return new FactoryClasses.CategoryEntityFactory()
		End Function
#End Region

#Region "Class Property Declarations"
		
		''' <summary>The relations object holding all relations of the Category entity with other entities.</summary>
		Public Shared ReadOnly Property Relations() As LORLETO.MelvoLor.DAL.RelationClasses.CategoryRelations
			Get
				' Each access builds a new CategoryRelations object.
				return new LORLETO.MelvoLor.DAL.RelationClasses.CategoryRelations()
			End Get
		End Property

		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property

		''' <summary> Creates a new Prefetch Path Element, to prefetch the related entity collection mapped on this relation. Is reversed if mapped on a PK field. When fetching related entities using a prefetch path, the nested type hierarchy is followed.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			get 
				' CategoryEntity is the same value LLBLGenProEntityTypeValue returns for this entity. The
				' relation passed in is the first one from GetRelationsForField("InventoryItem").
				return new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection(), _
					CategoryEntityBase.GetRelationsForField("InventoryItem")(0), CInt(EntityType.CategoryEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			end get
		End Property

		''' <summary> Creates a new Prefetch Path Element, to prefetch the related entity collection mapped on this relation. Is reversed if mapped on a PK field. When fetching related entities using a prefetch path, the nested type hierarchy is followed.</summary>
		Public Shared ReadOnly Property PrefetchPathManufacturerCollectionViaInventoryItem() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			get 
				Dim relationToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = Relations.InventoryItemEntityUsingStrProductCategory
				' The aliases are set so that InventoryItem here uses the "InventoryItem_" alias
				' also used by the relations passed to the element below.
				relationToUse.SetAliases(String.Empty, "InventoryItem_")
			
				return new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection(), _
					relationToUse, CInt(EntityType.CategoryEntity), CInt(EntityType.ManufacturerEntity), 0, Nothing, Nothing, GetRelationsForField("ManufacturerCollectionViaInventoryItem"), "ManufacturerCollectionViaInventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			end get
		End Property

		''' <summary> Creates a new Prefetch Path Element, to prefetch the related entity collection mapped on this relation. Is reversed if mapped on a PK field. When fetching related entities using a prefetch path, the nested type hierarchy is followed.</summary>
		Public Shared ReadOnly Property PrefetchPathUnitOfMeasurementCollectionViaInventoryItem() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			get 
				Dim relationToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = Relations.InventoryItemEntityUsingStrProductCategory
				' Uses the same aliasing as the manufacturer prefetch, matching "InventoryItem_"
				' in the relations passed below.
				relationToUse.SetAliases(String.Empty, "InventoryItem_")
			
				return new SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.UnitOfMeasurementCollection(), _
					relationToUse, CInt(EntityType.CategoryEntity), CInt(EntityType.UnitOfMeasurementEntity), 0, Nothing, Nothing, GetRelationsForField("UnitOfMeasurementCollectionViaInventoryItem"), "UnitOfMeasurementCollectionViaInventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			end get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CategoryEntity"
			End Get
		End Property
	
		''' <summary>Gets the custom properties of this entity type.</summary>
		<Browsable(false), XmlIgnore> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary, not a copy. A change made through one instance is
				' seen by all instances.
				Return CategoryEntityBase.CustomProperties
			End Get
		End Property
		
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property
		
		''' <summary>Gets the custom properties of the fields of this entity type.</summary>
		<Browsable(false), XmlIgnore> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Also returns the shared dictionary, so changes affect every Category instance.
				Return CategoryEntityBase.FieldsCustomProperties
			End Get
		End Property
		
		''' <summary>The CntId property of the Entity Category<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Read-only, so there is no setter for this value on the entity.
				Return CType(GetValue(CategoryFieldIndex.CntId, true), Integer)
			End Get
		End Property

		''' <summary>The IntSort property of the Entity Category<br/><br/></summary>
		Public Overridable Property IntSort() As Integer
			Get
				Return CType(GetValue(CategoryFieldIndex.IntSort, true), Integer)
			End Get
			Set(ByVal Value As Integer)
				SetValue(CategoryFieldIndex.IntSort, Value, true)
			End Set
		End Property

		''' <summary>The StrCategory property of the Entity Category<br/><br/></summary>
		Public Overridable Property StrCategory() As String
			Get
				Return CType(GetValue(CategoryFieldIndex.StrCategory, true), String)
			End Get
			Set(ByVal Value As String)
				SetValue(CategoryFieldIndex.StrCategory, Value, true)
			End Set
		End Property

		''' <summary>The StrCategoryAbbreviation property of the Entity Category<br/><br/></summary>
		Public Overridable Property StrCategoryAbbreviation() As String
			Get
				Return CType(GetValue(CategoryFieldIndex.StrCategoryAbbreviation, true), String)
			End Get
			Set(ByVal Value As String)
				SetValue(CategoryFieldIndex.StrCategoryAbbreviation, Value, true)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity Category<br/><br/></summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue(CategoryFieldIndex.SintRecVer, true), Short)
			End Get
			Set(ByVal Value As Short)
				SetValue(CategoryFieldIndex.SintRecVer, Value, true)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity Category<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As Date
			Get
				Return CType(GetValue(CategoryFieldIndex.DtmDateEntered, true), Date)
			End Get
			Set(ByVal Value As Date)
				SetValue(CategoryFieldIndex.DtmDateEntered, Value, true)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity Category<br/><br/></summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(CategoryFieldIndex.StrUserName, true), String)
			End Get
			Set(ByVal Value As String)
				SetValue(CategoryFieldIndex.StrUserName, Value, true)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity Category<br/><br/></summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(CategoryFieldIndex.StrTerminalName, true), String)
			End Get
			Set(ByVal Value As String)
				SetValue(CategoryFieldIndex.StrTerminalName, Value, true)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity Category<br/><br/></summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(CategoryFieldIndex.StrVer, true), String)
			End Get
			Set(ByVal Value As String)
				SetValue(CategoryFieldIndex.StrVer, Value, true)
			End Set
		End Property

		''' <summary>Gets the 'InventoryItem' entities related to this entity.</summary>
		Public Overridable ReadOnly Property InventoryItem() As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
			Get
				' Each read may fetch from the database, depending on the flags. It always returns
				' the same collection instance, not a new one.
				Return GetMultiInventoryItem(False)
			End Get
		End Property
		''' <summary>Gets / sets a value indicating whether the dependent entities are always to be fetched from the persistent storage for property InventoryItem</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return Me._alwaysFetchInventoryItem
			End Get
			Set(ByVal value As Boolean)
				' When True, every read of InventoryItem goes back to the database, whatever
				' AlreadyFetchedInventoryItem says.
				Me._alwaysFetchInventoryItem = value
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether property InventoryItem's dependent entities are already fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return Me._alreadyFetchedInventoryItem
			End Get
			Set(ByVal Value As Boolean)
				' Changing the flag from True to False also clears the collection, so the next
				' access reloads it from scratch. Setting it to True does not fetch anything.
				If Me._alreadyFetchedInventoryItem AndAlso Not Value AndAlso Not Me._inventoryItem Is Nothing Then
					Me._inventoryItem.Clear()
				End If
				Me._alreadyFetchedInventoryItem = Value
			End Set
		End Property

		''' <summary>Gets the 'ManufacturerCollectionViaInventoryItem' entities related to this entity via a m:n relation, using relation InventoryItemEntityBase.CategoryEntityUsingStrProductCategory</summary>
		Public Overridable ReadOnly Property ManufacturerCollectionViaInventoryItem() As LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection
			Get
				Return GetMultiManufacturerCollectionViaInventoryItem(False)
			End Get
		End Property
		''' <summary>Gets / sets a value indicating whether the dependent entities are always to be fetched from the persistent storage for property ManufacturerCollectionViaInventoryItem</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchManufacturerCollectionViaInventoryItem() As Boolean
			Get
				Return Me._alwaysFetchManufacturerCollectionViaInventoryItem
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchManufacturerCollectionViaInventoryItem = value
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether property ManufacturerCollectionViaInventoryItem's dependent entities are already fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedManufacturerCollectionViaInventoryItem() As Boolean
			Get
				Return Me._alreadyFetchedManufacturerCollectionViaInventoryItem
			End Get
			Set(ByVal Value As Boolean)
				' Changing the flag from True to False clears the collection, so the next access
				' reloads it. Setting it to True does not fetch.
				If Me._alreadyFetchedManufacturerCollectionViaInventoryItem AndAlso Not Value AndAlso Not Me._manufacturerCollectionViaInventoryItem Is Nothing Then
					Me._manufacturerCollectionViaInventoryItem.Clear()
				End If
				Me._alreadyFetchedManufacturerCollectionViaInventoryItem = Value
			End Set
		End Property

		''' <summary>Gets the 'UnitOfMeasurementCollectionViaInventoryItem' entities related to this entity via a m:n relation, using relation InventoryItemEntityBase.CategoryEntityUsingStrProductCategory</summary>
		Public Overridable ReadOnly Property UnitOfMeasurementCollectionViaInventoryItem() As LORLETO.MelvoLor.DAL.CollectionClasses.UnitOfMeasurementCollection
			Get
				Return GetMultiUnitOfMeasurementCollectionViaInventoryItem(False)
			End Get
		End Property
		''' <summary>Gets / sets a value indicating whether the dependent entities are always to be fetched from the persistent storage for property UnitOfMeasurementCollectionViaInventoryItem</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchUnitOfMeasurementCollectionViaInventoryItem() As Boolean
			Get
				Return Me._alwaysFetchUnitOfMeasurementCollectionViaInventoryItem
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchUnitOfMeasurementCollectionViaInventoryItem = value
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether property UnitOfMeasurementCollectionViaInventoryItem's dependent entities are already fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedUnitOfMeasurementCollectionViaInventoryItem() As Boolean
			Get
				Return Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem
			End Get
			Set(ByVal Value As Boolean)
				' Changing the flag from True to False clears the collection, so the next access
				' reloads it. Setting it to True does not fetch.
				If Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem AndAlso Not Value AndAlso Not Me._unitOfMeasurementCollectionViaInventoryItem Is Nothing Then
					Me._unitOfMeasurementCollectionViaInventoryItem.Clear()
				End If
				Me._alreadyFetchedUnitOfMeasurementCollectionViaInventoryItem = Value
			End Set
		End Property

		<Browsable(False), XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property
		
		<Browsable(False), XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property
	
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' CategoryEntity is the value also passed to the prefetch path elements above.
				Return CInt(EntityType.CategoryEntity)
			End Get
		End Property
#End Region

		''' <summary>Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"
			Public Shared ReadOnly ManufacturerCollectionViaInventoryItem As String = "ManufacturerCollectionViaInventoryItem"
			Public Shared ReadOnly UnitOfMeasurementCollectionViaInventoryItem As String = "UnitOfMeasurementCollectionViaInventoryItem"

			''' <summary>
			''' The private constructor keeps the class from being instantiated. It only holds the
			''' shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
