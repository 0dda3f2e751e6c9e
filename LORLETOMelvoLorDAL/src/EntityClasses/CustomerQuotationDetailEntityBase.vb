Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses

	''' <summary>
	''' Base class for the CustomerQuotationDetailEntity class.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CustomerQuotationDetailEntityBase
		Inherits CommonEntityBase

#Region "Private Member Declarations"
		Private WithEvents _customerQuotation As CustomerQuotationEntity
		''' <summary>
		''' The already-fetched flag stops repeated lazy loads. The always-fetch flag forces a load
		''' on every access. The returns-new flag decides between an empty instance and Nothing when
		''' no row is found.
		''' </summary>
		Private _alwaysFetchCustomerQuotation, _alreadyFetchedCustomerQuotation, _customerQuotationReturnsNewIfNotFound As Boolean
		Private WithEvents _inventoryItem As InventoryItemEntity
		''' <summary>
		''' These have the same meaning as the CustomerQuotation flags, for the product relation.
		''' </summary>
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables.
		''' </summary>
		Shared Sub New()
			' Runs once per type. All instances share the dictionaries created there.
			CustomerQuotationDetailEntityBase.SetupCustomPropertyHashtables()
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strCustomerQuotationId"></param>
		''' <param name="intLineNo"></param>
		Public Sub New(ByVal strCustomerQuotationId As System.String, ByVal intLineNo As System.Int32)
			Me.InitClassFetch(strCustomerQuotationId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strCustomerQuotationId"></param>
		''' <param name="intLineNo"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strCustomerQuotationId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strCustomerQuotationId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strCustomerQuotationId"></param>
		''' <param name="intLineNo"></param>
		''' <param name="validator">The Validator responsible for validating the entity</param>
		Public Sub New(ByVal strCustomerQuotationId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator)
			Me.InitClassFetch(strCustomerQuotationId, intLineNo, validator, Nothing)
		End Sub

		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' deserialize members:
			Me._customerQuotation = CType(info.GetValue("_customerQuotation", GetType(CustomerQuotationEntity)), CustomerQuotationEntity)
			If (Not Me._customerQuotation Is Nothing) Then
				AddHandler Me._customerQuotation.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._customerQuotationReturnsNewIfNotFound = info.GetBoolean("_customerQuotationReturnsNewIfNotFound")
			Me._alwaysFetchCustomerQuotation = info.GetBoolean("_alwaysFetchCustomerQuotation")
			Me._alreadyFetchedCustomerQuotation = info.GetBoolean("_alreadyFetchedCustomerQuotation")
			' The item is restored the same way as the parent, with its AfterSave handler attached
			' below.
			Me._inventoryItem = CType(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			If (Not Me._inventoryItem Is Nothing) Then
				AddHandler Me._inventoryItem.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			Me._alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			Me._alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")

			' This runs after all members have been restored.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>
		''' This function desyncs a related entity when a relevant foreign key field has changed due to a fieldchange. 
		''' Then it will call the method in the base class to do the silent desync.
		''' </summary>
		''' <param name="fieldIndex">Index of the field which was changed after which the action was executed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case fieldIndex
				' The foreign key no longer matches the loaded parent. The link is dropped and the
				' other side is told, but the FK field is not reset because it holds the value
				' just assigned. Clearing the flag makes the next access load the parent for the
				' new key.
				Case CInt(CustomerQuotationDetailFieldIndex.StrCustomerQuotationId)
					Me.DesetupSyncCustomerQuotation(True, False)
					Me._alreadyFetchedCustomerQuotation = False
				' The same applies for the product key. The next InventoryItem access loads the
				' item matching the new StrProductId.
				Case CInt(CustomerQuotationDetailFieldIndex.StrProductId)
					Me.DesetupSyncInventoryItem(True, False)
					Me._alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

#Region "IEntity Methods"
		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Performs entity specific fixups when a single or collection of this entity are read from an Xml file.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, the flags mirror what the XML contained. Related entities present
			' in it are not overwritten by a lazy load, and absent ones load on first access.
			Me._alreadyFetchedCustomerQuotation = (Not Me._customerQuotation Is Nothing)
			Me._alreadyFetchedInventoryItem = (Not Me._inventoryItem Is Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is mapped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return CustomerQuotationDetailEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is mapped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			' The names must match the property names exactly. An unknown name yields an empty
			' collection, not an error.
			Select Case fieldName
				Case "CustomerQuotation"
					toReturn.Add(Relations.CustomerQuotationEntityUsingStrCustomerQuotationId)
				Case "InventoryItem"
					toReturn.Add(Relations.InventoryItemEntityUsingStrProductId)
				Case Else
					' no relation is found. Return the empty collection
			End Select
			Return toReturn
		End Function

		''' <summary>Serializes this instance to the passed SerializationInfo object. Used by Framework internals.</summary>
		''' <param name="info">The serialization info object to serialize data to</param>
		''' <param name="context">the serialization context</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim entityToSerialize As IEntity = Nothing

			' Serialize the CustomerQuotation as related entity of this entity
			entityToSerialize = Nothing
			' An entity marked for deletion is serialized without its related entities; Nothing is
			' written in their place. The fetch flags are still written.
			If Not Me.MarkedForDeletion Then
				entityToSerialize = Me._customerQuotation
			End If
			' The key names written here must match those read in the deserialization constructor.
			info.AddValue("_customerQuotation", entityToSerialize)
			' serialize the fetch flags of the related entity too.
			info.AddValue("_customerQuotationReturnsNewIfNotFound", Me._customerQuotationReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomerQuotation", Me._alwaysFetchCustomerQuotation)
			info.AddValue("_alreadyFetchedCustomerQuotation", Me._alreadyFetchedCustomerQuotation)

			' Serialize the InventoryItem as related entity of this entity
			entityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				entityToSerialize = Me._inventoryItem
			End If
			' The key must match the one read back in the deserialization constructor.
			info.AddValue("_inventoryItem", entityToSerialize)
			' serialize the fetch flags of the related entity too.
			info.AddValue("_inventoryItemReturnsNewIfNotFound", Me._inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", Me._alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", Me._alreadyFetchedInventoryItem)

			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets a related entity as the target of an FK field. It's up to the caller that the field setting is proper. Used by Framework internals.</summary>
		''' <param name="propertyName">Name of the property to set the related entity to</param>
		''' <param name="entity">Entity to set as related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			Select Case propertyName
				Case "CustomerQuotation"
					' The flag is set before assigning. SetupSyncCustomerQuotation passes it to
					' the sync setup, and the supplied entity must not be replaced by a later lazy
					' load.
					Me._alreadyFetchedCustomerQuotation = True
					Me.CustomerQuotation = CType(entity, CustomerQuotationEntity)
				Case "InventoryItem"
					Me._alreadyFetchedInventoryItem = True
					Me.InventoryItem = CType(entity, InventoryItemEntity)
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String)
			Select Case fieldName
				Case "CustomerQuotation"
					Me.SetupSyncCustomerQuotation(relatedEntity)
				Case "InventoryItem"
					Me.SetupSyncInventoryItem(relatedEntity)
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "CustomerQuotation"
					' The related entity started this unset, so it is not signalled back, which
					' avoids a round trip. The FK field is reset because the link is gone.
					Me.DesetupSyncCustomerQuotation(False, True)
				Case "InventoryItem"
					Me.DesetupSyncInventoryItem(False, True)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This entity is never the PK side of a relation, so the list is always empty.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' The fields are read, not the properties, so unloaded related entities are not
			' fetched here. Only instances already held are returned.
			Dim toReturn As New List(Of IEntity)()
			If Not Me._customerQuotation Is Nothing Then
				toReturn.Add(Me._customerQuotation)
			End If
			If Not Me._inventoryItem Is Nothing Then
				toReturn.Add(Me._inventoryItem)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity holds no entity collections, so the list is always empty.
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function
#End Region

#Region "PK getter/setter code"
		''' <summary>
		''' Retrieves the entity using a PK. No related entities are fetched.
		''' </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerQuotationId As System.String, ByVal intLineNo As System.Int32) As Boolean
			Return FetchUsingPK(strCustomerQuotationId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Retrieves the entity using a PK. The prefetchPathToUse object is applied to the query.
		''' </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerQuotationId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCustomerQuotationId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>
		''' Retrieves the entity using a PK. The prefetchPathToUse object is applied to the query. Uses the passed context.
		''' </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerQuotationId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strCustomerQuotationId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>
		''' Retrieves the entity using a PK. The prefetchPathToUse object is applied to the query. Uses the passed context and field exclusion list.
		''' </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerQuotationId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCustomerQuotationId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>
		''' Refetches this entity from the persistent storage. Will reload the entity if it was read-only as well.
		''' </summary>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the key currently in the fields. If StrCustomerQuotationId or IntLineNo
			' was changed in memory, the row for the new key is loaded.
			Return Fetch(Me.StrCustomerQuotationId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Tests whether the value in the specified enum FieldIndex is considered to be NULL in the database. If the entity is not fetched, it will return false;
		''' </summary>
		''' <param name="fieldIndex">Index of the field to test if that field's value is NULL</param>
		''' <returns>True if field's value represents NULL, false otherwise (including when the entity is new or not fetched)</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerQuotationDetailFieldIndex) As Boolean
			' This reads the IsNull flag of the field object directly, without going through the
			' current value.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Tests whether the value in the specified enum FieldIndex is considered to be NULL in the database or memory. 
		''' </summary>
		''' <param name="fieldIndex">Index of the field to test if that field's value is NULL</param>
		''' <returns>True if field's value represents NULL, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerQuotationDetailFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>
		''' Retrieves a collection of IEntityRelation objects which represent all relations this entity's type has. 
		''' </summary>
		''' <returns>List of all relationships this type has</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New RelationClasses.CustomerQuotationDetailRelations().GetAllRelations()
		End Function
#End Region

#Region "Custom Methods"
		''' <summary>Retrieves the related entity of type 'CustomerQuotationEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CustomerQuotationEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomerQuotation() As CustomerQuotationEntity
			Return GetSingleCustomerQuotation(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CustomerQuotationEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CustomerQuotationEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomerQuotation(ByVal forceFetch As Boolean) As CustomerQuotationEntity
			' Lazy loading runs when the parent has not been loaded yet, when the caller forces
			' it, or when AlwaysFetchCustomerQuotation is set. It never runs while the entity is
			' being serialized, deserialized or used in a designer, because those processes read
			' properties and would otherwise trigger database fetches.
			If (Not _alreadyFetchedCustomerQuotation Or forceFetch Or _alwaysFetchCustomerQuotation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' When this is False no fetch is issued, fetchResult stays False, and the
				' not-found rules below decide what the property holds.
				Dim shouldProcess As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CustomerQuotationEntityUsingStrCustomerQuotationId)
				Dim entityBeforeFetch As New CustomerQuotationEntity()
				' execute the fetch
				If Me.ParticipatesInTransaction Then
					' The empty instance joins this entity's transaction before the fetch, so the
					' parent is read inside the same transaction. It is removed again below if
					' nothing was fetched.
					Me.Transaction.Add(entityBeforeFetch)
				End If
				Dim fetchResult As Boolean = False
				If shouldProcess Then
					fetchResult = entityBeforeFetch.FetchUsingPK(Me.StrCustomerQuotationId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						' fresh instance was fetched, set it to the active context.
						entityBeforeFetch = DirectCast(Me.ActiveContext.Get(entityBeforeFetch), CustomerQuotationEntity)
					End If
					Me.CustomerQuotation = entityBeforeFetch
				Else
					If Me._customerQuotationReturnsNewIfNotFound Then
						' we didn't find the entity but we have to return new if not found.
						If shouldProcess OrElse (Not shouldProcess AndAlso Me._customerQuotation Is Nothing) Then
							Me.CustomerQuotation = entityBeforeFetch
						End If
					Else
						' not found and no new instance wanted: clear the related entity.
						Me.CustomerQuotation = Nothing
					End If
				End If
				' The flag records only a real fetch. After a not-found or skipped load, even when
				' an empty instance was returned, the next access tries the database again.
				Me._alreadyFetchedCustomerQuotation = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(entityBeforeFetch)
				End If
			End If

			' This can be Nothing when CustomerQuotationReturnsNewIfNotFound is False and no row
			' matches StrCustomerQuotationId.
			Return Me._customerQuotation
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
			' The same lazy-loading rules apply as for CustomerQuotation, keyed on StrProductId.
			If (Not _alreadyFetchedInventoryItem Or forceFetch Or _alwaysFetchInventoryItem) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.InventoryItemEntityUsingStrProductId)
				Dim entityBeforeFetch As New InventoryItemEntity()
				' execute the fetch
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entityBeforeFetch)
				End If
				Dim fetchResult As Boolean = False
				If shouldProcess Then
					fetchResult = entityBeforeFetch.FetchUsingPK(Me.StrProductId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						' fresh instance was fetched, set it to the active context.
						entityBeforeFetch = DirectCast(Me.ActiveContext.Get(entityBeforeFetch), InventoryItemEntity)
					End If
					Me.InventoryItem = entityBeforeFetch
				Else
					If Me._inventoryItemReturnsNewIfNotFound Then
						' we didn't find the entity but we have to return new if not found.
						If shouldProcess OrElse (Not shouldProcess AndAlso Me._inventoryItem Is Nothing) Then
							Me.InventoryItem = entityBeforeFetch
						End If
					Else
						' not found and no new instance wanted: clear the related entity.
						Me.InventoryItem = Nothing
					End If
				End If
				' Only a real fetch counts as loaded, so a missing item is looked up again on the
				' next access.
				Me._alreadyFetchedInventoryItem = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(entityBeforeFetch)
				End If
			End If

			Return Me._inventoryItem
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only related entities already in memory join the context. Nothing is lazily loaded.
			If Not _customerQuotation Is Nothing Then
				_customerQuotation.ActiveContext = Me.ActiveContext
			End If
			If Not _inventoryItem Is Nothing Then
				_inventoryItem.ActiveContext = Me.ActiveContext
			End If
		End Sub
#End Region

#Region "Class Member Declarations"
		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As CustomerQuotationDetailDAO = DirectCast(CreateDAOInstance(), CustomerQuotationDetailDAO)
			' Inserts run in this entity's transaction.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CustomerQuotationDetailDAO = DirectCast(CreateDAOInstance(), CustomerQuotationDetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CustomerQuotationDetailDAO = DirectCast(CreateDAOInstance(), CustomerQuotationDetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>
		''' Initializes the class with empty data, as if it is a new Entity.
		''' </summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' The fields are created before InitClassMembers, so dependency injection and the
			' initialization hooks see a complete field set.
			OnInitializing()

			Me.Fields = CreateFields()

			Me.IsNew = True

			Me.Validator = validatorToUse
			InitClassMembers()

			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerQuotationDetailEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the type default value provider.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>
		''' Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element. 
		''' </summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' The fields are read directly, so no lazy load happens and either value may be
			' Nothing.
			toReturn.Add("CustomerQuotation", _customerQuotation)
			toReturn.Add("InventoryItem", _inventoryItem)
			Return toReturn
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="strCustomerQuotationId">PK value for CustomerQuotationDetail which data should be fetched into this CustomerQuotationDetail object</param>
		''' <param name="intLineNo">PK value for CustomerQuotationDetail which data should be fetched into this CustomerQuotationDetail object</param>
		''' <param name="validator">The validator object for this CustomerQuotationDetailEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerQuotationId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' InitClassMembers runs before the fetch. It clears the related-entity fields, and a
			' prefetch path may fill them during the fetch.
			OnInitializing()
			Me.Validator = validator
			InitClassMembers()
			Me.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strCustomerQuotationId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' When no row matches the key, the entity stays new and holds the requested key
			' values.
			Me.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>
		''' Initializes the class members
		''' </summary>
		Private Sub InitClassMembers()
			Me._customerQuotation = Nothing
			' By default a missing parent yields an empty new CustomerQuotationEntity instead of
			' Nothing.
			Me._customerQuotationReturnsNewIfNotFound = True
			Me._alwaysFetchCustomerQuotation = False
			Me._alreadyFetchedCustomerQuotation = False

			Me._inventoryItem = Nothing
			' By default a missing item yields an empty new InventoryItemEntity instead of
			' Nothing.
			Me._inventoryItemReturnsNewIfNotFound = True
			Me._alwaysFetchInventoryItem = False
			Me._alreadyFetchedInventoryItem = False

			Me.PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' These dictionaries are shared by every instance and exposed through public
			' properties. The keys are the field names, each with an empty inner dictionary.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerQuotationId", fieldHashtable)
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
			_fieldsCustomProperties.Add("DecDiscount", fieldHashtable)
		End Sub

		''' <summary> Removes the sync logic for member _customerQuotation</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCustomerQuotation(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' When resetFKFields is True, the listed field index names the FK field to reset. The
			' reference is cleared afterwards in every case.
			Me.PerformDesetupSyncRelatedEntity(_customerQuotation, New PropertyChangedEventHandler(AddressOf OnCustomerQuotationPropertyChanged), "CustomerQuotation", Relations.CustomerQuotationEntityUsingStrCustomerQuotationId, True, signalRelatedEntity, "CustomerQuotationDetail", resetFKFields, New Integer() {CInt(CustomerQuotationDetailFieldIndex.StrCustomerQuotationId)})
			_customerQuotation = Nothing
		End Sub

		''' <summary> setups the sync logic for member _customerQuotation</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCustomerQuotation(ByVal relatedEntity As IEntity)
			' Re-linking the same instance is skipped, so the FK field is not reset and set again
			' needlessly.
			If _customerQuotation IsNot relatedEntity Then
				' The old parent is unlinked and told, and the FK field is reset, before the new
				' parent is attached.
				DesetupSyncCustomerQuotation(True, True)
				_customerQuotation = CType(relatedEntity, CustomerQuotationEntity)
				Me.PerformSetupSyncRelatedEntity(_customerQuotation, New PropertyChangedEventHandler(AddressOf OnCustomerQuotationPropertyChanged), "CustomerQuotation", Relations.CustomerQuotationEntityUsingStrCustomerQuotationId, True, _alreadyFetchedCustomerQuotation, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events of related entity CustomerQuotation</summary>
		''' <param name="sender">The related entity which fired the event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnCustomerQuotationPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No parent property is mirrored into this entity, so every change notification is
			' ignored.
			Select Case e.PropertyName
				Case Else
					' unhandled property. 
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _inventoryItem</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncInventoryItem(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' StrProductId is the FK field reset when resetFKFields is True. The reference is then
			' cleared.
			Me.PerformDesetupSyncRelatedEntity(_inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, signalRelatedEntity, "CustomerQuotationDetail", resetFKFields, New Integer() {CInt(CustomerQuotationDetailFieldIndex.StrProductId)})
			_inventoryItem = Nothing
		End Sub

		''' <summary> setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncInventoryItem(ByVal relatedEntity As IEntity)
			' Re-linking the same item is skipped.
			If _inventoryItem IsNot relatedEntity Then
				' The old item is unlinked and its FK reset before the new item is attached.
				DesetupSyncInventoryItem(True, True)
				_inventoryItem = CType(relatedEntity, InventoryItemEntity)
				Me.PerformSetupSyncRelatedEntity(_inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, _alreadyFetchedInventoryItem, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events of related entity InventoryItem</summary>
		''' <param name="sender">The related entity which fired the event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnInventoryItemPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No item property is mirrored, so notifications are ignored.
			Select Case e.PropertyName
				Case Else
					' unhandled property. 
			End Select
		End Sub

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerQuotationId">PK value for CustomerQuotationDetail which data should be fetched into this CustomerQuotationDetail object</param>
		''' <param name="intLineNo">PK value for CustomerQuotationDetail which data should be fetched into this CustomerQuotationDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strCustomerQuotationId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				Dim toReturn As Boolean
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The key values are written straight into the fields because FetchExisting reads
				' the key from them. This replaces whatever key the entity held before.
				Me.Fields(CInt(CustomerQuotationDetailFieldIndex.StrCustomerQuotationId)).ForcedCurrentValueWrite(strCustomerQuotationId)
				Me.Fields(CInt(CustomerQuotationDetailFieldIndex.IntLineNo)).ForcedCurrentValueWrite(intLineNo)
				' A missing row raises no error here. Success is judged only by the resulting
				' state.
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				toReturn = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
				Return toReturn
			Finally
				' OnFetchComplete runs even when the fetch throws, so it always pairs with
				' OnFetch.
				OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates the DAO instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerQuotationDetailDAO()
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerQuotationDetailEntityFactory()
		End Function
#End Region

#Region "Class Property Declarations"
		''' <summary>
		''' Represents the relationships for this entity.
		''' </summary>
		Public Shared ReadOnly Property Relations() As CustomerQuotationDetailRelations
			Get
				' A new relations object is built on every access.
				Return New CustomerQuotationDetailRelations()
			End Get
		End Property

		''' <summary>
		''' all names of all (non-virtual) type-properties in a hashtable
		''' </summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>
		''' Returns the prefetch path element which can be used to eagerly fetch the related entity(ies) of type 'CustomerQuotationEntity' using the relation with name 'CustomerQuotation'
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCustomerQuotation() As IPrefetchPathElement
			Get
				' Index 0 relies on GetRelationsForField knowing "CustomerQuotation". A mismatched
				' name gives an empty collection, and indexing it throws.
				Return New PrefetchPathElement(New CustomerQuotationCollection(), CType(GetRelationsForField("CustomerQuotation")(0), IEntityRelation), CInt(EntityType.CustomerQuotationDetailEntity), CInt(EntityType.CustomerQuotationEntity), 0, Nothing, Nothing, Nothing, "CustomerQuotation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>
		''' Returns the prefetch path element which can be used to eagerly fetch the related entity(ies) of type 'InventoryItemEntity' using the relation with name 'InventoryItem'
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement
			Get
				' This also depends on "InventoryItem" matching a case in GetRelationsForField.
				Return New PrefetchPathElement(New InventoryItemCollection(), CType(GetRelationsForField("InventoryItem")(0), IEntityRelation), CInt(EntityType.CustomerQuotationDetailEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>
		''' This property is only for use in (Weakly-) typed Lists and DataGrids, to make it easier to bind collections
		''' to such lists and grids.
		''' </summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CustomerQuotationDetailEntity"
			End Get
		End Property

		''' <summary>
		''' all names of all (non-virtual) type-properties of this instance's type
		''' </summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>
		''' all field names of all (non-virtual) type-properties in a 2-levels hashtable: fieldname / propertyname / value
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' all field names of all (non-virtual) type-properties of this instance's type
		''' </summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity CustomerQuotationDetail</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' CntId has no setter, so callers cannot assign it through this property.
				Return CInt(GetValue(CInt(CustomerQuotationDetailFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>The StrCustomerQuotationId property of the Entity CustomerQuotationDetail</summary>
		Public Overridable Property StrCustomerQuotationId() As System.String
			Get
				Return CStr(GetValue(CInt(CustomerQuotationDetailFieldIndex.StrCustomerQuotationId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(CustomerQuotationDetailFieldIndex.StrCustomerQuotationId), value, True)
			End Set
		End Property

		''' <summary>The IntLineNo property of the Entity CustomerQuotationDetail</summary>
		Public Overridable Property IntLineNo() As System.Int32
			Get
				Return CInt(GetValue(CInt(CustomerQuotationDetailFieldIndex.IntLineNo), True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(CustomerQuotationDetailFieldIndex.IntLineNo), value, True)
			End Set
		End Property

		''' <summary>The IntSort property of the Entity CustomerQuotationDetail</summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CInt(GetValue(CInt(CustomerQuotationDetailFieldIndex.IntSort), True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(CustomerQuotationDetailFieldIndex.IntSort), value, True)
			End Set
		End Property

		''' <summary>The StrProductId property of the Entity CustomerQuotationDetail</summary>
		Public Overridable Property StrProductId() As System.String
			Get
				Return CStr(GetValue(CInt(CustomerQuotationDetailFieldIndex.StrProductId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(CustomerQuotationDetailFieldIndex.StrProductId), value, True)
			End Set
		End Property

		''' <summary>The StrUnitAbbreviation property of the Entity CustomerQuotationDetail</summary>
		Public Overridable Property StrUnitAbbreviation() As System.String
			Get
				Return CStr(GetValue(CInt(CustomerQuotationDetailFieldIndex.StrUnitAbbreviation), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(CustomerQuotationDetailFieldIndex.StrUnitAbbreviation), value, True)
			End Set
		End Property

		''' <summary>The DecQty property of the Entity CustomerQuotationDetail</summary>
		Public Overridable Property DecQty() As System.Double
			Get
				Return CDbl(GetValue(CInt(CustomerQuotationDetailFieldIndex.DecQty), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(CustomerQuotationDetailFieldIndex.DecQty), value, True)
			End Set
		End Property

		''' <summary>The DecSalesPrice property of the Entity CustomerQuotationDetail</summary>
		Public Overridable Property DecSalesPrice() As System.Double
			Get
				Return CDbl(GetValue(CInt(CustomerQuotationDetailFieldIndex.DecSalesPrice), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(CustomerQuotationDetailFieldIndex.DecSalesPrice), value, True)
			End Set
		End Property

		''' <summary>The DecDiscount property of the Entity CustomerQuotationDetail</summary>
		Public Overridable Property DecDiscount() As System.Double
			Get
				Return CDbl(GetValue(CInt(CustomerQuotationDetailFieldIndex.DecDiscount), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(CustomerQuotationDetailFieldIndex.DecDiscount), value, True)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CustomerQuotationEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property CustomerQuotation() As CustomerQuotationEntity
			Get
				' Reading this property may hit the database; see GetSingleCustomerQuotation.
				Return GetSingleCustomerQuotation(False)
			End Get
			Set(ByVal value As CustomerQuotationEntity)
				' During deserialization the link is set up on this side only, without calling
				' into the related entity.
				If Me.IsDeserializing Then
					SetupSyncCustomerQuotation(value)
				Else
					If value Is Nothing Then
						If Not _customerQuotation Is Nothing Then
							' Clearing goes through the related entity's UnsetRelatedEntity
							' instead of this field. If no parent is loaded, assigning Nothing
							' changes nothing, including the FK field.
							_customerQuotation.UnsetRelatedEntity(Me, "CustomerQuotationDetail")
						End If
					Else
						If _customerQuotation IsNot value Then
							' Linking goes through the related entity's SetRelatedEntity, so both
							' sides update together. Assigning the instance already held does
							' nothing.
							CType(value, IEntity).SetRelatedEntity(Me, "CustomerQuotationDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerQuotation.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerQuotation() As Boolean
			Get
				Return _alwaysFetchCustomerQuotation
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerQuotation = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property CustomerQuotation already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerQuotation() As Boolean
			Get
				Return _alreadyFetchedCustomerQuotation
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False drops the cached parent, so the next access
				' reloads it. Setting True does not fetch anything.
				If _alreadyFetchedCustomerQuotation AndAlso Not value Then
					_customerQuotation = Nothing
				End If
				_alreadyFetchedCustomerQuotation = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property CustomerQuotation is not found in the database.</summary>
		<Browsable(False)> _
		Public Property CustomerQuotationReturnsNewIfNotFound() As Boolean
			Get
				Return _customerQuotationReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_customerQuotationReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'InventoryItemEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				' Reading this property may trigger a lazy load of the inventory item.
				Return GetSingleInventoryItem(False)
			End Get
			Set(ByVal value As InventoryItemEntity)
				' During deserialization only this side's link is set up.
				If Me.IsDeserializing Then
					SetupSyncInventoryItem(value)
				Else
					If value Is Nothing Then
						If Not _inventoryItem Is Nothing Then
							' Clearing is routed through the item's UnsetRelatedEntity. Nothing
							' happens when no item is loaded.
							_inventoryItem.UnsetRelatedEntity(Me, "CustomerQuotationDetail")
						End If
					Else
						If _inventoryItem IsNot value Then
							' Routed through the item so both sides update. Re-assigning the same
							' instance does nothing.
							CType(value, IEntity).SetRelatedEntity(Me, "CustomerQuotationDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for InventoryItem.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return _alwaysFetchInventoryItem
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property InventoryItem already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return _alreadyFetchedInventoryItem
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False drops the cached item, so it is reloaded on
				' the next access.
				If _alreadyFetchedInventoryItem AndAlso Not value Then
					_inventoryItem = Nothing
				End If
				_alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property InventoryItem is not found in the database.</summary>
		<Browsable(False)> _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean
			Get
				Return _inventoryItemReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets the inheritance hierarchy type of this entity.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Indicates whether this entity is a subtype</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the LORLETO.MelvoLor.DAL.EntityType enum value for this entity.</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerQuotationDetailEntity)
			End Get
		End Property
#End Region

		''' <summary>All names of properties of all related entities.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name CustomerQuotation</summary>
			Public Shared ReadOnly CustomerQuotation As String = "CustomerQuotation"
			''' <summary>Member name InventoryItem</summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"

			''' <summary>
			''' The private constructor stops MemberNames from being instantiated. It only holds
			''' shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
