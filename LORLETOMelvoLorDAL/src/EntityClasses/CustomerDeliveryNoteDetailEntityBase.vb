Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses
	''' <summary>
	''' the base class for the CustomerDeliveryNoteDetailEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CustomerDeliveryNoteDetailEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _customerDeliveryNote As CustomerDeliveryNoteEntity
		Private _alwaysFetchCustomerDeliveryNote, _alreadyFetchedCustomerDeliveryNote, _customerDeliveryNoteReturnsNewIfNotFound As Boolean
		Private WithEvents _inventoryItem As InventoryItemEntity
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

        ''' <summary>
        ''' All member names of the related entities of CustomerDeliveryNoteDetail
        ''' </summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings must match the names handled in SetRelatedEntityProperty,
            ''' SetRelatedEntity, UnsetRelatedEntity and GetRelationsForField.
            ''' </summary>
            Public Shared ReadOnly CustomerDeliveryNote As String = "CustomerDeliveryNote"
            Public Shared ReadOnly InventoryItem As String = "InventoryItem"

            ''' <summary>
            ''' A private constructor so this class serves only as a holder of names.
            ''' </summary>
            Private Sub New()
            End Sub
        End Class
        
#Region "Static CTor for setting up custom property hashtables"

		''' <summary>
		''' CTor which is used to initialize the custom property hash tables which are available per type in this class
		''' </summary>
		Shared Sub New()
			' Fills the shared dictionaries before any instance is created or any shared property
			' is read.
			CustomerDeliveryNoteDetailEntityBase.SetupCustomPropertyHashtables()
		End Sub

#End Region

#Region "Constructors"

		''' <summary>
		'''Public Default constructor, used by InheritanceInfoProviders to clone entities, for persistence, authorization and inheritance and by the compiler. It is advised to use
		''' the more specialized constructors so entities are always created in a valid state. 
		''' </summary>
		Public Sub New()
			InitClassEmpty(nothing)
		End Sub

		''' <summary>
		''' Create a new CustomerDeliveryNoteDetailEntity and immediately load the entity with the specified PK row from the persistent storage
		''' </summary>
		Public Sub New(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Integer)
			InitClassFetch(strCustomerDeliveryNoteId, intLineNo, Nothing, nothing)
		End Sub

		''' <summary>
		''' Create a new CustomerDeliveryNoteDetailEntity and immediately load the entity with the specified PK row from the persistent storage
		''' </summary>
		Public Sub New(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Integer, prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strCustomerDeliveryNoteId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>
		''' Create a new CustomerDeliveryNoteDetailEntity and immediately load the entity with the specified PK row from the persistent storage
		''' </summary>
		Public Sub New(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Integer, validator As IValidator)
			InitClassFetch(strCustomerDeliveryNoteId, intLineNo, validator, Nothing)
		End Sub

#End Region

#Region "Deserialization constructor & implementation"

		''' <summary>
		''' Private constructor, used for binary serialization. Will implicitly succeed if extended classes call the protected
		''' base class constructor with the SerializationInfo and the StreamingContext parameters.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' The key names read here must match those written in GetObjectData.
			Me._customerDeliveryNote = CType(info.GetValue("_customerDeliveryNote", GetType(CustomerDeliveryNoteEntity)), CustomerDeliveryNoteEntity)
			If Not Me._customerDeliveryNote Is Nothing Then
				' The AfterSave handler is attached explicitly to each restored related entity.
				AddHandler Me._customerDeliveryNote.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._customerDeliveryNoteReturnsNewIfNotFound = info.GetBoolean("_customerDeliveryNoteReturnsNewIfNotFound")
			Me._alwaysFetchCustomerDeliveryNote = info.GetBoolean("_alwaysFetchCustomerDeliveryNote")
			Me._alreadyFetchedCustomerDeliveryNote = info.GetBoolean("_alreadyFetchedCustomerDeliveryNote")
			Me._inventoryItem = CType(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			If Not Me._inventoryItem Is Nothing Then
				AddHandler Me._inventoryItem.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			Me._alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			Me._alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")

			' Runs after all members are restored, so the fixup sees the final related references.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

#End Region

#Region "IEntity.Clone interface plus inheritance related functions"
		''' <summary>
		''' Performs a desync setup for the fields in this entity. Only performs action if a field which is an FK field in this entity
		''' is changed.
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' When an FK field changes, the cached related entity belongs to the old key. It is
			' detached, and the fetched flag is cleared so the next read loads the entity for the
			' new key.
			Select Case fieldIndex
				Case CType(CustomerDeliveryNoteDetailFieldIndex.StrCustomerDeliveryNoteId, Integer)
					' The related side is signalled, but the FK fields are not reset, because that
					' would overwrite the value that was just assigned.
					Me.DesetupSyncCustomerDeliveryNote(True, False)
					Me._alreadyFetchedCustomerDeliveryNote = False
				Case CType(CustomerDeliveryNoteDetailFieldIndex.StrProductId, Integer)
					Me.DesetupSyncInventoryItem(True, False)
					Me._alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary> Performs post-ReadXml processing.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' Related entities that came in through ReadXml count as fetched, so the next property
			' read does not replace them with a database fetch.
			Me._alreadyFetchedCustomerDeliveryNote = (Not Me._customerDeliveryNote Is Nothing)
			Me._alreadyFetchedInventoryItem = (Not Me._inventoryItem Is Nothing)
		End Sub
#End Region

		''' <summary> Gets the relations of this type, for the field to which the related entity is mapped on. Do not use directly, but through the static read-only property in the .NET language which is implementing it.</summary>
		''' <returns>RelationCollection with the relations to the related type</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return CustomerDeliveryNoteDetailEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary> Gets the relations of this type, for the field to which the related entity is mapped on. Do not use directly, but through the static read-only property in the .NET language which is implementing it.</summary>
		''' <returns>RelationCollection with the relations to the related type</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' A new collection is built on each call. An unknown field name yields an empty
			' collection, so indexing it with (0) would fail.
			Dim toReturn As New RelationCollection()
			Select Case fieldName
			Case "CustomerDeliveryNote"
				toReturn.Add(Relations.CustomerDeliveryNoteEntityUsingStrCustomerDeliveryNoteId)
			Case "InventoryItem"
				toReturn.Add(Relations.InventoryItemEntityUsingStrProductId)
			Case Else
				' No relations for this field.
			End Select
			Return toReturn
		End Function

#Region "GetObjectData, required by the ISerializable interface"

		''' <summary>
		''' Private method, only used for serializing the instance.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim entitiesToSerialize As IEntityCollection = Nothing
            Dim relatedEntitiesToSerialize As IEntity = Nothing

			relatedEntitiesToSerialize = Nothing
			' An entity marked for deletion serializes Nothing in place of its related entities.
			' The flags are still written, so deserialization reads every key.
			If Not Me.MarkedForDeletion Then 
				relatedEntitiesToSerialize = Me._customerDeliveryNote
			End If
			info.AddValue("_customerDeliveryNote", relatedEntitiesToSerialize)
			info.AddValue("_customerDeliveryNoteReturnsNewIfNotFound", Me._customerDeliveryNoteReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomerDeliveryNote", Me._alwaysFetchCustomerDeliveryNote)
			info.AddValue("_alreadyFetchedCustomerDeliveryNote", Me._alreadyFetchedCustomerDeliveryNote)
			relatedEntitiesToSerialize = Nothing
			If Not Me.MarkedForDeletion Then 
				relatedEntitiesToSerialize = Me._inventoryItem
			End If
			info.AddValue("_inventoryItem", relatedEntitiesToSerialize)
			info.AddValue("_inventoryItemReturnsNewIfNotFound", Me._inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", Me._alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", Me._alreadyFetchedInventoryItem)

			' The base data is added after this class's members, using the same SerializationInfo.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets a related entity property (or list of entities) which isn't directly managed by the entity itself, but should be registered as a related entity. Uses low-level methods in this class
		''' to set the passed in entity reference / entity collection. These property setters will remove the reference from the old related item / collection if the reference
		''' points to a different instance. When the reference is a 1:1 relation, the inverse reference is set on the new related item. This method can't be used to add the entity to a
		''' related collection, if the other endpoint is a Collection. This situation is handled by methods like Order.OrderDetails.Add(..). </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "CustomerDeliveryNote"
					Me._alreadyFetchedCustomerDeliveryNote = True
					' The entity is marked as fetched so a later read returns the entity set here
					' instead of starting a lazy load.
					Me.CustomerDeliveryNote = CType(entity, CustomerDeliveryNoteEntity)
				Case "InventoryItem"
					Me._alreadyFetchedInventoryItem = True
					Me.InventoryItem = CType(entity, InventoryItemEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Gets the relatedEntity for the field specified. If it's not yet set (is null) it tries to get the related entity by executing the approariate relation and adheres to the
		''' LazyLoading flag. The field is defined as fieldName, which is the fieldname of a property of this class.</summary>
		''' <remarks>Can be used in relation traversal code, generated code.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "CustomerDeliveryNote"
					Me.SetupSyncCustomerDeliveryNote(relatedEntity)
				Case "InventoryItem"
					Me.SetupSyncInventoryItem(relatedEntity)
				Case Else

			End Select
		End Sub

		''' <summary>Removes the entity as a related entity for the field specified. If the field is specified using a one-to-one / m:1 relation the fieldName specified is the name of the field in this entity pointing to the related entity
		''' The field specified is handled as if the relation points to a related entity, remove. For 1:1 fields the field in this object is set to null, for m:1 fields, the 
		''' related entity collection in relatedEntity is removed. The other way around is handled by DataAccessAdapter/Linq, the related entity passed is removed from the field pointed to by fieldName;
		''' For [0..1] - 1 relations, the relation field is set to null in the related entity passed, for 1 - m relations the relation field is set to null in the related entity and the related entity is
		''' removed from the collection in this entity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "CustomerDeliveryNote"
					' The related entity started this removal, so it is not signalled back. The FK
					' fields are reset so this line no longer points to it.
					DesetupSyncCustomerDeliveryNote(False, True)
				Case "InventoryItem"
					DesetupSyncInventoryItem(False, True)
				Case Else

			End Select
		End Sub

		''' <summary> Gets the dependent related entities of this entities for which the FK fields are sitting on the same table as the PK fields of this entity.</summary>
		''' <returns>List with dependent related entities.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' No related entity depends on this one, so the list is always empty.
			Dim toReturn As New List(Of IEntity)()


			Return toReturn
		End Function

		''' <summary> Gets all the depedent entities which are related to this entity and for which this entity is to be seen as the principal entity. One of the entities refered to
		''' in the returned array is the parent entity of this entity, the root of the dependent entity hierarchy.</summary>
		''' <returns>Array with related depedent entities.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' The note and the inventory item are the principal entities of this line. An unset
			' reference is left out, so the list holds zero, one or two entries.
			If Not Me._customerDeliveryNote Is Nothing Then
				toReturn.Add(Me._customerDeliveryNote)
			End If
			If Not Me._inventoryItem Is Nothing Then
				toReturn.Add(Me._inventoryItem)
			End If

			Return toReturn
		End Function

		''' <summary> Gets a list of all entity collections stored as member variables in this entity. </summary>
		''' <returns> A list with entity collections which are referenced by member variables in this entity. </returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity holds no entity collections, so the list is always empty.
			Dim toReturn As New List(Of IEntityCollection)()

			Return toReturn
		End Function


#End Region

#Region "Custom Methods"

		''' <summary>
		''' Fetches in this Entity the data from the datasource using the primary key fields of this Entity. Options for fetching could be specified, as well as a sortfilter.
		''' </summary>
		Public Function FetchUsingPK(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Integer) As Boolean
			Return FetchUsingPK(strCustomerDeliveryNoteId, intLineNo, Nothing, Nothing, Nothing)
		End Function

        
		''' <summary>
		''' Fetches in this Entity the data from the datasource using the primary key fields of this Entity. Options for fetching could be specified, as well as a sortfilter.
		''' </summary>
		Public Function FetchUsingPK(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Integer, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCustomerDeliveryNoteId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>
		''' Fetches in this Entity the data from the datasource using the primary key fields of this Entity. Options for fetching could be specified, as well as a sortfilter.
		''' </summary>
		Public Function FetchUsingPK(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			Return Fetch(strCustomerDeliveryNoteId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>
		''' Fetches in this Entity the data from the datasource using the primary key fields of this Entity. Options for fetching could be specified, as well as a sortfilter.
		''' </summary>
		Public Function FetchUsingPK(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch( strCustomerDeliveryNoteId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>
		''' Refetches this entity using the persistent storage and overwrites the content of this entity.
		''' </summary>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the current in-memory key values. If StrCustomerDeliveryNoteId or
			' IntLineNo was changed, a different row is loaded.
			Return Fetch( Me.StrCustomerDeliveryNoteId,  Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Tests the original value of the field specified by the fieldIndex for null. true is returned if the value in the Fields list for this field is null.
		''' </summary>
		''' <param name="fieldIndex">field index to test the original value for</param>
		''' <returns>true if field is null, false otherwise</returns>
		''' <remarks>Included for completeness</remarks>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerDeliveryNoteDetailFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Tests the current value of the field specified by the fieldIndex for null. true is returned if the value in the Fields list for this field is null.
		''' </summary>
		''' <param name="fieldIndex">field index to test the current value for</param>
		''' <returns>true if field is null, false otherwise</returns>
		''' <remarks>Is used in code, so please leave as is.</remarks>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerDeliveryNoteDetailFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Retrieves all related data elements of 1:1 or m:1 type.  </summary>
		''' <remarks>Can be used in relation Fetches, generated code.</remarks>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New CustomerDeliveryNoteDetailRelations().GetAllRelations()
		End Function

#Region "Related entities"

		''' <summary> Retrieves the related entity of type 'CustomerDeliveryNoteEntity', using a relation of type 'n:1'. </summary>
		''' <returns>A fetched entity of type 'CustomerDeliveryNoteEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomerDeliveryNote() As CustomerDeliveryNoteEntity
			Return GetSingleCustomerDeliveryNote(False)
		End Function
		
		''' <summary> Retrieves the related entity of type 'CustomerDeliveryNoteEntity', using a relation of type 'n:1'. </summary>
		''' <param name="forceFetch">When set to true, the entity will always be re-fetched from the persistent storage, even when the related entity has already been fetched.</param>
		''' <returns>A fetched entity of type 'CustomerDeliveryNoteEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomerDeliveryNote(ByVal forceFetch As Boolean) As CustomerDeliveryNoteEntity
			' Lazy load runs when the note has not been fetched yet, or when forceFetch or
			' AlwaysFetchCustomerDeliveryNote asks for it. It never runs while this entity is
			' being serialized, deserialized or used in design mode, so those paths cannot trigger
			' database calls.
			If ( Not Me._alreadyFetchedCustomerDeliveryNote Or forceFetch Or Me._alwaysFetchCustomerDeliveryNote) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' A new entity is still created when lazy loading is suppressed. The not-found
				' branch below may hand that empty instance back to the caller.
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(Relations.CustomerDeliveryNoteEntityUsingStrCustomerDeliveryNoteId)
				Dim newEntity As New CustomerDeliveryNoteEntity()
				' The candidate entity joins this entity's transaction so its fetch runs inside
				' that transaction. It is taken out again below if the fetch fails.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim isSuccessful As Boolean = False
				If shouldProcess Then
					isSuccessful = newEntity.FetchUsingPK(Me.StrCustomerDeliveryNoteId)
				End If
				If isSuccessful Then
					If Me.ActiveContext IsNot Nothing Then
						' re-get using the context to make sure it's the same instance as in the context. 
						newEntity = CType(Me.ActiveContext.Get(newEntity), CustomerDeliveryNoteEntity)
					End If
					Me.CustomerDeliveryNote = newEntity
				Else
					' If nothing was found and ReturnsNewIfNotFound is set, an empty new entity is
					' returned instead of Nothing. When lazy loading was suppressed, an existing
					' reference is kept and only an empty slot is filled.
					If Me._customerDeliveryNoteReturnsNewIfNotFound Then
						If shouldProcess OrElse (Not shouldProcess AndAlso Me._customerDeliveryNote Is Nothing ) Then
							Me.CustomerDeliveryNote = newEntity
						End If
					Else
						' With ReturnsNewIfNotFound off, a failed or suppressed fetch clears the
						' reference, even one that was set earlier.
						Me.CustomerDeliveryNote = Nothing
					End If
				End If
				' Only a successful fetch counts as fetched. After a miss, or after an empty new
				' entity is returned, the next read tries the database again.
				Me._alreadyFetchedCustomerDeliveryNote = isSuccessful
				' The unused candidate must not stay enlisted, or the transaction would keep
				' tracking an entity that was never loaded.
				If Me.ParticipatesInTransaction AndAlso Not isSuccessful Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._customerDeliveryNote
		End Function

		''' <summary> Retrieves the related entity of type 'InventoryItemEntity', using a relation of type 'n:1'. </summary>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem() As InventoryItemEntity
			Return GetSingleInventoryItem(False)
		End Function
		
		''' <summary> Retrieves the related entity of type 'InventoryItemEntity', using a relation of type 'n:1'. </summary>
		''' <param name="forceFetch">When set to true, the entity will always be re-fetched from the persistent storage, even when the related entity has already been fetched.</param>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem(ByVal forceFetch As Boolean) As InventoryItemEntity
			' Same rules as GetSingleCustomerDeliveryNote, with the lookup keyed on StrProductId.
			If ( Not Me._alreadyFetchedInventoryItem Or forceFetch Or Me._alwaysFetchInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(Relations.InventoryItemEntityUsingStrProductId)
				Dim newEntity As New InventoryItemEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim isSuccessful As Boolean = False
				If shouldProcess Then
					isSuccessful = newEntity.FetchUsingPK(Me.StrProductId)
				End If
				If isSuccessful Then
					If Me.ActiveContext IsNot Nothing Then
						' re-get using the context to make sure it's the same instance as in the context. 
						newEntity = CType(Me.ActiveContext.Get(newEntity), InventoryItemEntity)
					End If
					Me.InventoryItem = newEntity
				Else
					If Me._inventoryItemReturnsNewIfNotFound Then
						' An existing reference is kept when lazy loading was suppressed;
						' otherwise the empty new entity replaces it.
						If shouldProcess OrElse (Not shouldProcess AndAlso Me._inventoryItem Is Nothing ) Then
							Me.InventoryItem = newEntity
						End If
					Else
						Me.InventoryItem = Nothing
					End If
				End If
				' A miss leaves the flag False, so the next read fetches again.
				Me._alreadyFetchedInventoryItem = isSuccessful
				If Me.ParticipatesInTransaction AndAlso Not isSuccessful Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._inventoryItem
		End Function

		''' <summary> Adds internals to this Entity's ActiveContext</summary>
		''' <remarks>Should only be called by the (generated) active context save code.</remarks>
		Protected Overrides Sub AddInternalsToContext()
			' Related entities are moved into this entity's context so they are tracked together
			' with it.
			If Not _customerDeliveryNote Is Nothing Then
				Me._customerDeliveryNote.ActiveContext = MyBase.ActiveContext
			End If
			If Not _inventoryItem Is Nothing Then
				Me._inventoryItem.ActiveContext = MyBase.ActiveContext
			End If
		End Sub


#End Region
	
#End Region

#Region "EntityFactory entity routing code and overrides for CRUD related calls and execution"

		''' <summary> Inserts this entity into the database. It creates a new SqlCommand object and prepares it with the proper parameters which have to be
		''' added before execution.</summary>		
		''' <returns>True if Insert succeeded, false otherwise</returns>
		''' <remarks>Any value set to a Nullable(Of T) variable will be written to the database, to enforce more clever writing, set the isnull field of the Nullable(Of T) variable to true.</remarks>
		Protected Overrides Function InsertEntity() As Boolean
		    ' The DAO runs the insert in this entity's transaction when there is one.
		    Dim dao As CustomerDeliveryNoteDetailDAO = CType(Me.CreateDAOInstance(), CustomerDeliveryNoteDetailDAO)
			return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>
		''' Synchronizes the data in this Entity with the data in the persistent storage, for this particular Entity. 
		''' </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>It adapts the SqlCommand to be able to Update the data in the datasource. The base Dao class has code which
		''' will execute the command and persist the data in the datasource.</remarks>		
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CustomerDeliveryNoteDetailDAO = CType(Me.CreateDAOInstance(), CustomerDeliveryNoteDetailDAO)
			return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function
		
		''' <summary>
		''' Synchronizes the data in this Entity with the data in the persistent storage, using an arbitrary filter, for this particular Entity. 
		''' </summary>
		''' <param name="updateRestriction">Filter which forms a restriction on the rows to update.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>It adapts the SqlCommand to be able to Update the data in the datasource. The base Dao class has code which
		''' will execute the command and persist the data in the datasource.</remarks>		
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As CustomerDeliveryNoteDetailDAO = CType(Me.CreateDAOInstance(), CustomerDeliveryNoteDetailDAO)
			' Only rows that also match updateRestriction are updated.
			return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>
		''' Initializes the class with empty data, as if it is a new Entity.
		''' </summary>
		''' <param name="validatorToUse">The validator used for this entity.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' Set the DB-specific typebase 
			Me.Fields = CreateFields()
			' An entity built empty is new until it is saved or fetched.
			Me.IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub
		
		''' <summary> Creates the Fields object for this type. Used in Fetch logic.</summary>
		''' <returns>Fully initialized IEntityFields implementation.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDeliveryNoteDetailEntity)
		End Function

		''' <summary> Creates the transaction to use for this entity class, with the given name and the given isolationlevel </summary>
		''' <param name="levelOfIsolation">The isolation level of the transaction.</param>
		''' <param name="name">The name of the transaction.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary> Creates a new instance of the TypeDefaultValue type</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
		
		''' <summary> Gets all related data objects, hanging off this Entity, versus the name of the field on this Entity (so the field of this class which points
		''' to a related data object or collection object). This method only traverses 1:1 or m:1 relations and returns a collection with these entity references.
		''' </summary>
		''' <returns>Dictionary with per field name a reference to the related data objects or collection objects</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("CustomerDeliveryNote", Me._customerDeliveryNote )
			toReturn.Add("InventoryItem", Me._inventoryItem )
			Return toReturn
		End Function

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			Me._customerDeliveryNote = Nothing
			' By default a missing note yields an empty new entity rather than Nothing.
			Me._customerDeliveryNoteReturnsNewIfNotFound = True
			Me._alwaysFetchCustomerDeliveryNote = false
			Me._alreadyFetchedCustomerDeliveryNote = false
			Me._inventoryItem = Nothing
			' By default a missing inventory item yields an empty new entity rather than Nothing.
			Me._inventoryItemReturnsNewIfNotFound = True
			Me._alwaysFetchInventoryItem = false
			Me._alreadyFetchedInventoryItem = false
			
			' Dependency injection runs after the members are reset, so injected values are not
			' overwritten by these defaults.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary> Initializes the class with the passed in data. Performs clean-up of properties which aren't used for PK or as FK.</summary>
		''' <param name="strCustomerDeliveryNoteId">strCustomerDeliveryNoteId</param>
		''' <param name="intLineNo">intLineNo</param>
		''' <param name="validator">The validator object for this CustomerDeliveryNoteDetailEntity</param>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Integer, ByVal validator As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			InitClassMembers()
			' Fields must exist before Fetch writes the primary key values into them.
			Me.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strCustomerDeliveryNoteId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' If no row matched the key, the entity stays new and keeps the key values it was
			' given.
			Me.IsNew = Not wasSuccesful

			OnInitialized()
		End Sub


#End Region

		
#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty dictionary. The keys must match the property names of
			' the fields.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerDeliveryNoteId", fieldHashtable)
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

		#End Region

#Region "Private class methods"

		''' <summary>
		''' Removes the sync logic for member _customerDeliveryNote
		''' </summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCustomerDeliveryNote(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Only the StrCustomerDeliveryNoteId field is reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity( _customerDeliveryNote, New PropertyChangedEventHandler(AddressOf OnCustomerDeliveryNotePropertyChanged), "CustomerDeliveryNote", Relations.CustomerDeliveryNoteEntityUsingStrCustomerDeliveryNoteId, True, signalRelatedEntity, "CustomerDeliveryNoteDetail", resetFKFields, New Integer() { CInt(CustomerDeliveryNoteDetailFieldIndex.StrCustomerDeliveryNoteId) } )		
			' The reference is cleared after desetup, because desetup still needs the old
			' instance.
			Me._customerDeliveryNote = Nothing
		End Sub

		''' <summary> setups the sync logic for member _customerDeliveryNote</summary>
		''' <param name="relatedEntity">Related entity to set as the related entity of this entity</param>
		Private Sub SetupSyncCustomerDeliveryNote(relatedEntity As IEntity)
			If Not Object.ReferenceEquals(Me._customerDeliveryNote, relatedEntity) Then		
				' The previous entity is detached first and is signalled with its FK fields reset.
				' The ReferenceEquals guard stops the same instance from being detached and
				' re-attached.
				DesetupSyncCustomerDeliveryNote(True, True)
				Me._customerDeliveryNote = CType(relatedEntity, CustomerDeliveryNoteEntity)
				' The current fetched flag is passed on, so attaching does not itself mark the
				' entity as fetched.
				Me.PerformSetupSyncRelatedEntity( _customerDeliveryNote, New PropertyChangedEventHandler(AddressOf OnCustomerDeliveryNotePropertyChanged), "CustomerDeliveryNote", Relations.CustomerDeliveryNoteEntityUsingStrCustomerDeliveryNoteId, True, _alreadyFetchedCustomerDeliveryNote, New String() {} )
			End If
		End Sub

		''' <summary> Handles property changed events of _customerDeliveryNote and executes logic which has to be performed because of that, like the sync routine</summary>
		Private Sub OnCustomerDeliveryNotePropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			' No property of the note triggers any logic here. The handler exists so the sync
			' calls have a delegate to register and unregister.
			Select Case e.PropertyName
				Case Else
					' unhandled property. 
			End Select
		End Sub


		''' <summary>
		''' Removes the sync logic for member _inventoryItem
		''' </summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncInventoryItem(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Only the StrProductId field is reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity( _inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, signalRelatedEntity, "CustomerDeliveryNoteDetail", resetFKFields, New Integer() { CInt(CustomerDeliveryNoteDetailFieldIndex.StrProductId) } )		
			Me._inventoryItem = Nothing
		End Sub

		''' <summary> setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Related entity to set as the related entity of this entity</param>
		Private Sub SetupSyncInventoryItem(relatedEntity As IEntity)
			If Not Object.ReferenceEquals(Me._inventoryItem, relatedEntity) Then		
				' The previous item is detached first. The ReferenceEquals guard skips the work
				' when the same instance is assigned again.
				DesetupSyncInventoryItem(True, True)
				Me._inventoryItem = CType(relatedEntity, InventoryItemEntity)
				Me.PerformSetupSyncRelatedEntity( _inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, _alreadyFetchedInventoryItem, New String() {} )
			End If
		End Sub

		''' <summary> Handles property changed events of _inventoryItem and executes logic which has to be performed because of that, like the sync routine</summary>
		Private Sub OnInventoryItemPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' unhandled property. 
			End Select
		End Sub

		Private Function Fetch(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' Index 1 is StrCustomerDeliveryNoteId and index 2 is IntLineNo, the same indexes
				' the property getters use. These primary key values must be written before
				' FetchExisting, which reads them from Fields.
				Me.Fields(1).ForcedCurrentValueWrite(strCustomerDeliveryNoteId)
				Me.Fields(2).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields reached the Fetched state. A missing row returns False
				' and does not throw.
				Return(Me.Fields.State = Global.SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the fetch throws, so it always pairs with
				' OnFetch.
				OnFetchComplete()
			End Try
		End Function

        ''' <summary>
        ''' Gets a new DAO instance so it can be used to persist itself to a persistent storage
        ''' </summary>
        ''' <returns>A ready to use DAO instance</returns>
        ''' <remarks>Used in SaveEntity()</remarks>
        Protected Overrides Function CreateDAOInstance() As IDao
	        Return DAOFactory.CreateCustomerDeliveryNoteDetailDAO()
        End Function

        ''' <summary>
        ''' This public interface is implemented by all Entity classes. It will return an entity factory for that kind
        ''' of entity. This factory-of-factories can also return new entity instances.
        ''' </summary>
        ''' <returns>IEntityFactory instance</returns>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory
	        Return New CustomerDeliveryNoteDetailEntityFactory()
        End Function


        ''' <summary>
        ''' Static property for accessing all the relations hanging of this entity, for the purpose of using them in prefetch path definitions. 
        ''' </summary>
        ''' <remarks>end users should use the Relations class, RelationClasses namespace.</remarks>
        Public Shared ReadOnly Property Relations() As CustomerDeliveryNoteDetailRelations
            Get
		        ' Each read creates a new relations instance, so callers can modify it without
		        ' affecting others.
		        Return New CustomerDeliveryNoteDetailRelations()
            End Get
        End Property


#End Region

#Region "Custom Properties"
		''' <summary>
		''' Returns the Hashtable with custom properties for this entity.
		''' </summary>
		''' <remarks>Read only property</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property

		''' <summary> The name of the entity represented by this entity class.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CustomerDeliveryNoteDetailEntity"
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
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
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> The CntId property of the Entity CustomerDeliveryNoteDetail</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' CntId has no setter. Its value is only read from the fields.
				Return CInt(GetValue(0, True))
			End Get
		End Property

		''' <summary> The StrCustomerDeliveryNoteId property of the Entity CustomerDeliveryNoteDetail</summary>
		Public Overridable Property StrCustomerDeliveryNoteId() As String
			Get
				Return CStr(GetValue(1, True))
			End Get
			Set(ByVal value As String)
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary> The IntLineNo property of the Entity CustomerDeliveryNoteDetail</summary>
		Public Overridable Property IntLineNo() As Integer
			Get
				Return CInt(GetValue(2, True))
			End Get
			Set(ByVal value As Integer)
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary> The IntSort property of the Entity CustomerDeliveryNoteDetail</summary>
		Public Overridable Property IntSort() As Integer
			Get
				Return CInt(GetValue(3, True))
			End Get
			Set(ByVal value As Integer)
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary> The StrProductId property of the Entity CustomerDeliveryNoteDetail</summary>
		Public Overridable Property StrProductId() As String
			Get
				Return CStr(GetValue(4, True))
			End Get
			Set(ByVal value As String)
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary> The StrUnitAbbreviation property of the Entity CustomerDeliveryNoteDetail</summary>
		Public Overridable Property StrUnitAbbreviation() As String
			Get
				Return CStr(GetValue(5, True))
			End Get
			Set(ByVal value As String)
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary> The DecQty property of the Entity CustomerDeliveryNoteDetail</summary>
		Public Overridable Property DecQty() As Double
			Get
				Return CDbl(GetValue(6, True))
			End Get
			Set(ByVal value As Double)
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary> The DecSalesPrice property of the Entity CustomerDeliveryNoteDetail</summary>
		Public Overridable Property DecSalesPrice() As Double
			Get
				Return CDbl(GetValue(7, True))
			End Get
			Set(ByVal value As Double)
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary> The DecCostPrice property of the Entity CustomerDeliveryNoteDetail</summary>
		Public Overridable Property DecCostPrice() As Double
			Get
				Return CDbl(GetValue(8, True))
			End Get
			Set(ByVal value As Double)
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary> The DecDiscount property of the Entity CustomerDeliveryNoteDetail</summary>
		Public Overridable Property DecDiscount() As Double
			Get
				Return CDbl(GetValue(9, True))
			End Get
			Set(ByVal value As Double)
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CustomerDeliveryNoteEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property CustomerDeliveryNote() As CustomerDeliveryNoteEntity
			Get
				Return GetSingleCustomerDeliveryNote(False)
			End Get
			Set(ByVal value As CustomerDeliveryNoteEntity)
				' During deserialization the reference is wired directly, without calling into the
				' related entity, whose state is still being restored.
				If Me.IsDeserializing Then
					SetupSyncCustomerDeliveryNote(value)
				Else
					' Assigning Nothing when no note is set does nothing.
					If value Is Nothing Then
						If Not _customerDeliveryNote Is Nothing Then
							_customerDeliveryNote.UnsetRelatedEntity(Me, "CustomerDeliveryNoteDetail")
						End If
					Else
						If Not Object.ReferenceEquals(_customerDeliveryNote, value) Then
							' The assignment is delegated to the related entity, which receives
							' this entity and the name of this side of the relation. Assigning the
							' same instance again is ignored.
							CType(value, IEntity).SetRelatedEntity(Me, "CustomerDeliveryNoteDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag for CustomerDeliveryNote.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerDeliveryNote() As Boolean
			Get
				Return _alwaysFetchCustomerDeliveryNote
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerDeliveryNote = value
			End Set
		End Property

		''' <summary> Gets / sets the flag that the related entity CustomerDeliveryNote is already fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerDeliveryNote() As Boolean
			Get
				Return _alreadyFetchedCustomerDeliveryNote
			End Get
			Set(ByVal value As Boolean)
				' Changing the flag from True to False drops the cached note, so the next read
				' fetches it again. Setting it to True leaves the reference untouched.
				If _alreadyFetchedCustomerDeliveryNote AndAlso Not value Then
					Me._customerDeliveryNote = Nothing
				End If
				_alreadyFetchedCustomerDeliveryNote = value
			End Set
		End Property

		''' <summary> Gets / sets the flag whether a new entity is returned when CustomerDeliveryNote is not found.</summary>
		<Browsable(False)> _
		Public Property CustomerDeliveryNoteReturnsNewIfNotFound() As Boolean
			Get
				Return _customerDeliveryNoteReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_customerDeliveryNoteReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'InventoryItemEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				Return GetSingleInventoryItem(False)
			End Get
			Set(ByVal value As InventoryItemEntity)
				' During deserialization the reference is wired directly, without calling into the
				' related item.
				If Me.IsDeserializing Then
					SetupSyncInventoryItem(value)
				Else
					If value Is Nothing Then
						If Not _inventoryItem Is Nothing Then
							_inventoryItem.UnsetRelatedEntity(Me, "CustomerDeliveryNoteDetail")
						End If
					Else
						If Not Object.ReferenceEquals(_inventoryItem, value) Then
							' The assignment is delegated to the related item. Assigning the same
							' instance again is ignored.
							CType(value, IEntity).SetRelatedEntity(Me, "CustomerDeliveryNoteDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag for InventoryItem.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return _alwaysFetchInventoryItem
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchInventoryItem = value
			End Set
		End Property

		''' <summary> Gets / sets the flag that the related entity InventoryItem is already fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return _alreadyFetchedInventoryItem
			End Get
			Set(ByVal value As Boolean)
				' Changing the flag from True to False drops the cached item, so the next read
				' fetches it again.
				If _alreadyFetchedInventoryItem AndAlso Not value Then
					Me._inventoryItem = Nothing
				End If
				_alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary> Gets / sets the flag whether a new entity is returned when InventoryItem is not found.</summary>
		<Browsable(False)> _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean
			Get
				Return _inventoryItemReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Gets whether this entity is a subtype.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary> Returns the entity type value of this entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value identifies the entity type and is also passed to the prefetch path
				' elements below.
				Return CInt(EntityType.CustomerDeliveryNoteDetailEntity)
			End Get
		End Property
		
#End Region

		
#Region "Prefetch Path Element creators"

		''' <summary> Creates a prefetch path element based on a relation. Specialized in creating path elements for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCustomerDeliveryNote() As IPrefetchPathElement
			Get
				' Index 0 takes the single relation GetRelationsForField returns for this name.
				' CustomerDeliveryNoteDetailEntity matches LLBLGenProEntityTypeValue of this entity.
				Return New PrefetchPathElement(New CustomerDeliveryNoteCollection(), CType(GetRelationsForField("CustomerDeliveryNote")(0), IEntityRelation), CInt(EntityType.CustomerDeliveryNoteDetailEntity), CInt(EntityType.CustomerDeliveryNoteEntity), 0, Nothing, Nothing, Nothing, "CustomerDeliveryNote", RelationType.ManyToOne)
			End Get
		End Property
		''' <summary> Creates a prefetch path element based on a relation. Specialized in creating path elements for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement
			Get
				' Index 0 takes the single relation returned for InventoryItem.
				' CustomerDeliveryNoteDetailEntity matches this entity's type value.
				Return New PrefetchPathElement(New InventoryItemCollection(), CType(GetRelationsForField("InventoryItem")(0), IEntityRelation), CInt(EntityType.CustomerDeliveryNoteDetailEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", RelationType.ManyToOne)
			End Get
		End Property
		
#End Region

	End Class
End Namespace
