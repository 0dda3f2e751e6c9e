Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace EntityClasses
	''' <summary>
	''' Base class for the Posdetail Entity. This (base) class is generated and should not be modified. To customize Entities, please modify the <see cref="PosdetailEntity"/> class which inherits from this class.
	''' </summary>
	<Serializable()>
	Public MustInherit Class PosdetailEntityBase
		Inherits CommonEntityBase
#Region "Class Member Declarations"
		Private WithEvents _inventoryItem As InventoryItemEntity
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean
		Private WithEvents _pos As PosEntity
		Private _alwaysFetchPos, _alreadyFetchedPos, _posReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' Runs once per application domain before the first instance or shared member use, so
			' the dictionaries exist before CustomProperties is read.
			SetupCustomPropertyHashtables()
		End Sub
				
		''' <summary> CTor</summary>
		''' <remarks>To import an existing entity, use the ImportEntity method.</remarks>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>To create a new entity using values, use the CreateEntityUsingValues method.</remarks>
		Public Sub New(strPosid As String, intLineNo As Integer)
			' If no row matches, the instance is marked new and keeps the given key values.
			Me.InitClassFetch(strPosid, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="prefetchPathToUse">A standard prefetch path object which describes which related entities should be fetched or fetched together with this entity</param>
		''' <remarks>To create a new entity using values, use the CreateEntityUsingValues method.</remarks>
		Public Sub New(strPosid As String, intLineNo As Integer, prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strPosid, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>To create a new entity using values, use the CreateEntityUsingValues method.</remarks>
		Public Sub New(strPosid As String, intLineNo As Integer, validator As IValidator)
			Me.InitClassFetch(strPosid, intLineNo, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' Deserialize related entities via the base class. These can be set without syncing the relations.
			Me._inventoryItem = CType(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			' Only a non-Nothing related entity gets the AfterSave handler; a Nothing entry,
			' written for unloaded or deleted-marked lines, stays unsubscribed.
			If Not Me._inventoryItem Is Nothing Then
				AddHandler Me._inventoryItem.AfterSave, AddressOf Me.OnEntityAfterSave
			End If
			Me._inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			Me._alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			Me._alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")

			Me._pos = CType(info.GetValue("_pos", GetType(PosEntity)), PosEntity)
			If Not Me._pos Is Nothing Then
				AddHandler Me._pos.AfterSave, AddressOf Me.OnEntityAfterSave
			End If
			Me._posReturnsNewIfNotFound = info.GetBoolean("_posReturnsNewIfNotFound")
			Me._alwaysFetchPos = info.GetBoolean("_alwaysFetchPos")
			Me._alreadyFetchedPos = info.GetBoolean("_alreadyFetchedPos")


			' This runs after every member above is restored, so the fixup sees the related
			' entities and flags.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		End Sub
		
		''' <summary>Performs the desync setup when an FK field has been changed.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' Setup the desync of FK fields, which are the union of all FK fields and the PK fields which are also FK (for Entities with inheritance). 
			' Desync as in, don't do anything with the PK field(s), except clearing them.
			Select fieldIndex
				' StrPosid is both part of the key and the foreign key to Pos. Changing it unbinds
				' the held header without resetting FK fields, which would wipe the value just
				' written. The next read of Pos then loads the header for the new id.
				Case PosdetailFieldIndex.StrPosid
					Me.DesetupSyncPos(True, False)
					Me._alreadyFetchedPos = False
				' Changing StrProductId drops the held item the same way, so the next read of
				' InventoryItem loads the new product.
				Case PosdetailFieldIndex.StrProductId
					Me.DesetupSyncInventoryItem(True, False)
					Me._alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
		
		''' <summary>Returns the Inheritance Info Provider singleton instance</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		''' <summary>Sets the related entities which were de-serialized. If a related entity property was serialized (and it should have been), it won't be null. In that case, a reference has to be set on that entity as well. This can't be done during deserialization itself because that would lead to recursion as the other entity will set a reference to this entity as well.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a related entity that was present counts as fetched, so reading
			' the property does not query storage. One that was absent is loaded lazily on the
			' next read.
			Me._alreadyFetchedInventoryItem = (Not Me._inventoryItem Is Nothing)
			Me._alreadyFetchedPos = (Not Me._pos Is Nothing)

		End Sub

		''' <summary>Gets the relations of this entity for the given field name. Used by entity fetch logic.</summary>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return PosdetailEntityBase.GetRelationsForField(fieldName)
		End Function


		''' <summary>Gets the relations of this entity for the given field name. Used by entity fetch logic.</summary>
		Public Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			' An unknown field name returns an empty collection rather than failing.
			Select Case fieldName
				Case "InventoryItem"
					toReturn.Add(Relations.InventoryItemEntityUsingStrProductId)
				Case "Pos"
					toReturn.Add(Relations.PosEntityUsingStrPosid)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>Serializes the related entities and their fetch flags, then the base data.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			Dim toAdd As IEntity = Nothing
			' An entity marked for deletion serializes Nothing for its related entities, but the
			' fetch flags are still written as they are. After deserialization
			' _alreadyFetchedInventoryItem can be True with no entity held, so reads return
			' Nothing without querying.
			If Not Me.MarkedForDeletion Then
				toAdd = _inventoryItem
			End If
			' These key names must match the names read in the deserialization constructor. A
			' renamed or missing key makes GetValue/GetBoolean throw a SerializationException
			' there.
			info.AddValue("_inventoryItem", toAdd)
			info.AddValue("_inventoryItemReturnsNewIfNotFound", _inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", _alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", _alreadyFetchedInventoryItem)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _pos
			End If
			info.AddValue("_pos", toAdd)
			info.AddValue("_posReturnsNewIfNotFound", _posReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPos", _alwaysFetchPos)
			info.AddValue("_alreadyFetchedPos", _alreadyFetchedPos)
			' The base data is written after the related members, and the deserialization
			' constructor reads it first through MyBase.New, which is possible because
			' SerializationInfo is read by name.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
			' Unknown property names are ignored without error.
			Select Case propertyName
				Case "InventoryItem"
					' The flag is set before the assignment because the setter leads to
					' SetupSyncInventoryItem, which passes _alreadyFetchedInventoryItem on to
					' PerformSetupSyncRelatedEntity. Setting it afterwards would bind the entity
					' while it still counts as not fetched.
					_alreadyFetchedInventoryItem = True
					Me.InventoryItem = DirectCast(entity, InventoryItemEntity)
				Case "Pos"
					' Set before assigning Pos for the same reason as InventoryItem: SetupSyncPos
					' passes _alreadyFetchedPos on when it binds.
					_alreadyFetchedPos = True
					Me.Pos = DirectCast(entity, PosEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Binds the related entity passed in to this entity.</summary>
		''' <param name="relatedEntity">Entity to relate to this entity</param>
		''' <param name="fieldName">Name of the field mapped onto the relation which binds the related entity to this entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			' Unknown field names are ignored without error.
			Select Case fieldName
				Case "InventoryItem"
					SetupSyncInventoryItem(relatedEntity)
				Case "Pos"
					SetupSyncPos(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Unbinds the related entity passed in from this entity.</summary>
		''' <param name="relatedEntity">Entity to unbind from this entity</param>
		''' <param name="fieldName">Name of the field mapped onto the relation which binds the related entity to this entity</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "InventoryItem"
					' The related side started this unbind, so it is not signalled back, and
					' StrProductId is reset.
					DesetupSyncInventoryItem(False, True)
				Case "Pos"
					DesetupSyncPos(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all the EntityBase objects which depend on this entity. This list is empty for this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This line depends on its header and item but nothing depends on it, so the list is
			' always empty.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all the EntityBase objects which this entity depends on.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Only related entities already held are listed; nothing is fetched here, so an
			' unloaded Pos or InventoryItem is absent.
			Dim toReturn As New List(Of IEntity)()
			If Not _inventoryItem Is Nothing Then
				toReturn.Add(_inventoryItem)
			End If
			If Not _pos Is Nothing Then
				toReturn.Add(_pos)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity. This list is empty for this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(strPosid As String, intLineNo As Integer) As Boolean
			Return FetchUsingPK(strPosid, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(strPosid As String, intLineNo As Integer, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strPosid, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(strPosid As String, intLineNo As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			Return Fetch(strPosid, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(strPosid As String, intLineNo As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strPosid, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the current key property values, so after StrPosid or IntLineNo are changed in
			' memory this loads a different row, or none.
			Return Fetch(Me.StrPosid, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		Public Function TestOriginalFieldValueForNull(fieldIndex As PosdetailFieldIndex) As Boolean
			' Reflects the value as read from storage, not later in-memory changes;
			' TestCurrentFieldValueForNull covers those.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		Public Function TestCurrentFieldValueForNull(fieldIndex As PosdetailFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PosdetailRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' , using a relation of type 'm:1'</summary>
		''' <returns>A fetched entity of type 'InventoryItemEntity'</returns>
		Public Overridable Function GetSingleInventoryItem() As InventoryItemEntity
			Return GetSingleInventoryItem(False)
		End Function

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' , using a relation of type 'm:1'</summary>
		''' <param name="forceFetch">Optional argument which specifies whether the fetch action should skip the check whether the entity has been fetched already</param>
		''' <returns>A fetched entity of type 'InventoryItemEntity'</returns>
		Public Overridable Function GetSingleInventoryItem(forceFetch As Boolean) As InventoryItemEntity
			' No lazy load happens while serializing, deserializing or in design mode; in those
			' cases the cached reference, possibly Nothing, is returned as is.
			' AlwaysFetchInventoryItem makes every read query storage, even after a successful
			' fetch.
			If ( (Not _alreadyFetchedInventoryItem) OrElse forceFetch OrElse _alwaysFetchInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(Relations.InventoryItemEntityUsingStrProductId)
				Dim newEntity As New InventoryItemEntity()
				' The new entity is enlisted before FetchUsingPK so the lookup runs inside this
				' entity's transaction.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim found As Boolean = False
				If shouldProcess Then
					found = newEntity.FetchUsingPK(Me.StrProductId)
				End If
				If found Then
					If Not Me.ActiveContext Is Nothing Then
						' The context hands back the instance it already tracks for this key, so
						' one row maps to one object within that context. The freshly fetched copy
						' is discarded.
						newEntity = CType(Me.ActiveContext.[Get](newEntity), InventoryItemEntity)
					End If
					Me.InventoryItem = newEntity
				Else
					If Me._inventoryItemReturnsNewIfNotFound Then
						' When lazy loading is suppressed, no query runs and found is False. An
						' entity already held is kept, and a new empty one is assigned only when
						' none is held.
						If shouldProcess OrElse (Not shouldProcess AndAlso Me._inventoryItem Is Nothing) Then
							Me.InventoryItem = newEntity
						End If
					Else
						' With ReturnsNewIfNotFound False, a miss clears the reference. This also
						' happens when lazy loading was suppressed, so a held entity is dropped.
						Me.InventoryItem = Nothing
					End If
				End If
				' The flag follows the fetch result, not the assignment. If StrProductId has no
				' matching row and ReturnsNewIfNotFound is True, InventoryItem gets a new empty
				' entity but the flag stays False. Every later read queries storage again and
				' replaces that entity.
				Me._alreadyFetchedInventoryItem = found
				' Remove it from the transaction if it's still in it and wasn't found in the database. The entity went out of scope now and will be garbage collected so keeping it in the transaction is useless.
				If Me.ParticipatesInTransaction AndAlso Not found Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _inventoryItem
		End Function

		''' <summary>Retrieves all related entities of type 'PosEntity' , using a relation of type 'm:1'</summary>
		''' <returns>A fetched entity of type 'PosEntity'</returns>
		Public Overridable Function GetSinglePos() As PosEntity
			Return GetSinglePos(False)
		End Function

		''' <summary>Retrieves all related entities of type 'PosEntity' , using a relation of type 'm:1'</summary>
		''' <param name="forceFetch">Optional argument which specifies whether the fetch action should skip the check whether the entity has been fetched already</param>
		''' <returns>A fetched entity of type 'PosEntity'</returns>
		Public Overridable Function GetSinglePos(forceFetch As Boolean) As PosEntity
			' Same rules as GetSingleInventoryItem, keyed on StrPosid instead of StrProductId.
			If ( (Not _alreadyFetchedPos) OrElse forceFetch OrElse _alwaysFetchPos) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(Relations.PosEntityUsingStrPosid)
				Dim newEntity As New PosEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim found As Boolean = False
				If shouldProcess Then
					found = newEntity.FetchUsingPK(Me.StrPosid)
				End If
				If found Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.[Get](newEntity), PosEntity)
					End If
					Me.Pos = newEntity
				Else
					If Me._posReturnsNewIfNotFound Then
						If shouldProcess OrElse (Not shouldProcess AndAlso Me._pos Is Nothing) Then
							Me.Pos = newEntity
						End If
					Else
						Me.Pos = Nothing
					End If
				End If
				' A missing header leaves the flag False, so every read of Pos queries again.
				Me._alreadyFetchedPos = found
				' Remove it from the transaction if it's still in it and wasn't found in the database. The entity went out of scope now and will be garbage collected so keeping it in the transaction is useless.
				If Me.ParticipatesInTransaction AndAlso Not found Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _pos
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only related entities already held join the context; unloaded ones pick it up when
			' fetched through GetSingle.
			If Not _inventoryItem Is Nothing Then
				_inventoryItem.ActiveContext = Me.ActiveContext
			End If
			If Not _pos Is Nothing Then
				_pos.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage, using the PersistenceInfoProvider. Implementation of the Template Method for protected method Entity.InsertEntity</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As PosdetailDAO = CType(Me.CreateDAOInstance(), PosdetailDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Performs the update action on this entity in the persistent storage. Implementation of the Template Method for protected method Entity.UpdateEntity()</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As PosdetailDAO = CType(Me.CreateDAOInstance(), PosdetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Performs the update action on this entity in the persistent storage. Implementation of the Template Method for protected method Entity.UpdateEntity(IPredicate)</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As PosdetailDAO = CType(Me.CreateDAOInstance(), PosdetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data.</summary>
		''' <param name="validatorToUse">The validator to use.</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			Me.OnInitializing()

			' A new empty entity is marked new, so saving it inserts rather than updates.
			Me.Fields = Me.CreateFields()
			Me.IsNew = True

			Me.Validator = validatorToUse

			' Initialize members.
			InitClassMembers()

			Me.OnInitialized()
		End Sub
		

		''' <summary>Creates a simple IEntityFields object with the right number of fields. Called by Entity Member CreateFields()</summary>
		''' <returns>ready to use IEntityFields object</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PosdetailEntity)
		End Function
		
		''' <summary>Creates the transaction object which is called by the Transaction property</summary>
		''' <param name="levelOfIsolation">Isolation level.</param>
		''' <param name="name">Name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary>Creates the ITypeDefaultValue instance used to retrieve default values for each supported type</summary>
		''' <returns>ITypeDefaultValue implementation</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
		
		''' <summary>Gets all related data objects which are directly related to this entity. This method is used by the Transaction class to determine entity dependencies</summary>
		''' <remarks>It only returns related entities which are currently in memory and it will not do any database querying.</remarks>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' Both keys are always present, with Nothing for a relation not loaded; no storage
			' query is made.
			toReturn.Add("InventoryItem", _inventoryItem)
			toReturn.Add("Pos", _pos)

			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in data which is meant to satisfy the Primary Key of the Entity. </summary>
		''' <param name="validator">The validator object for this PosdetailEntity</param>
		Protected Overridable Sub InitClassFetch(strPosid As String, intLineNo As Integer, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()

			Me.Validator = validator
			InitClassMembers()
			' Fields must exist before Fetch writes the key values into them.
			Me.Fields = CreateFields()

			' IsNew is True when no row matched. The key values written in Fetch stay in the
			' fields, so the instance can be saved as a new row with that key.
			Dim wasSuccesful As Boolean = Fetch(strPosid, intLineNo, prefetchPathToUse, Nothing, Nothing)
			Me.IsNew = Not (wasSuccesful)

			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the members of the entity.</summary>
		Private Sub InitClassMembers()
			' Setup of single related entities
			Me._inventoryItem = Nothing
			' By default a missing related row yields a new empty entity rather than Nothing when
			' the property is read.
			Me._inventoryItemReturnsNewIfNotFound = True
			
			Me._alwaysFetchInventoryItem = False
			Me._alreadyFetchedInventoryItem = False
			Me._pos = Nothing
			Me._posReturnsNewIfNotFound = True
			
			Me._alwaysFetchPos = False
			Me._alreadyFetchedPos = False
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets all hashtables needed for custom property support</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			
			fieldHashtable = New Dictionary(Of String, String)()
			' One empty dictionary per field, keyed by property name; no field or entity custom
			' properties are defined, so every lookup returns an empty dictionary.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPosid", fieldHashtable)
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
			_fieldsCustomProperties.Add("DecSalesPrice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCostPrice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecDiscount", fieldHashtable)
		End Sub
		

		''' <summary>Removes the sync logic for member _inventoryItem</summary>
		Private Sub DesetupSyncInventoryItem(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_inventoryItem, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, signalRelatedEntity, "Posdetail", resetFKFields, New Integer() { CInt(PosdetailFieldIndex.StrProductId) } )
			' The field is cleared only after PerformDesetupSyncRelatedEntity, which needs the old
			' reference to remove the handler and signal it.
			Me._inventoryItem = Nothing
		End Sub

		''' <summary>setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncInventoryItem(relatedEntity As IEntity)
			' Assigning the instance already held does nothing, so repeated binding from both
			' sides does not loop. Otherwise the old item is unbound, signalled and its FK field
			' reset before the new one is bound.
			If Not _inventoryItem Is relatedEntity Then
				DesetupSyncInventoryItem(True, True)
				_inventoryItem = DirectCast(relatedEntity, InventoryItemEntity)
				Me.PerformSetupSyncRelatedEntity( _inventoryItem, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, _alreadyFetchedInventoryItem, New String() {} )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity _inventoryItem</summary>
		''' <param name="sender">sending object</param>
		''' <param name="e">argument object</param>
		Private Sub OnInventoryItemPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			Select e.PropertyName
				Case Else
			End Select
		End Sub
		

		''' <summary>Removes the sync logic for member _pos</summary>
		Private Sub DesetupSyncPos(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_pos, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnPosPropertyChanged), "Pos", Relations.PosEntityUsingStrPosid, True, signalRelatedEntity, "Posdetail", resetFKFields, New Integer() { CInt(PosdetailFieldIndex.StrPosid) } )
			Me._pos = Nothing
		End Sub

		''' <summary>setups the sync logic for member _pos</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPos(relatedEntity As IEntity)
			If Not _pos Is relatedEntity Then
				DesetupSyncPos(True, True)
				_pos = DirectCast(relatedEntity, PosEntity)
				Me.PerformSetupSyncRelatedEntity( _pos, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnPosPropertyChanged), "Pos", Relations.PosEntityUsingStrPosid, True, _alreadyFetchedPos, New String() {} )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity _pos</summary>
		''' <param name="sender">sending object</param>
		''' <param name="e">argument object</param>
		Private Sub OnPosPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			Select e.PropertyName
				Case Else
			End Select
		End Sub
		
		
		''' <summary>Fetches the entity from the persistent storage using  the primary key field values.</summary>
		''' <param name="strPosid">PK value for Posdetail_ which data should be fetched into this Posdetail object</param>
		''' <param name="intLineNo">PK value for Posdetail_ which data should be fetched into this Posdetail object</param>
		Private Function Fetch(strPosid As String, intLineNo As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim wasSuccesful As Boolean = False
			Try
				Me.OnFetch()

				Dim dao As IDao = Me.CreateDAOInstance()


				' FetchExisting reads the key to look up from this entity's fields, so both key
				' parts are written before the call. They stay in place even if no row is found.
				Me.Fields(CInt(PosdetailFieldIndex.StrPosid)).ForcedCurrentValueWrite(strPosid)
				Me.Fields(CInt(PosdetailFieldIndex.IntLineNo)).ForcedCurrentValueWrite(intLineNo)
				
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success is judged by the fields' state rather than a DAO return value; with no
				' matching row the state is not Fetched and the result is False.
				wasSuccesful = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' Runs even when the DAO throws; the exception still propagates and no result is
				' returned.
				Me.OnFetchComplete()
			End Try

			Return wasSuccesful
		End Function
		
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreatePosdetailDAO()
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		''' <returns> the IEntityFactory instance to use</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New PosdetailEntityFactory()
		End Function


#Region "Property Accessors for Object Relations"
		''' <summary>Returns the relations object of this entity type.</summary>
		Public Shared ReadOnly Property Relations() As PosdetailRelations
			Get
				' A new relations object is created on every call.
				Return New PosdetailRelations()
			End Get
		End Property

		''' <summary> Gets the custom properties for this entity type</summary>
		''' <remarks>Only available at runtime</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the InventoryItem for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement
			Get
				' Index 0 is valid because GetRelationsForField returns exactly one relation for
				' "InventoryItem". For an unknown name it returns an empty collection, and
				' indexing it would throw.
				Return New PrefetchPathElement(CType(New InventoryItemCollection(), IEntityCollection), CType(GetRelationsForField("InventoryItem")(0), IEntityRelation), CInt(EntityType.PosdetailEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the Pos for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPos() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(CType(New PosCollection(), IEntityCollection), CType(GetRelationsForField("Pos")(0), IEntityRelation), CInt(EntityType.PosdetailEntity), CInt(EntityType.PosEntity), 0, Nothing, Nothing, Nothing, "Pos", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property


#End Region

		''' <summary> Gets the name of this entity type</summary>
		''' <remarks>Only available at runtime</remarks>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "PosdetailEntity"
			End Get
		End Property

		''' <summary> Gets the custom properties for this entity type</summary>
		''' <remarks>Only available at runtime</remarks>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary> Gets the custom properties for the fields of this entity type</summary>
		''' <remarks>Only available at runtime</remarks>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> Gets the custom properties for the fields of this entity type</summary>
		''' <remarks>Only available at runtime</remarks>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> The CntId property of the Entity Posdetail<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				Return CType(Me.GetValue(PosdetailFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary> The StrPosid property of the Entity Posdetail<br/><br/></summary>
		Public Overridable Property StrPosid() As String
			Get
				Return CType(Me.GetValue(PosdetailFieldIndex.StrPosid, True), String)
			End Get
			Set(value As String)
				Me.SetValue(PosdetailFieldIndex.StrPosid, value, True)
			End Set
		End Property

		''' <summary> The IntLineNo property of the Entity Posdetail<br/><br/></summary>
		Public Overridable Property IntLineNo() As Integer
			Get
				Return CType(Me.GetValue(PosdetailFieldIndex.IntLineNo, True), Integer)
			End Get
			Set(value As Integer)
				Me.SetValue(PosdetailFieldIndex.IntLineNo, value, True)
			End Set
		End Property

		''' <summary> The IntSort property of the Entity Posdetail<br/><br/></summary>
		Public Overridable Property IntSort() As Integer
			Get
				Return CType(Me.GetValue(PosdetailFieldIndex.IntSort, True), Integer)
			End Get
			Set(value As Integer)
				Me.SetValue(PosdetailFieldIndex.IntSort, value, True)
			End Set
		End Property

		''' <summary> The StrProductId property of the Entity Posdetail<br/><br/></summary>
		Public Overridable Property StrProductId() As String
			Get
				Return CType(Me.GetValue(PosdetailFieldIndex.StrProductId, True), String)
			End Get
			Set(value As String)
				Me.SetValue(PosdetailFieldIndex.StrProductId, value, True)
			End Set
		End Property

		''' <summary> The StrUnitAbbreviation property of the Entity Posdetail<br/><br/></summary>
		Public Overridable Property StrUnitAbbreviation() As String
			Get
				Return CType(Me.GetValue(PosdetailFieldIndex.StrUnitAbbreviation, True), String)
			End Get
			Set(value As String)
				Me.SetValue(PosdetailFieldIndex.StrUnitAbbreviation, value, True)
			End Set
		End Property

		''' <summary> The DecQty property of the Entity Posdetail<br/><br/></summary>
		Public Overridable Property DecQty() As Double
			Get
				' Quantities and prices are Double, so amounts are binary floating point. For
				' example, DecQty 3 times DecSalesPrice 0.1 gives 0.30000000000000004, not exactly
				' 0.3.
				Return CType(Me.GetValue(PosdetailFieldIndex.DecQty, True), Double)
			End Get
			Set(value As Double)
				Me.SetValue(PosdetailFieldIndex.DecQty, value, True)
			End Set
		End Property

		''' <summary> The DecSalesPrice property of the Entity Posdetail<br/><br/></summary>
		Public Overridable Property DecSalesPrice() As Double
			Get
				Return CType(Me.GetValue(PosdetailFieldIndex.DecSalesPrice, True), Double)
			End Get
			Set(value As Double)
				Me.SetValue(PosdetailFieldIndex.DecSalesPrice, value, True)
			End Set
		End Property

		''' <summary> The DecCostPrice property of the Entity Posdetail<br/><br/></summary>
		Public Overridable Property DecCostPrice() As Double
			Get
				Return CType(Me.GetValue(PosdetailFieldIndex.DecCostPrice, True), Double)
			End Get
			Set(value As Double)
				Me.SetValue(PosdetailFieldIndex.DecCostPrice, value, True)
			End Set
		End Property

		''' <summary> The DecDiscount property of the Entity Posdetail<br/><br/></summary>
		Public Overridable Property DecDiscount() As Double
			Get
				Return CType(Me.GetValue(PosdetailFieldIndex.DecDiscount, True), Double)
			End Get
			Set(value As Double)
				Me.SetValue(PosdetailFieldIndex.DecDiscount, value, True)
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'InventoryItemEntity'. The referenced entity is not maintained nor deleted synchronously.</summary>
		<Browsable(False)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				Return Me.GetSingleInventoryItem(False)
			End Get
			Set(value As InventoryItemEntity)
				' During deserialization the binding is done directly on this side only; the
				' PostReadXmlFixups summary explains why calling into the other entity here would
				' recurse.
				If Me.IsDeserializing Then
					Me.SetupSyncInventoryItem(value)
				Else
					' Outside deserialization the binding is requested from the related entity,
					' naming this side "Posdetail". Assigning Nothing when nothing is held, or the
					' same instance again, does nothing.
					If value Is Nothing Then
						If Not Me._inventoryItem Is Nothing Then
							Me._inventoryItem.UnsetRelatedEntity(Me, "Posdetail")
						End If
					Else
						If Not Me._inventoryItem Is value Then
							value.SetRelatedEntity(Me, "Posdetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets a value which controls if the related entity InventoryItem will always be refetched from the persistent storage. </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return Me._alwaysFetchInventoryItem
			End Get
			Set(value As Boolean)
				Me._alwaysFetchInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / sets a value which controls if the related entity InventoryItem will already have been fetched from the persistent storage or will be considered 'already fetched' even if it's NULL</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return Me._alreadyFetchedInventoryItem
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False also drops the cached entity, so the next
				' read refetches. Setting it True keeps whatever is cached, even Nothing, and
				' reads then return it without a query.
				If Me._alreadyFetchedInventoryItem AndAlso Not value Then
					Me._inventoryItem = Nothing
				End If
				Me._alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / sets a value which controls if the related entity InventoryItem created in the property 'InventoryItem' will be set to a new instance of InventoryItem if it is Nothing when the property is accessed. If set to false, the 'InventoryItem' will be left to Nothing if it is fetched to Nothing. Default True. </summary>
		<Browsable(False)> _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean
			Get
				Return Me._inventoryItemReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				Me._inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'PosEntity'. The referenced entity is not maintained nor deleted synchronously.</summary>
		<Browsable(False)> _
		Public Overridable Property Pos() As PosEntity
			Get
				Return Me.GetSinglePos(False)
			End Get
			Set(value As PosEntity)
				' Same binding rules as InventoryItem.
				If Me.IsDeserializing Then
					Me.SetupSyncPos(value)
				Else
					If value Is Nothing Then
						If Not Me._pos Is Nothing Then
							Me._pos.UnsetRelatedEntity(Me, "Posdetail")
						End If
					Else
						If Not Me._pos Is value Then
							value.SetRelatedEntity(Me, "Posdetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets a value which controls if the related entity Pos will always be refetched from the persistent storage. </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPos() As Boolean
			Get
				Return Me._alwaysFetchPos
			End Get
			Set(value As Boolean)
				Me._alwaysFetchPos = value
			End Set
		End Property

		''' <summary>Gets / sets a value which controls if the related entity Pos will already have been fetched from the persistent storage or will be considered 'already fetched' even if it's NULL</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPos() As Boolean
			Get
				Return Me._alreadyFetchedPos
			End Get
			Set(value As Boolean)
				' Same as AlreadyFetchedInventoryItem: clearing the flag drops the cached header.
				If Me._alreadyFetchedPos AndAlso Not value Then
					Me._pos = Nothing
				End If
				Me._alreadyFetchedPos = value
			End Set
		End Property

		''' <summary>Gets / sets a value which controls if the related entity Pos created in the property 'Pos' will be set to a new instance of Pos if it is Nothing when the property is accessed. If set to false, the 'Pos' will be left to Nothing if it is fetched to Nothing. Default True. </summary>
		<Browsable(False)> _
		Public Property PosReturnsNewIfNotFound() As Boolean
			Get
				Return Me._posReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				Me._posReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets the inheritance information specified in this entity, which points to the actual inheritance information in code. This property returns a SelfServicing inheritance info object for non hierarchy related entities.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Returns true if this entity is a subtype in an inheritance hierarchy. The TargetPerEntityHierarchy uses it. </summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary> Returns the real entity type of an entity, for use with Self Servicing and inheritance. </summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.PosdetailEntity)
			End Get
		End Property

		''' <summary>Names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"
			Public Shared ReadOnly Pos As String = "Pos"

			''' <summary>
			''' The private constructor prevents instances; only the shared names are used.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
