Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace EntityClasses

	'''<summary>
	''' The RequestForProposalDetailEntityBase type represents the 'RequestForProposalDetail' entity. It inherits from CommonEntityBase.
	'''</summary>
	<System.Serializable()> _
	Public MustInherit Class RequestForProposalDetailEntityBase
		Inherits CommonEntityBase
		
#Region "Class Member Declarations"
		''' <summary>
		''' Each related entity keeps three flags: always refetch, already fetched, and whether a
		''' missing entity is replaced by a new empty one.
		''' </summary>
		Private WithEvents _inventoryItem As InventoryItemEntity
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean
		Private WithEvents _requestForProposal As RequestForProposalEntity
		Private _alwaysFetchRequestForProposal, _alreadyFetchedRequestForProposal, _requestForProposalReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region
		
		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' Runs once per type. The dictionaries are shared by every instance.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' Builds an empty entity with no validator and no database access.
			InitClassEmpty(Nothing)
		End Sub
		
		''' <summary>CTor</summary>
		Public Sub New(strRfpid As System.String, intLineNo As System.Int32)
			' Loads the line identified by request id and line number. If no row exists the entity
			' stays new.
			InitClassFetch(strRfpid, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(strRfpid As System.String, intLineNo As System.Int32, prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strRfpid, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(strRfpid As System.String, intLineNo As System.Int32, validator As IValidator)
			InitClassFetch(strRfpid, intLineNo, validator, Nothing)
		End Sub
	
		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			_inventoryItem = CType(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			' The AfterSave handler is attached to the restored instance, and only when one was
			' serialized.
			If Not _inventoryItem Is Nothing Then AddHandler _inventoryItem.AfterSave, AddressOf OnEntityAfterSave
			_inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			_alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			_alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")
			_requestForProposal = CType(info.GetValue("_requestForProposal", GetType(RequestForProposalEntity)), RequestForProposalEntity)
			' The AfterSave handler is attached only when a request was restored.
			If Not _requestForProposal Is Nothing Then AddHandler _requestForProposal.AfterSave, AddressOf OnEntityAfterSave
			_requestForProposalReturnsNewIfNotFound = info.GetBoolean("_requestForProposalReturnsNewIfNotFound")
			_alwaysFetchRequestForProposal = info.GetBoolean("_alwaysFetchRequestForProposal")
			_alreadyFetchedRequestForProposal = info.GetBoolean("_alreadyFetchedRequestForProposal")
			
			' This runs after all members are restored, so the fields are bound to this project's
			' field and persistence info.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub
		
		''' <summary>Performs the desync setup for a FK field change. The entity referenced by the FK field with index fkFieldIndex is desync'ed.</summary>
		''' <param name="fieldIndex">the index of the FK field corresponding with the entity to desync</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Select Case fieldIndex
				Case CInt(RequestForProposalDetailFieldIndex.StrRfpid)
					' Changing a foreign key field makes the cached related entity stale. It is
					' detached with resetFKFields False, because resetting would undo the value
					' being set. The already-fetched flag is cleared, so the next getter loads the
					' entity for the new key.
					DesetupSyncRequestForProposal(True, False)
					_alreadyFetchedRequestForProposal = False
				Case CInt(RequestForProposalDetailFieldIndex.StrProductId)
					DesetupSyncInventoryItem(True, False)
					_alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		
		''' <summary>Performs post-ReadXml fixups; it will make sure directly related entities are initialized properly. </summary>
		Protected Overrides Sub PostReadXmlFixups()
			' A related entity read from XML counts as fetched, so the getter does not overwrite
			' it with a database lookup.
			_alreadyFetchedInventoryItem = (Not _inventoryItem Is Nothing)
			_alreadyFetchedRequestForProposal = (Not _requestForProposal Is Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <returns>RelationCollection with the relations</returns>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>
		''' Gets the relation objects which represent the relation the fieldName specified is mapped on.
		''' </summary>
		''' <returns>RelationCollection with the relations</returns>
		Public Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' An unknown field name returns an empty collection, not an error.
			Select Case fieldName
				Case "InventoryItem"
					toReturn.Add(Relations.InventoryItemEntityUsingStrProductId)
				Case "RequestForProposal"
					toReturn.Add(Relations.RequestForProposalEntityUsingStrRfpid)
			End Select
			Return toReturn
		End Function
		
		''' <summary>Serializes this entity instance to the serialization info object specified using the context specified</summary>
		''' <param name="info">Serialization info to use.</param>
		''' <param name="context">Serialization context to use</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			Dim entityToUse As IEntity
			Dim collToUse As IEntityCollection = Nothing
			entityToUse = Nothing
			entityToUse = Nothing
			' ----- Store used entity 
			If Not MarkedForDeletion
				' An entity marked for deletion serializes Nothing in place of its related entity.
				' The flags are written either way.
				entityToUse = _inventoryItem
			End If
			info.AddValue("_inventoryItem", entityToUse)
			info.AddValue("_inventoryItemReturnsNewIfNotFound", _inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", _alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", _alreadyFetchedInventoryItem)
			
			entityToUse = Nothing
			' ----- Store used entity 
			If Not MarkedForDeletion
				' A deleted entity does not carry its request along when serialized.
				entityToUse = _requestForProposal
			End If
			info.AddValue("_requestForProposal", entityToUse)
			info.AddValue("_requestForProposalReturnsNewIfNotFound", _requestForProposalReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchRequestForProposal", _alwaysFetchRequestForProposal)
			info.AddValue("_alreadyFetchedRequestForProposal", _alreadyFetchedRequestForProposal)
			
			' The base fields are serialized after this entity's own members.
			MyBase.GetObjectData(info, context)
		End Sub
		
		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
			Select Case propertyName
				Case "InventoryItem"
					' The flag is set before the property is assigned. The setter path reaches
					' SetupSyncInventoryItem, which passes _alreadyFetchedInventoryItem on to the
					' sync setup.
					_alreadyFetchedInventoryItem = True
					Me.InventoryItem = CType(entity, InventoryItemEntity)
				Case "RequestForProposal"
					' Set before the assignment for the same reason as InventoryItem. The sync
					' setup reads _alreadyFetchedRequestForProposal.
					_alreadyFetchedRequestForProposal = True
					Me.RequestForProposal = CType(entity, RequestForProposalEntity)
			End Select
		End Sub
		
		''' <summary>Sets the internal member variable of a referenced entity to the entity specified. </summary>
		''' <param name="relatedEntity">Entity to set as the related entity</param>
		''' <param name="fieldName">The name of the field which's represented object you want to set. </param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			Select Case fieldName
				Case "InventoryItem"
					SetupSyncInventoryItem(relatedEntity)
				Case "RequestForProposal"
					SetupSyncRequestForProposal(relatedEntity)
			End Select
		End Sub
		
		''' <summary>Unsets the internal reference to the entity specified.</summary>
		''' <param name="relatedEntity">Active reference to the entity which's active reference has to be unset</param>
		''' <param name="fieldName">The name of the field which's represented object you want to unset. </param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "InventoryItem"
					' The related side asked for the unlink. It is not signalled back (signal
					' False), but the foreign key field is reset (True).
					DesetupSyncInventoryItem(False, True)
				Case "RequestForProposal"
					DesetupSyncRequestForProposal(False, True)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields). These  entities will have to be persisted before this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			Return toReturn
		End Function
		
		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK field). These  entities will have to be persisted after this entity.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			If Not _inventoryItem Is Nothing
				toReturn.Add(_inventoryItem)
			End If
			If Not _requestForProposal Is Nothing
				toReturn.Add(_requestForProposal)
			End If
			
			Return toReturn
		End Function
		
		''' <summary>Gets a collection of related entity collections referenced by this entity</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()

			Return toReturn
		End Function
		
		''' <summary>Fetches the entity from the persistent storage. The entity fetched is the entity with:<br/><ul><li>PK: StrRfpid, IntLineNo</li></ul></summary>
		Public Function FetchUsingPK(strRfpid As System.String, intLineNo As System.Int32) As Boolean
			Return FetchUsingPK(strRfpid, intLineNo, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Fetches the entity from the persistent storage using a prefetch path. The entity fetched is the entity with:<br/><ul><li>PK: StrRfpid, IntLineNo</li></ul></summary>
		Public Function FetchUsingPK(strRfpid As System.String, intLineNo As System.Int32, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strRfpid, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function
		
		''' <summary>Fetches the entity from the persistent storage using a prefetch path. The entity fetched is the entity with:<br/><ul><li>PK: StrRfpid, IntLineNo</li></ul>For all 1:1 relations the related entities are fetched using the context specified.</summary>
		Public Function FetchUsingPK(strRfpid As System.String, intLineNo As System.Int32, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			Return Fetch(strRfpid, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the entity from the persistent storage using a prefetch path. The entity fetched is the entity with:<br/><ul><li>PK: StrRfpid, IntLineNo</li></ul>For all 1:1 relations the related entities are fetched using the context specified. </summary>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to add to the query which will be used for fetching the entity</param>
		Public Function FetchUsingPK(strRfpid As System.String, intLineNo As System.Int32, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strRfpid, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function
		
		''' <summary>Refetches this entity from the persistent storage using the primary key field values of this instance.</summary>
		Public Overrides Function Refetch() As Boolean
			' Uses the current key property values. If StrRfpid or IntLineNo were changed after
			' the load, a different row is read, or none.
			Return Fetch(StrRfpid, IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		Public Function TestOriginalFieldValueForNull(fieldIndex As RequestForProposalDetailFieldIndex) As Boolean
			Return Fields(CInt(fieldIndex)).IsNull
		End Function
		
		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		Public Function TestCurrentFieldValueForNull(fieldIndex As RequestForProposalDetailFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Gets all relations of this entitytype.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New RequestForProposalDetailRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItem' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleInventoryItem() As InventoryItemEntity
			Return GetSingleInventoryItem(False)
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItem' which is related to this entity.</summary>
		''' <param name="forceFetch">When set to true it will force a refetch of the related entity from the database</param>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleInventoryItem(forceFetch As Boolean) As InventoryItemEntity
			' The lazy load runs when nothing was fetched yet, when a refetch is forced, or when
			' AlwaysFetch is on. It never runs while serializing, while deserializing, or in
			' design mode, so those phases never reach the database.
			If (Not _alreadyFetchedInventoryItem Or forceFetch Or _alwaysFetchInventoryItem) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				' When lazy loading is not allowed for this relation, no query runs and
				' fetchResult stays False. The not-found rules below then decide the result.
				Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.InventoryItemEntityUsingStrProductId)
				Dim newEntity As InventoryItemEntity = New InventoryItemEntity()
				
				If ParticipatesInTransaction
					' The new entity joins this entity's transaction, so its fetch reads inside
					' the same transaction.
					Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading
					fetchResult = newEntity.FetchUsingPK(StrProductId)
				End If
				If fetchResult
					If Not ActiveContext Is Nothing
						' With an active context, the instance already held there for this key is
						' used, so one inventory item is shared across entities in the context.
						newEntity = CType(ActiveContext.Get(newEntity), InventoryItemEntity)
					End If
					Me.InventoryItem = newEntity
				Else
					' ReturnsNewIfNotFound defaults to True, so a missed lookup yields an empty
					' new entity instead of Nothing. If lazy loading was skipped, an entity that
					' is already linked is kept rather than replaced.
					If _inventoryItemReturnsNewIfNotFound
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _inventoryItem Is Nothing)
							Me.InventoryItem = newEntity
						End If
					Else
						' Assigning Nothing goes through the setter, which unlinks any currently
						' linked item.
						Me.InventoryItem = Nothing
					End If
				End If
				' The flag is set only after a real fetch. A placeholder entity therefore causes
				' another lookup on the next access.
				_alreadyFetchedInventoryItem = fetchResult
				If ParticipatesInTransaction AndAlso fetchResult = False
					' A failed fetch removes the unused entity from the transaction again.
					Transaction.Remove(newEntity)
				End If
			End If
			Return _inventoryItem
		End Function

		''' <summary>Retrieves the related entity of type 'RequestForProposal' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'RequestForProposalEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleRequestForProposal() As RequestForProposalEntity
			Return GetSingleRequestForProposal(False)
		End Function

		''' <summary>Retrieves the related entity of type 'RequestForProposal' which is related to this entity.</summary>
		''' <param name="forceFetch">When set to true it will force a refetch of the related entity from the database</param>
		''' <returns>A fetched entity of type 'RequestForProposalEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleRequestForProposal(forceFetch As Boolean) As RequestForProposalEntity
			' Same rules as GetSingleInventoryItem. No load happens while serializing, while
			' deserializing, or in design mode.
			If (Not _alreadyFetchedRequestForProposal Or forceFetch Or _alwaysFetchRequestForProposal) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode
				Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.RequestForProposalEntityUsingStrRfpid)
				Dim newEntity As RequestForProposalEntity = New RequestForProposalEntity()
				
				If ParticipatesInTransaction
					Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading
					fetchResult = newEntity.FetchUsingPK(StrRfpid)
				End If
				If fetchResult
					If Not ActiveContext Is Nothing
						' The context's existing instance for this key replaces the freshly
						' fetched one.
						newEntity = CType(ActiveContext.Get(newEntity), RequestForProposalEntity)
					End If
					Me.RequestForProposal = newEntity
				Else
					' With the default True, a request that is not found yields an empty new
					' entity. A link kept from before survives when lazy loading was skipped.
					If _requestForProposalReturnsNewIfNotFound
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _requestForProposal Is Nothing)
							Me.RequestForProposal = newEntity
						End If
					Else
						Me.RequestForProposal = Nothing
					End If
				End If
				' A placeholder does not count as fetched, so the next access tries again.
				_alreadyFetchedRequestForProposal = fetchResult
				If ParticipatesInTransaction AndAlso fetchResult = False
					Transaction.Remove(newEntity)
				End If
			End If
			Return _requestForProposal
		End Function


		''' <summary>Sets the active context of the related entities to the active context of this entity.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _inventoryItem Is Nothing
				' Related entities follow this entity's context, including a Nothing context.
				_inventoryItem.ActiveContext = ActiveContext
			End If
			If Not _requestForProposal Is Nothing
				_requestForProposal.ActiveContext = ActiveContext
			End If
		End Sub
		
		''' <summary>Uses the dao to perform an insert of this entity's data.</summary>
		Protected Overrides Function InsertEntity() As Boolean
			' CreateDAOInstance returns the DAO for this entity, so the cast holds.
			Dim dao As RequestForProposalDetailDAO = CType(CreateDAOInstance(), RequestForProposalDetailDAO)
			Return dao.AddNew(Fields, Transaction)
		End Function

		''' <summary>Uses the dao to perform an update of this entity's data.</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As RequestForProposalDetailDAO = CType(CreateDAOInstance(), RequestForProposalDetailDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>Uses the dao to perform an update restricted by the updateRestriction of this entity's data.</summary>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As RequestForProposalDetailDAO = CType(CreateDAOInstance(), RequestForProposalDetailDAO)
			' The update applies only where updateRestriction matches. The result is whatever the
			' dao returns.
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, using the supplied validator.</summary>
		''' <param name="validatorToUse">Validator to use</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			OnInitializing()
			Fields = CreateFields()
			' Marked new so that a save performs an insert.
			IsNew = True
			Validator = validatorToUse
		
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates the IEntityFields object this entity requires.</summary>
		''' <returns>The new IEntityFields object, usable for this entity.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RequestForProposalDetailEntity)
		End Function
		
		''' <summary>Creates a new Transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>The newly instantiated Transaction object.</returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary>Creates the ITypeDefaultValue instance used to provide type default values to newly created objects inside the LLBLGen Pro runtime library</summary>
		''' <returns>ITypeDefaultValue implementating instance</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function


		''' <summary>Returns a Dictionary which contains the names (as key) and the object references (as value) of the related entities of this entity instance.</summary>
		''' <returns>A Dictionary with member name as key and the referenced entity as value</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' The backing fields are read directly, so no lazy load is triggered and values can be
			' Nothing.
			toReturn.Add("InventoryItem", _inventoryItem)
			toReturn.Add("RequestForProposal", _requestForProposal)
			Return toReturn
		End Function
		
		''' <summary>Initializes the class with the entity fetched using the supplied validator and prefetch path.</summary>
		Protected Overridable Sub InitClassFetch(strRfpid As System.String, intLineNo As System.Int32, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			' InitClassMembers has to run before Fetch. It sets both related references to
			' Nothing, so calling it afterwards would throw away entities a prefetch path had just
			' attached.
			InitClassMembers()
			Fields = CreateFields()
			Dim successful As Boolean = Fetch(strRfpid, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' When no row matches, the entity stays new. Its key fields still hold the values that
			' were passed in, so a save treats it as new rather than as an existing row.
			IsNew = Not successful

			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_inventoryItem = Nothing
			' With True, a missed lookup returns an empty new entity rather than Nothing.
			_inventoryItemReturnsNewIfNotFound = True
			_alwaysFetchInventoryItem = False
			_alreadyFetchedInventoryItem = False
			_requestForProposal = Nothing
			' Defaults to returning an empty new request when none is found.
			_requestForProposalReturnsNewIfNotFound = True
			_alwaysFetchRequestForProposal = False
			_alreadyFetchedRequestForProposal = False
			
			' Dependency injection runs after the members are reset, so injected values are not
			' overwritten here.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Setups the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Every field gets an empty dictionary, and the entity-level dictionary is empty as
			' well.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			' CntId property
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			' StrRfpid property
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRfpid", fieldHashtable)
			' IntLineNo property
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			' IntSort property
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			' StrSerial property
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrSerial", fieldHashtable)
			' StrProductId property
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrProductId", fieldHashtable)
			' StrUnitAbbreviation property
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitAbbreviation", fieldHashtable)
			' DecQty property
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)
		End Sub		


		''' <summary>Removes the sync logic for member _inventoryItem</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncInventoryItem(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, signalRelatedEntity, "RequestForProposalDetail", resetFKFields, New Int32() { CInt(RequestForProposalDetailFieldIndex.StrProductId) } )
			_inventoryItem = Nothing
		End Sub

		''' <summary>setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncInventoryItem(relatedEntity As IEntity)
			' Relinking the same instance returns early. Without this check, the detach and
			' reattach would run every time the same entity was assigned again.
			If _inventoryItem Is relatedEntity Then
				Return 
			End If
			' The old link is removed first, signalling the old entity and resetting StrProductId,
			' before the new instance is stored and synced.
			DesetupSyncInventoryItem(True, True)
			_inventoryItem = CType(relatedEntity, InventoryItemEntity)
			Me.PerformSetupSyncRelatedEntity( _inventoryItem, New PropertyChangedEventHandler( AddressOf OnInventoryItemPropertyChanged ), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, _alreadyFetchedInventoryItem, New String() { })
		End Sub
		
		''' <summary>Handles property change notifications which are forwarded by the related entity _inventoryItem</summary>
		Private Sub OnInventoryItemPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub
		

		''' <summary>Removes the sync logic for member _requestForProposal</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncRequestForProposal(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_requestForProposal, New PropertyChangedEventHandler(AddressOf OnRequestForProposalPropertyChanged), "RequestForProposal", Relations.RequestForProposalEntityUsingStrRfpid, True, signalRelatedEntity, "RequestForProposalDetail", resetFKFields, New Int32() { CInt(RequestForProposalDetailFieldIndex.StrRfpid) } )
			_requestForProposal = Nothing
		End Sub

		''' <summary>setups the sync logic for member _requestForProposal</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncRequestForProposal(relatedEntity As IEntity)
			If _requestForProposal Is relatedEntity Then
				Return 
			End If
			' The old link is removed first, signalling the old entity and resetting StrRfpid,
			' before the new instance is stored and synced.
			DesetupSyncRequestForProposal(True, True)
			_requestForProposal = CType(relatedEntity, RequestForProposalEntity)
			Me.PerformSetupSyncRelatedEntity( _requestForProposal, New PropertyChangedEventHandler( AddressOf OnRequestForProposalPropertyChanged ), "RequestForProposal", Relations.RequestForProposalEntityUsingStrRfpid, True, _alreadyFetchedRequestForProposal, New String() { })
		End Sub
		
		''' <summary>Handles property change notifications which are forwarded by the related entity _requestForProposal</summary>
		Private Sub OnRequestForProposalPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub
		

		''' <summary>Fetches the entity from the persistent storage.</summary>
		Private Function Fetch(strRfpid As System.String, intLineNo As System.Int32, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean = False
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' Positions 1 and 2 must stay the primary key fields StrRfpid and IntLineNo. The
				' key values are forced into them so FetchExisting uses them as the row key. If
				' the field order changes, these hard-coded indexes must change with it.
				CType(Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strRfpid)
				CType(Fields(2), IEntityFieldCore).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged by the field state becoming Fetched, not by a return value
				' from the dao. A missing row leaves the state unchanged, so the result is False
				' without an exception.
				toReturn = Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched
			Finally
				' OnFetchComplete runs even when the dao throws. The exception still reaches the
				' caller, and no result is returned.
				OnFetchComplete()
			End Try
			Return toReturn
		End Function
	

		''' <summary>Creates a new instance of the DAO class for this entity</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateRequestForProposalDetailDAO()
		End Function
	
		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New RequestForProposalDetailEntityFactory()
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As RequestForProposalDetailRelations
			Get
				' A new relations object is created on each access.
				Return New RequestForProposalDetailRelations()
			End Get
		End Property

        ''' <summary>
        ''' Dictionary with the custom properties for this entity class, as specified in the custom properties file.
        ''' </summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

        ''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'InventoryItem' for this entity.</summary>
        Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement
            Get
				' Index 0 is valid because "InventoryItem" always yields exactly one relation. A
				' name without a case would return an empty collection and make (0) throw.
				Return New PrefetchPathElement(New InventoryItemCollection(), CType(GetRelationsForField("InventoryItem")(0), IEntityRelation), CInt(EntityType.RequestForProposalDetailEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
        End Property

        ''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'RequestForProposal' for this entity.</summary>
        Public Shared ReadOnly Property PrefetchPathRequestForProposal() As IPrefetchPathElement
            Get
				' "RequestForProposal" maps to exactly one relation, so index 0 exists.
				Return New PrefetchPathElement(New RequestForProposalCollection(), CType(GetRelationsForField("RequestForProposal")(0), IEntityRelation), CInt(EntityType.RequestForProposalDetailEntity), CInt(EntityType.RequestForProposalEntity), 0, Nothing, Nothing, Nothing, "RequestForProposal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
        End Property

#End Region

		''' <summary>Returns the full name for this entity, which is important for the DAO to find persistence info for this entity.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "RequestForProposalDetailEntity"
			End Get
		End Property
		
		''' <summary>Custom properties which are collected per object of this type</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return RequestForProposalDetailEntityBase.CustomProperties
			End Get
		End Property
		

		''' <summary>
		''' Gets the dictionary with the field custom properties for this entity class. Contains per fieldname (key) a dictionary with the custom properties for that field.
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		
		''' <summary>
		''' Gets the dictionary with the field custom properties for this entity object. Contains per fieldname (key) a dictionary with the custom properties for that field.
		''' </summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return RequestForProposalDetailEntityBase.FieldsCustomProperties
			End Get
		End Property
		

		''' <summary>The CntId property of the Entity RequestForProposalDetail<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				Return CType(GetValue(CInt(RequestForProposalDetailFieldIndex.CntId), True), System.Int32)
			End Get
		End Property

		''' <summary>The StrRfpid property of the Entity RequestForProposalDetail<br/><br/></summary>
		Public Overridable Property StrRfpid() As System.String
			Get
				Return CType(GetValue(CInt(RequestForProposalDetailFieldIndex.StrRfpid), True), System.String)
			End Get
			Set(value As System.String)
				SetValue(CInt(RequestForProposalDetailFieldIndex.StrRfpid), value, True)
			End Set
		End Property

		''' <summary>The IntLineNo property of the Entity RequestForProposalDetail<br/><br/></summary>
		Public Overridable Property IntLineNo() As System.Int32
			Get
				Return CType(GetValue(CInt(RequestForProposalDetailFieldIndex.IntLineNo), True), System.Int32)
			End Get
			Set(value As System.Int32)
				SetValue(CInt(RequestForProposalDetailFieldIndex.IntLineNo), value, True)
			End Set
		End Property

		''' <summary>The IntSort property of the Entity RequestForProposalDetail<br/><br/></summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CType(GetValue(CInt(RequestForProposalDetailFieldIndex.IntSort), True), System.Int32)
			End Get
			Set(value As System.Int32)
				SetValue(CInt(RequestForProposalDetailFieldIndex.IntSort), value, True)
			End Set
		End Property

		''' <summary>The StrSerial property of the Entity RequestForProposalDetail<br/><br/></summary>
		Public Overridable Property StrSerial() As System.String
			Get
				Return CType(GetValue(CInt(RequestForProposalDetailFieldIndex.StrSerial), True), System.String)
			End Get
			Set(value As System.String)
				SetValue(CInt(RequestForProposalDetailFieldIndex.StrSerial), value, True)
			End Set
		End Property

		''' <summary>The StrProductId property of the Entity RequestForProposalDetail<br/><br/></summary>
		Public Overridable Property StrProductId() As System.String
			Get
				Return CType(GetValue(CInt(RequestForProposalDetailFieldIndex.StrProductId), True), System.String)
			End Get
			Set(value As System.String)
				SetValue(CInt(RequestForProposalDetailFieldIndex.StrProductId), value, True)
			End Set
		End Property

		''' <summary>The StrUnitAbbreviation property of the Entity RequestForProposalDetail<br/><br/></summary>
		Public Overridable Property StrUnitAbbreviation() As System.String
			Get
				Return CType(GetValue(CInt(RequestForProposalDetailFieldIndex.StrUnitAbbreviation), True), System.String)
			End Get
			Set(value As System.String)
				SetValue(CInt(RequestForProposalDetailFieldIndex.StrUnitAbbreviation), value, True)
			End Set
		End Property

		''' <summary>The DecQty property of the Entity RequestForProposalDetail<br/><br/></summary>
		Public Overridable Property DecQty() As System.Double
			Get
				Return CType(GetValue(CInt(RequestForProposalDetailFieldIndex.DecQty), True), System.Double)
			End Get
			Set(value As System.Double)
				SetValue(CInt(RequestForProposalDetailFieldIndex.DecQty), value, True)
			End Set
		End Property
		
		''' <summary>Gets / sets related entity of type 'InventoryItemEntity'. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				Return GetSingleInventoryItem(False)
			End Get
			Set
				' During deserialization the related entity may be only partly restored, so the
				' link is wired locally without notifying it.
				If IsDeserializing
					SetupSyncInventoryItem(value)
				ElseIf value Is Nothing
					' Setting Nothing when nothing is linked does nothing. Otherwise the unlink is
					' started from the related entity's side.
					If Not _inventoryItem Is Nothing Then
						_inventoryItem.UnsetRelatedEntity(Me, "RequestForProposalDetail")
					End If
				Else
					' Assigning the already linked instance is a no-op. A different instance is
					' linked from its own side, under the name "RequestForProposalDetail".
					If value IsNot _inventoryItem
						CType(value, IEntity).SetRelatedEntity(Me, "RequestForProposalDetail")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether the related entity of type 'InventoryItem' has to be (re)fetched when its getter is called.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return _alwaysFetchInventoryItem
			End Get
			Set(value As Boolean)
				_alwaysFetchInventoryItem = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether the related entity of type 'InventoryItem' was already fetched. Setting it to true when it's null doesn't initiate a new fetch.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return _alreadyFetchedInventoryItem
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False drops the cached entity, so the next getter
				' fetches again. Setting it to True fetches nothing and keeps whatever reference
				' is there, even Nothing.
				If _alreadyFetchedInventoryItem AndAlso Not value Then
					_inventoryItem = Nothing
				End If
				_alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether the related entity will be set to a new entity instance or Nothing in case the related entity isn't available when fetched</summary>
		<Browsable(False)> _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean
			Get
				Return _inventoryItemReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'RequestForProposalEntity'. If no related entity is set for this property, Nothing is returned.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property RequestForProposal() As RequestForProposalEntity
			Get
				Return GetSingleRequestForProposal(False)
			End Get
			Set
				' While deserializing, the link is wired locally only.
				If IsDeserializing
					SetupSyncRequestForProposal(value)
				ElseIf value Is Nothing
					' The unlink is started from the request's side. Setting Nothing with nothing
					' linked does nothing.
					If Not _requestForProposal Is Nothing Then
						_requestForProposal.UnsetRelatedEntity(Me, "RequestForProposalDetail")
					End If
				Else
					' The same instance is ignored. A new one links itself to this entity.
					If value IsNot _requestForProposal
						CType(value, IEntity).SetRelatedEntity(Me, "RequestForProposalDetail")
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether the related entity of type 'RequestForProposal' has to be (re)fetched when its getter is called.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchRequestForProposal() As Boolean
			Get
				Return _alwaysFetchRequestForProposal
			End Get
			Set(value As Boolean)
				_alwaysFetchRequestForProposal = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether the related entity of type 'RequestForProposal' was already fetched. Setting it to true when it's null doesn't initiate a new fetch.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedRequestForProposal() As Boolean
			Get
				Return _alreadyFetchedRequestForProposal
			End Get
			Set(value As Boolean)
				' A True-to-False change discards the cached request so the next access reloads
				' it.
				If _alreadyFetchedRequestForProposal AndAlso Not value Then
					_requestForProposal = Nothing
				End If
				_alreadyFetchedRequestForProposal = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether the related entity will be set to a new entity instance or Nothing in case the related entity isn't available when fetched</summary>
		<Browsable(False)> _
		Public Property RequestForProposalReturnsNewIfNotFound() As Boolean
			Get
				Return _requestForProposalReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_requestForProposalReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Returns InheritanceHierarchyType.None as RequestForProposalDetail is not in an inheritance hierarchy.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property


		''' <summary>Returns False as RequestForProposalDetail is not a subtype of another entity.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property		

		''' <summary>Returns the EntityType value of this entity as an integer. Used by LLBLGen Pro runtime library.</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.RequestForProposalDetailEntity)
			End Get
		End Property

		''' <summary>Names of the related-entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names handled in the Select Case blocks and passed to
			''' the prefetch elements.
			''' </summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"
			Public Shared ReadOnly RequestForProposal As String = "RequestForProposal"

			''' <summary>
			''' The private constructor prevents instances. The class only holds shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
		
	End Class

End Namespace
