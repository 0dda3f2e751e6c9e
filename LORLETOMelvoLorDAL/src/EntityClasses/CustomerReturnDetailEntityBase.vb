Option Strict On
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Data
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Base class for the CustomerReturnDetailEntity business object.</summary>
	<System.Serializable()>  _
	Public MustInherit Class CustomerReturnDetailEntityBase
		Inherits CommonEntityBase

		Private WithEvents _customerReturn As CustomerReturnEntity
		Private _alwaysFetchCustomerReturn, _alreadyFetchedCustomerReturn, _customerReturnReturnsNewIfNotFound As Boolean
		Private WithEvents _inventoryItem As InventoryItemEntity
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name CustomerReturn</summary>
			Public Shared ReadOnly CustomerReturn As String = "CustomerReturn"
			''' <summary>Member name InventoryItem</summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"

			Private Sub New()
			End Sub
		End Class

		''' <summary>
		''' Runs once per type, so every instance shares the same dictionaries.
		''' </summary>
		Shared Sub New()
			' Set the static CustomProperty hashtables and field custom properties so they're bound once per type.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="intLineNo">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		Public Sub New(strCustomerReturnId As String, intLineNo As Integer)
			Me.InitClassFetch(strCustomerReturnId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="intLineNo">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(strCustomerReturnId As String, intLineNo As Integer, prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strCustomerReturnId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="intLineNo">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="validator">The custom validator object for this CustomerReturnDetailEntity</param>
		Public Sub New(strCustomerReturnId As String, intLineNo As Integer, validator As IValidator)
			Me.InitClassFetch(strCustomerReturnId, intLineNo, validator, Nothing)
		End Sub


		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' The keys read here must match the names written in GetObjectData. A mismatch makes
			' GetValue or GetBoolean fail on deserialization.
			Me._customerReturn = DirectCast(info.GetValue("_customerReturn", GetType(CustomerReturnEntity)), CustomerReturnEntity)
			If (Not Me._customerReturn Is Nothing) Then
				' Event handlers are not serialized, so the AfterSave subscription on a restored
				' header is attached again here.
				AddHandler Me._customerReturn.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._customerReturnReturnsNewIfNotFound = info.GetBoolean("_customerReturnReturnsNewIfNotFound")
			Me._alwaysFetchCustomerReturn = info.GetBoolean("_alwaysFetchCustomerReturn")
			Me._alreadyFetchedCustomerReturn = info.GetBoolean("_alreadyFetchedCustomerReturn")

			Me._inventoryItem = DirectCast(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			If (Not Me._inventoryItem Is Nothing) Then
				' Reattaches the AfterSave handler that serialization dropped from the inventory
				' item.
				AddHandler Me._inventoryItem.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			Me._alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			Me._alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")

			' Runs after both related entities and their flags are restored.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' Only the two foreign-key fields need extra handling. Any other field index goes to
			' the base class.
			Select Case CType(fieldIndex, CustomerReturnDetailFieldIndex)
				Case CustomerReturnDetailFieldIndex.StrCustomerReturnId
					' A new return id makes the loaded header stale. The header is detached and
					' signalled, but the FK field is not reset, because it has just received its
					' new value.
					Me.DesetupSyncCustomerReturn(True, False)
					' Clearing the flag makes the next read of CustomerReturn load the header for
					' the new id.
					Me._alreadyFetchedCustomerReturn = False
				Case CustomerReturnDetailFieldIndex.StrProductId
					' Changing the product id detaches the old inventory item without resetting
					' the field that was just set.
					Me.DesetupSyncInventoryItem(True, False)
					' The next read of InventoryItem fetches by the new product id.
					Me._alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		''' <returns>ready to use inheritance info provider instance.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, a related entity that came with the data counts as loaded, so the
			' lazy getter does not overwrite it with a database fetch. Without it, the relation
			' will be fetched on first access.
			Me._alreadyFetchedCustomerReturn = (Not Me._customerReturn Is Nothing)
			Me._alreadyFetchedInventoryItem = (Not Me._inventoryItem Is Nothing)
		End Sub


		''' <summary>Gets the relations which are available for the field specified by the parameter. Convenience function for aggregates, sorting, grouping e.g.</summary>
		''' <param name="fieldName">Fieldname for which the relations have to be obtained.</param>
		''' <returns>IEnumerable with IEntityRelation objects with the relations for the field found. </returns>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function


		''' <summary>Gets the relations which are available for the field specified by the parameter. Convenience function for aggregates, sorting, grouping e.g.</summary>
		''' <param name="fieldName">Fieldname for which the relations have to be obtained.</param>
		''' <returns>IEnumerable with IEntityRelation objects with the relations for the field found. </returns>
		Public Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			' An unknown field name yields an empty collection rather than an error.
			Select Case fieldName
			Case "CustomerReturn"
				toReturn.Add(Relations.CustomerReturnEntityUsingStrCustomerReturnId)
			Case "InventoryItem"
				toReturn.Add(Relations.InventoryItemEntityUsingStrProductId)
			Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">Parameter of GetObjectData. Destination for serialization</param>
		''' <param name="context">Parameter of GetObjectData. Context for serialization</param>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			Dim wrappedEntity As IEntity
			Dim wrappedCollection As IEntityCollection = Nothing
			wrappedEntity = Nothing
			wrappedEntity = Nothing
			' An entity marked for deletion is written without its related header, so Nothing is
			' stored under this key. The three flags are still written.
			If Not Me.MarkedForDeletion Then
				wrappedEntity = Me._customerReturn
			End If
			' The key names are read back by the deserialization constructor and must stay in step
			' with it.
			info.AddValue("_customerReturn", wrappedEntity)
			info.AddValue("_customerReturnReturnsNewIfNotFound", Me._customerReturnReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomerReturn", Me._alwaysFetchCustomerReturn)
			info.AddValue("_alreadyFetchedCustomerReturn", Me._alreadyFetchedCustomerReturn)

			wrappedEntity = Nothing
			' Likewise, a deleted entity carries no inventory item in the stream.
			If Not Me.MarkedForDeletion Then
				wrappedEntity = Me._inventoryItem
			End If
			info.AddValue("_inventoryItem", wrappedEntity)
			info.AddValue("_inventoryItemReturnsNewIfNotFound", Me._inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", Me._alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", Me._alreadyFetchedInventoryItem)
			' The base data is written last, after this class's own values.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
			Select Case propertyName
			Case "CustomerReturn"
				' Marks the relation as loaded so later reads return this entity instead of
				' lazy-loading.
				Me._alreadyFetchedCustomerReturn = True
				Me.CustomerReturn = DirectCast(entity, CustomerReturnEntity)
			Case "InventoryItem"
				' Marks InventoryItem as loaded before assigning it, so it is not fetched again.
				Me._alreadyFetchedInventoryItem = True
				Me.InventoryItem = DirectCast(entity, InventoryItemEntity)
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity. </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			Select Case fieldName
			Case "CustomerReturn"
				Me.SetupSyncCustomerReturn(relatedEntity)
			Case "InventoryItem"
				Me.SetupSyncInventoryItem(relatedEntity)
			Case Else
			End Select
		End Sub

		''' <summary>Unsets a related entity which was being referenced to by this entity. Used by prefetch path logic</summary>
		''' <param name="relatedEntity">Entity to unset </param>
		''' <param name="fieldName">name of the field which is the source for the property to unset</param>
		''' <param name="signalRelatedEntityManyToOne">when true, unsets the related entity and it signals the many to one side of the related entity. (So the entity on the many-side of the related entity). When false, it unsets the entity which is set on this entity and signals the 1:1 side, (so the 1-side of the below entity)</param>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
			Case "CustomerReturn"
				' No signal goes back to the related entity, but the StrCustomerReturnId field is
				' reset.
				Me.DesetupSyncCustomerReturn(False, True)
			Case "InventoryItem"
				' Resets StrProductId without signalling the inventory item back.
				Me.DesetupSyncInventoryItem(False, True)
			Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entities which depend on this entity, through any relation an entity of type CustomerReturnDetailEntity has to other entities. </summary>
		''' <returns>List with entities depending on this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' No entity depends on a return line, so this list is always empty.
			Dim toReturn As New List(Of IEntity)()

			Return toReturn
		End Function

		''' <summary>Gets a list of all entities this entity depends on, through any relation an entity of type CustomerReturnDetailEntity has to other entities. </summary>
		''' <returns>List with entities this entity depends on.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Only related entities that are actually loaded are listed. An unset header or item
			' adds nothing.
			If Not Me._customerReturn Is Nothing Then
				toReturn.Add(Me._customerReturn)
			End If
			If Not Me._inventoryItem Is Nothing Then
				toReturn.Add(Me._inventoryItem)
			End If
			Return toReturn
		End Function


		''' <summary>Gets a list of all entity collections stored as member variables in this entity. </summary>
		''' <returns>List with the entity collections stored in this entity.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity holds no entity collections, so the list is always empty.
			Dim toReturn As New List(Of IEntityCollection)()

			Return toReturn
		End Function

		''' <summary>Retrieves the entity using the constructor with the specified fields as filter.</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="intLineNo">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		Public Function FetchUsingPK(strCustomerReturnId As String, intLineNo As Integer) As Boolean
			Return Me.FetchUsingPK(strCustomerReturnId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using the constructor with the specified fields as filter. Prefetch path elements are used to eagerly fetch entity collections which are related to this entity.</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="intLineNo">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Function FetchUsingPK(strCustomerReturnId As String, intLineNo As Integer, prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strCustomerReturnId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using the constructor with the specified fields as filter. Prefetch path elements are used to eagerly fetch entity collections which are related to this entity. The entities fetched are added to the context specified by contextToUse.</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="intLineNo">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch.</param>
		Public Function FetchUsingPK(strCustomerReturnId As String, intLineNo As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			Return Me.Fetch(strCustomerReturnId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves the entity using the constructor with the specified fields as filter. Prefetch path elements are used to eagerly fetch entity collections which are related to this entity. The entities fetched are added to the context specified by contextToUse.</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="intLineNo">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList to use for this fetch, or Nothing</param>
		Public Function FetchUsingPK(strCustomerReturnId As String, intLineNo As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strCustomerReturnId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Re-fetches the row from the datasource and refreshes all field and property values in this entity.</summary>
		''' <returns>True if succeeded and row found, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the key values currently in the fields. If StrCustomerReturnId or IntLineNo
			' were changed in memory, the row for the new key is loaded.
			Return Me.Fetch(Me.StrCustomerReturnId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage, was NULL, False otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As CustomerReturnDetailFieldIndex) As Boolean
			' Reads the null flag the field holds from storage, not the value currently assigned.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, False otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As CustomerReturnDetailFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the CustomerReturnDetailEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New CustomerReturnDetailRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'CustomerReturnEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CustomerReturnEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomerReturn() As CustomerReturnEntity
			Return GetSingleCustomerReturn(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CustomerReturnEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CustomerReturnEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomerReturn(forceFetch As Boolean) As CustomerReturnEntity
			' Loads only when the relation is not marked as loaded, or when forced, or when
			' always-fetch is on, and never while serializing, deserializing or in design mode.
			' The Or operators evaluate all three flags; only the trailing checks short-circuit.
			' With already-fetched True and both other flags False, the cached reference is
			' returned without any database access.
			If (Not _alreadyFetchedCustomerReturn Or forceFetch Or _alwaysFetchCustomerReturn) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As CustomerReturnEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CustomerReturnEntityUsingStrCustomerReturnId)
				newEntity = New CustomerReturnEntity()
				' The new instance joins this entity's transaction before its fetch, so the read
				' runs inside that transaction and sees its uncommitted rows.
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCustomerReturnId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' When a context is active, the context's existing instance for the same
						' key replaces the freshly fetched one, so each header row has one object
						' within the context.
						newEntity = DirectCast(MyBase.ActiveContext.Get(newEntity), CustomerReturnEntity)
					End If
					Me.CustomerReturn = newEntity
				ElseIf _customerReturnReturnsNewIfNotFound Then
					' If lazy loading was skipped and a header is already referenced, it is kept.
					' An empty new entity is assigned only when the fetch was attempted or nothing
					' was set.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _customerReturn Is Nothing) Then
						Me.CustomerReturn = newEntity
					End If
				Else
					Me.CustomerReturn = Nothing
				End If
				' A failed or skipped fetch leaves the flag False, so the next read of
				' CustomerReturn tries the database again.
				_alreadyFetchedCustomerReturn = fetchResult
				' The unused instance is removed again, so a failed lookup leaves nothing extra in
				' the transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _customerReturn
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem() As InventoryItemEntity
			Return GetSingleInventoryItem(False)
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem(forceFetch As Boolean) As InventoryItemEntity
			' Same rules as GetSingleCustomerReturn. The inventory item is loaded by StrProductId
			' alone.
			If (Not _alreadyFetchedInventoryItem Or forceFetch Or _alwaysFetchInventoryItem) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As InventoryItemEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.InventoryItemEntityUsingStrProductId)
				newEntity = New InventoryItemEntity()
				' Joins the transaction before fetching, so the read sees uncommitted work in the
				' same transaction.
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrProductId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' Swaps in the context's instance for this product key, so the context
						' keeps one object per row.
						newEntity = DirectCast(MyBase.ActiveContext.Get(newEntity), InventoryItemEntity)
					End If
					Me.InventoryItem = newEntity
				ElseIf _inventoryItemReturnsNewIfNotFound Then
					' Keeps an inventory item that is already set when lazy loading did not run.
					' Otherwise it assigns the empty new entity.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _inventoryItem Is Nothing) Then
						Me.InventoryItem = newEntity
					End If
				Else
					Me.InventoryItem = Nothing
				End If
				' Not-found stays False, so each later access retries the fetch.
				_alreadyFetchedInventoryItem = fetchResult
				' Takes the unused instance out of the transaction when nothing was found.
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _inventoryItem
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _customerReturn Is Nothing Then
				' Related entities that are already loaded join the same context as this entity.
				_customerReturn.ActiveContext = MyBase.ActiveContext
			End If
			If Not _inventoryItem Is Nothing Then
				_inventoryItem.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As CustomerReturnDetailDAO = DirectCast(CreateDAOInstance(), CustomerReturnDetailDAO)
			' The insert runs in this entity's transaction when one is active.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CustomerReturnDetailDAO = DirectCast(CreateDAOInstance(), CustomerReturnDetailDAO)
			' The update runs in this entity's transaction when one is active.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As CustomerReturnDetailDAO = DirectCast(CreateDAOInstance(), CustomerReturnDetailDAO)
			' The restriction predicate is added to the update, for example for a concurrency
			' check.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			OnInitializing()
			MyBase.Fields = CreateFields()
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReturnDetailEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' Both keys are always present; a relation that is not loaded maps to Nothing.
			toReturn.Add("CustomerReturn", _customerReturn)
			toReturn.Add("InventoryItem", _inventoryItem)
			Return toReturn
		End Function

		''' <summary>Initializes the class with the data of the entity with the primary key values passed in.</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="intLineNo">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="validator">The validator object for this CustomerReturnDetailEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(strCustomerReturnId As String, intLineNo As Integer, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			InitClassMembers()
			' The fields must exist before Fetch, because Fetch writes the key values into them.
			MyBase.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strCustomerReturnId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' When no row matches, the entity is marked new, so a later save goes down the insert
			' path.
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_customerReturn = Nothing
			' By default a missing header yields an empty new entity rather than Nothing.
			_customerReturnReturnsNewIfNotFound = True
			_alwaysFetchCustomerReturn = False
			_alreadyFetchedCustomerReturn = False
			_inventoryItem = Nothing
			' By default a missing inventory item yields an empty new entity rather than Nothing.
			_inventoryItemReturnsNewIfNotFound = True
			_alwaysFetchInventoryItem = False
			_alreadyFetchedInventoryItem = False
			' Runs after the relation fields are reset, so anything injected is not cleared again.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Every mapped field gets its own entry, even when empty. An added field needs a
			' matching line here.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerReturnId", fieldHashtable)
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


		''' <summary> Removes the sync logic for member _customerReturn</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCustomerReturn(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			' Passing the StrCustomerReturnId index limits any FK reset to that field. The
			' reference is cleared afterwards, even if it was already Nothing.
			MyBase.PerformDesetupSyncRelatedEntity(Me._customerReturn, New PropertyChangedEventHandler(AddressOf OnCustomerReturnPropertyChanged), "CustomerReturn", Relations.CustomerReturnEntityUsingStrCustomerReturnId, True, signalRelatedEntity, "CustomerReturnDetail", resetFKFields, New Integer() {CInt(CustomerReturnDetailFieldIndex.StrCustomerReturnId)} )
			Me._customerReturn = Nothing
		End Sub

		''' <summary>Will setup the sync logic for member _customerReturn</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCustomerReturn(relatedEntity As IEntity)
			' Assigning the instance already held does nothing. Without this check the current
			' link would be torn down and rebuilt.
			If Not Me._customerReturn Is relatedEntity Then
				' The old header is detached, signalled and its FK field reset before the new one
				' is stored.
				Me.DesetupSyncCustomerReturn(True, True)
				Me._customerReturn = DirectCast(relatedEntity, CustomerReturnEntity)
				' The current already-fetched flag goes along with the new reference. The
				' property-changed handler is subscribed on the new header.
				MyBase.PerformSetupSyncRelatedEntity(Me._customerReturn, New PropertyChangedEventHandler(AddressOf OnCustomerReturnPropertyChanged), "CustomerReturn", Relations.CustomerReturnEntityUsingStrCustomerReturnId, True, Me._alreadyFetchedCustomerReturn, New String() { } )
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">Event arguments which hold the name of the property which changed</param>
		Private Sub OnCustomerReturnPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub

		''' <summary> Removes the sync logic for member _inventoryItem</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncInventoryItem(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			' Passes only the StrProductId index, so resetting FK fields touches only that column.
			MyBase.PerformDesetupSyncRelatedEntity(Me._inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, signalRelatedEntity, "CustomerReturnDetail", resetFKFields, New Integer() {CInt(CustomerReturnDetailFieldIndex.StrProductId)} )
			Me._inventoryItem = Nothing
		End Sub

		''' <summary>Will setup the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncInventoryItem(relatedEntity As IEntity)
			' Re-assigning the same inventory item instance does nothing.
			If Not Me._inventoryItem Is relatedEntity Then
				' Detaches the previous inventory item, signals it and resets StrProductId before
				' the new one is stored.
				Me.DesetupSyncInventoryItem(True, True)
				Me._inventoryItem = DirectCast(relatedEntity, InventoryItemEntity)
				MyBase.PerformSetupSyncRelatedEntity(Me._inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, Me._alreadyFetchedInventoryItem, New String() { } )
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">Event arguments which hold the name of the property which changed</param>
		Private Sub OnInventoryItemPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerReturnId">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="intLineNo">PK value for CustomerReturnDetail which data should be fetched into this CustomerReturnDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList to use for this fetch, or Nothing</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(strCustomerReturnId As String, intLineNo As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim employed As Boolean = False
			Dim dao As IDao
			Try
				Me.OnFetch()
				dao = Me.CreateDAOInstance()
				MyBase.Fields(CInt(CustomerReturnDetailFieldIndex.StrCustomerReturnId)).ForcedCurrentValueWrite(strCustomerReturnId)
				MyBase.Fields(CInt(CustomerReturnDetailFieldIndex.IntLineNo)).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged by the fields ending up in the Fetched state, so a key that
				' matches no row returns False.
				employed = (MyBase.Fields.State = EntityState.Fetched)
			Finally
				' Runs even when the DAO throws. The exception still reaches the caller.
				Me.OnFetchComplete()
			End Try
			Return employed
		End Function

		''' <summary>Creates the DAO instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerReturnDetailDAO()
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerReturnDetailEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As CustomerReturnDetailRelations
			Get
				' A new relations object is built on every access.
				Return New CustomerReturnDetailRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerReturn' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerReturn() As IPrefetchPathElement
			Get
				' Takes element 0 of the relations for "CustomerReturn", which
				' GetRelationsForField always supplies. The path goes from this entity to the
				' header, many-to-one.
				Return New PrefetchPathElement(New CustomerReturnCollection(), DirectCast(GetRelationsForField("CustomerReturn")(0), IEntityRelation), CInt(EntityType.CustomerReturnDetailEntity), CInt(EntityType.CustomerReturnEntity), 0, Nothing, Nothing, Nothing, "CustomerReturn", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'InventoryItem' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement
			Get
				' Element 0 of the "InventoryItem" relations is always present. The path is
				' many-to-one toward the item.
				Return New PrefetchPathElement(New InventoryItemCollection(), DirectCast(GetRelationsForField("InventoryItem")(0), IEntityRelation), CInt(EntityType.CustomerReturnDetailEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity.</summary>
		<Browsable(False), XmlIgnore()>  _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CustomerReturnDetailEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<XmlIgnore(), Browsable(False)>  _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()>  _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity CustomerReturnDetail</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' CntId has no setter in this class, so the value only ever comes from storage.
				Return CInt(GetValue(CInt(CustomerReturnDetailFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>The StrCustomerReturnId property of the Entity CustomerReturnDetail</summary>
		Public Overridable Property StrCustomerReturnId() As String
			Get
				Return CStr(GetValue(CInt(CustomerReturnDetailFieldIndex.StrCustomerReturnId), True))
			End Get
			Set(value As String)
				SetValue(CInt(CustomerReturnDetailFieldIndex.StrCustomerReturnId), value, True)
			End Set
		End Property

		''' <summary>The IntLineNo property of the Entity CustomerReturnDetail</summary>
		Public Overridable Property IntLineNo() As Integer
			Get
				Return CInt(GetValue(CInt(CustomerReturnDetailFieldIndex.IntLineNo), True))
			End Get
			Set(value As Integer)
				SetValue(CInt(CustomerReturnDetailFieldIndex.IntLineNo), value, True)
			End Set
		End Property

		''' <summary>The IntSort property of the Entity CustomerReturnDetail</summary>
		Public Overridable Property IntSort() As Integer
			Get
				Return CInt(GetValue(CInt(CustomerReturnDetailFieldIndex.IntSort), True))
			End Get
			Set(value As Integer)
				SetValue(CInt(CustomerReturnDetailFieldIndex.IntSort), value, True)
			End Set
		End Property

		''' <summary>The StrProductId property of the Entity CustomerReturnDetail</summary>
		Public Overridable Property StrProductId() As String
			Get
				Return CStr(GetValue(CInt(CustomerReturnDetailFieldIndex.StrProductId), True))
			End Get
			Set(value As String)
				SetValue(CInt(CustomerReturnDetailFieldIndex.StrProductId), value, True)
			End Set
		End Property

		''' <summary>The StrUnitAbbreviation property of the Entity CustomerReturnDetail</summary>
		Public Overridable Property StrUnitAbbreviation() As String
			Get
				Return CStr(GetValue(CInt(CustomerReturnDetailFieldIndex.StrUnitAbbreviation), True))
			End Get
			Set(value As String)
				SetValue(CInt(CustomerReturnDetailFieldIndex.StrUnitAbbreviation), value, True)
			End Set
		End Property

		''' <summary>The DecQty property of the Entity CustomerReturnDetail</summary>
		Public Overridable Property DecQty() As Double
			Get
				Return CDbl(GetValue(CInt(CustomerReturnDetailFieldIndex.DecQty), True))
			End Get
			Set(value As Double)
				SetValue(CInt(CustomerReturnDetailFieldIndex.DecQty), value, True)
			End Set
		End Property

		''' <summary>The DecSalesPrice property of the Entity CustomerReturnDetail</summary>
		Public Overridable Property DecSalesPrice() As Double
			Get
				Return CDbl(GetValue(CInt(CustomerReturnDetailFieldIndex.DecSalesPrice), True))
			End Get
			Set(value As Double)
				SetValue(CInt(CustomerReturnDetailFieldIndex.DecSalesPrice), value, True)
			End Set
		End Property

		''' <summary>The DecCostPrice property of the Entity CustomerReturnDetail</summary>
		Public Overridable Property DecCostPrice() As Double
			Get
				Return CDbl(GetValue(CInt(CustomerReturnDetailFieldIndex.DecCostPrice), True))
			End Get
			Set(value As Double)
				SetValue(CInt(CustomerReturnDetailFieldIndex.DecCostPrice), value, True)
			End Set
		End Property

		''' <summary>The DecDiscount property of the Entity CustomerReturnDetail</summary>
		Public Overridable Property DecDiscount() As Double
			Get
				Return CDbl(GetValue(CInt(CustomerReturnDetailFieldIndex.DecDiscount), True))
			End Get
			Set(value As Double)
				SetValue(CInt(CustomerReturnDetailFieldIndex.DecDiscount), value, True)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CustomerReturnEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)>  _
		Public Overridable Property CustomerReturn() As CustomerReturnEntity
			Get
				Return GetSingleCustomerReturn(False)
			End Get
			Set(value As CustomerReturnEntity)
				' During deserialization the link is set up locally, without signalling the
				' related entity.
				If MyBase.IsDeserializing Then
					SetupSyncCustomerReturn(value)
				ElseIf value Is Nothing Then
					If Not _customerReturn Is Nothing Then
						' Unlinking is started from the header's side, under the name this entity
						' has there.
						_customerReturn.UnsetRelatedEntity(Me, "CustomerReturnDetail")
					End If
				ElseIf Not _customerReturn Is value Then
					' Linking is started from the header's side, under the name this entity has
					' there.
					DirectCast(value, IEntity).SetRelatedEntity(Me, "CustomerReturnDetail")
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerReturn. When set to true, CustomerReturn is always refetched from the persistent storage.</summary>
		<Browsable(False)>  _
		Public Property AlwaysFetchCustomerReturn() As Boolean
			Get
				Return _alwaysFetchCustomerReturn
			End Get
			Set(value As Boolean)
				_alwaysFetchCustomerReturn = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property CustomerReturn already has been fetched. Setting this property to false when CustomerReturn has been fetched will set CustomerReturn to Nothing as well.</summary>
		<Browsable(False)>  _
		Public Property AlreadyFetchedCustomerReturn() As Boolean
			Get
				Return _alreadyFetchedCustomerReturn
			End Get
			Set(value As Boolean)
				' Only a True-to-False change drops the reference, so the next read lazy-loads the
				' header again. Setting True leaves the reference as it is.
				If _alreadyFetchedCustomerReturn AndAlso Not value Then
					_customerReturn = Nothing
				End If
				_alreadyFetchedCustomerReturn = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property CustomerReturn is not found in the database. When set to true, CustomerReturn will return a new entity instance if the related entity is not found, otherwise Nothing.</summary>
		<Browsable(False)>  _
		Public Property CustomerReturnReturnsNewIfNotFound() As Boolean
			Get
				Return _customerReturnReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_customerReturnReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'InventoryItemEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)>  _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				Return GetSingleInventoryItem(False)
			End Get
			Set(value As InventoryItemEntity)
				' While deserializing, the inventory item is linked locally without signalling it.
				If MyBase.IsDeserializing Then
					SetupSyncInventoryItem(value)
				ElseIf value Is Nothing Then
					If Not _inventoryItem Is Nothing Then
						' Unlinking is started from the inventory item's side. Setting Nothing
						' when none is held does nothing.
						_inventoryItem.UnsetRelatedEntity(Me, "CustomerReturnDetail")
					End If
				ElseIf Not _inventoryItem Is value Then
					' Linking is started from the inventory item's side. The same instance again
					' is ignored.
					DirectCast(value, IEntity).SetRelatedEntity(Me, "CustomerReturnDetail")
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for InventoryItem. When set to true, InventoryItem is always refetched from the persistent storage.</summary>
		<Browsable(False)>  _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				Return _alwaysFetchInventoryItem
			End Get
			Set(value As Boolean)
				_alwaysFetchInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property InventoryItem already has been fetched. Setting this property to false when InventoryItem has been fetched will set InventoryItem to Nothing as well.</summary>
		<Browsable(False)>  _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				Return _alreadyFetchedInventoryItem
			End Get
			Set(value As Boolean)
				' A True-to-False change drops the inventory item reference, so the next read
				' fetches it again.
				If _alreadyFetchedInventoryItem AndAlso Not value Then
					_inventoryItem = Nothing
				End If
				_alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property InventoryItem is not found in the database. When set to true, InventoryItem will return a new entity instance if the related entity is not found, otherwise Nothing.</summary>
		<Browsable(False)>  _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean
			Get
				Return _inventoryItemReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Browsable(False), XmlIgnore()>  _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<XmlIgnore(), Browsable(False)>  _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False), XmlIgnore()>  _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.CustomerReturnDetailEntity)
			End Get
		End Property
#End Region

	End Class
End Namespace
