Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Data
Imports System.Data.SqlTypes
Imports System.ComponentModel

Namespace EntityClasses
	''' <summary>
	''' Base class for the AuditDetailEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class AuditDetailEntityBase
		Inherits CommonEntityBase

		Private WithEvents _auditMaster As AuditMasterEntity

		Private _alwaysFetchAuditMaster, _alreadyFetchedAuditMaster, _auditMasterReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary> Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' The custom property tables are shared and built once per type, before any instance
			' exists.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary> CTor</summary>
		Public Sub New()
			' Creates an empty new entity with default field values and no database access.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="autoId"></param>
		Public Sub New(ByVal autoId As Integer)
			' Fetches immediately. Check IsNew afterwards to tell whether the row existed.
			Me.InitClassFetch(autoId, Nothing, Nothing)
		end Sub
		''' <summary> CTor</summary>
		''' <param name="autoId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal autoId As Integer, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(autoId, Nothing, prefetchPathToUse)
		end Sub
		''' <summary> CTor</summary>
		''' <param name="autoId"></param>
		''' <param name="validator">The custom validator object for this AuditDetailEntity</param>
		Public Sub New(ByVal autoId As Integer, ByVal validator As IValidator)
			Me.InitClassFetch(autoId, validator, Nothing)
		end Sub

		''' <summary> Protected constructor for deserialization.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context.</param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The master comes back without its event handlers, so AfterSave is hooked up again
			' here.
			_auditMaster = CType(info.GetValue("_auditMaster", GetType(AuditMasterEntity)), AuditMasterEntity)
			If Not _auditMaster Is Nothing Then
				AddHandler _auditMaster.AfterSave, AddressOf OnEntityAfterSave
			End If
			_auditMasterReturnsNewIfNotFound = info.GetBoolean("_auditMasterReturnsNewIfNotFound")
			_alwaysFetchAuditMaster = info.GetBoolean("_alwaysFetchAuditMaster")
			_alreadyFetchedAuditMaster = info.GetBoolean("_alreadyFetchedAuditMaster")

			' Runs after the members are restored, so the fixup sees the deserialized master and
			' flags.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Will perform desync setup on a field which isn't a pk field, and isn't an auto-generated field, if this field is part of a FieldCompareSetPredicate</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, AuditDetailFieldIndex)
				Case AuditDetailFieldIndex.TrxId
					' A changed TrxId no longer matches the held master. The master is told and
					' the reference dropped, but FK fields are not reset, since TrxId already
					' holds the caller's new value.
					Me.DesetupSyncAuditMaster(True, False)
					' Forces the next AuditMaster read to fetch the master for the new TrxId.
					Me._alreadyFetchedAuditMaster = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary> Returns the InheritanceInfoProvider object for the hierarchy this entity is in, currently or by ActualCodeGen design.</summary>
		''' <returns>The InheritanceInfoProvider instance, or nothing if not available.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform fixups related to lazy loaded fk fields after the entity is being read from an xml file.</summary>
		''' <remarks>Either this method, or e.g. DecoupleRelatedEntities() will actually decouple Related entities which were 
		''' uninitialized using lazy loading during the serialization process, so we can assume those relations are uninitialized
		''' ie. null</remarks>
		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, a master present in the data counts as fetched. A missing one is
			' treated as not loaded and will be lazily fetched on first access.
			Me._alreadyFetchedAuditMaster = (Not Me._auditMaster Is Nothing)

		End Sub

		''' <summary> Returns a new IRelationCollection which contains all relations the PredicateExpression elements in this collection
		''' use in the entity's type hierarchy.  The returned collection contains the minimum amount of relations required
		''' which are necessary to perform filtering elements in this hierarchy, and is only different from GetAllRelations, 
		''' if this entity is the root of a TargetPerEntity hierarchy.</summary>
		''' <returns>IRelationCollection with the relations necessary to have filtering in this entity type's hierarchy on all fields used
		''' in the expression objects in this collection.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return AuditDetailEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Returns a new IRelationCollection which contains all relations belonging to a field with the name specified.
		''' </summary>
		''' <returns>IRelationCollection with the relations belonging to a field</returns>
		Public Overloads Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "AuditMaster"
					' Only "AuditMaster" maps to a relation. Any other name returns an empty
					' collection.
					toReturn.Add(AuditDetailEntityBase.Relations.AuditMasterEntityUsingTrxId)

				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toAdd As IEntity = Nothing
			' A detail marked for deletion serializes Nothing for its master, so the master is not
			' carried along with a row that is being removed.
			If Not Me.MarkedForDeletion Then
				toAdd = _auditMaster
			End If
			info.AddValue("_auditMaster", toAdd)
			info.AddValue("_auditMasterReturnsNewIfNotFound", _auditMasterReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAuditMaster", _alwaysFetchAuditMaster)
			info.AddValue("_alreadyFetchedAuditMaster", _alreadyFetchedAuditMaster)
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "AuditMaster"
					_alreadyFetchedAuditMaster = True
					Me.AuditMaster = CType(entity, AuditMasterEntity)
				Case Else
			End Select
		End Sub

		''' <summary> Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "AuditMaster"
					SetupSyncAuditMaster(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary> Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "AuditMaster"
					' The master already started this unlink, so it is not signalled back. TrxId
					' is reset because the link is gone.
					DesetupSyncAuditMaster(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Nothing depends on this entity, so the list is always empty.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			' The master is the only entity this detail depends on. It appears here only when
			' already loaded, since the field is read without a lazy fetch.
			If Not _auditMaster Is Nothing Then
				toReturn.Add(_auditMaster)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity holds no collections, so the list is always empty.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="autoId">PK value for AuditDetail which data should be fetched into this AuditDetail object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal autoId As Integer) As Boolean
			Return FetchUsingPK(autoId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="autoId">PK value for AuditDetail which data should be fetched into this AuditDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal autoId As Integer, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(autoId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="autoId">PK value for AuditDetail which data should be fetched into this AuditDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal autoId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(autoId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="autoId">PK value for AuditDetail which data should be fetched into this AuditDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal autoId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(autoId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Reloads using the current AutoId value, so changing AutoId first loads a different
			' row.
			Return Fetch(Me.AutoId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As AuditDetailFieldIndex) As Boolean
			' Reports whether the value originally read from storage was NULL, not the current
			' value, which may since have been set.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As AuditDetailFieldIndex) As Boolean
			' Checks the current value instead, so a field set after fetching is reported as not
			' null.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New AuditDetailRelations().GetAllRelations()
		End Function


#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' No type-level custom properties are defined, so CustomProperties is an empty,
			' non-null dictionary.
			_customProperties = New Dictionary(Of String, string)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim tmp As Dictionary(Of String, String) = Nothing

			tmp = New Dictionary(Of String, string)()
			' Every field gets its own empty dictionary. The keys must match the property names
			' for lookups by field name to find an entry.
			_fieldsCustomProperties.Add("AutoId", tmp)
			tmp = New Dictionary(Of String, string)()
			_fieldsCustomProperties.Add("SerialNo", tmp)
			tmp = New Dictionary(Of String, string)()
			_fieldsCustomProperties.Add("TrxId", tmp)
			tmp = New Dictionary(Of String, string)()
			_fieldsCustomProperties.Add("FieldName", tmp)
			tmp = New Dictionary(Of String, string)()
			_fieldsCustomProperties.Add("OldValue", tmp)
			tmp = New Dictionary(Of String, string)()
			_fieldsCustomProperties.Add("NewValue", tmp)
			tmp = New Dictionary(Of String, string)()
			_fieldsCustomProperties.Add("ReferenceId", tmp)
			tmp = New Dictionary(Of String, string)()
			_fieldsCustomProperties.Add("TableName", tmp)
			tmp = New Dictionary(Of String, string)()
			_fieldsCustomProperties.Add("TrxType", tmp)
			tmp = New Dictionary(Of String, string)()
			_fieldsCustomProperties.Add("SourceTable", tmp)
		End Sub
#End Region

#Region "Related-entity fetching / removing"
		''' <summary> Removes the sync logic for member _auditMaster</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAuditMaster(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Removes the property-changed handler from the current master. When resetFKFields is
			' True, TrxId is cleared as well. The field is nulled only after that, because the
			' call needs the old reference.
			Me.PerformDesetupSyncRelatedEntity( _auditMaster, New System.ComponentModel.PropertyChangedEventHandler( AddressOf OnAuditMasterPropertyChanged ), "AuditMaster", AuditDetailEntityBase.Relations.AuditMasterEntityUsingTrxId, True, signalRelatedEntity, "AuditDetail", resetFKFields, New Integer() { CInt(AuditDetailFieldIndex.TrxId) } )
			Me._auditMaster = Nothing
		End Sub

		''' <summary> setups the sync logic for member _auditMaster</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAuditMaster(ByVal relatedEntity As IEntity)
			' The identity check keeps a repeated set of the same master from dropping and
			' re-adding its handler and from resetting TrxId.
			If Not _auditMaster Is relatedEntity Then
				' The old master is unlinked with its FK fields reset before the new one is
				' stored, so TrxId never still points at the previous master.
				DesetupSyncAuditMaster(True, True)
				Me._auditMaster = CType(relatedEntity, AuditMasterEntity)
				' The already-fetched flag is passed in. SetRelatedEntityProperty sets it before
				' assigning, so a master delivered by a prefetch counts as loaded.
				Me.PerformSetupSyncRelatedEntity( _auditMaster, New System.ComponentModel.PropertyChangedEventHandler( AddressOf OnAuditMasterPropertyChanged ), "AuditMaster", AuditDetailEntityBase.Relations.AuditMasterEntityUsingTrxId, True, _alreadyFetchedAuditMaster, New String() { })
			End If
		End Sub

		''' <summary> Handles property changed events of an related entity and reacts if required. It will set the foreign key fields and properties of this entity to the key value of the 
		''' related entity when the primary key field of the related entity changes.</summary>
		''' <param name="sender">The object which fired the event.</param>
		''' <param name="e">The event args, containing the name of the property in the related entity which changed.</param>
		Private Sub OnAuditMasterPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No actions defined, do nothing.
			End Select
		End Sub


		''' <summary> Retrieves the related entity of type 'AuditMasterEntity', using a relation of type '1:1'</summary>
		''' <returns>A fetched entity of type 'AuditMasterEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAuditMaster() As AuditMasterEntity
			Return Me.GetSingleAuditMaster(false)
		End Function

		''' <summary> Retrieves the related entity of type 'AuditMasterEntity', using a relation of type '1:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'AuditMasterEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAuditMaster(ByVal forceFetch As Boolean) As AuditMasterEntity
			' Lazy load runs only when no master has been fetched yet, the caller forces it, or
			' AlwaysFetchAuditMaster is set. It is skipped while serializing, deserializing or in
			' design mode, so writing or reading the object graph never queries the database.
			If ( (Not _alreadyFetchedAuditMaster) OrElse forceFetch OrElse _alwaysFetchAuditMaster) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' When this returns False, no query is issued, fetchResult stays False, and the
				' not-found rules below decide what AuditMaster becomes.
				Dim shouldProcessFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(AuditDetailEntityBase.Relations.AuditMasterEntityUsingTrxId)
				Dim db As AuditMasterEntity = New AuditMasterEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(db)
				End If
				Dim fetchResult As Boolean = False
				' A null TrxId is passed as 0 by GetValueOrDefault, so the lookup uses key 0
				' rather than skipping the fetch.
				If shouldProcessFetch Then fetchResult = db.FetchUsingPK( TrxId.GetValueOrDefault() )
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						' Swaps in the instance the active context already holds for this row, so
						' one context keeps a single object per master row.
						db = DirectCast(Me.ActiveContext.Get(db), AuditMasterEntity)
					End If
					Me.AuditMaster = db
				Else
					If _auditMasterReturnsNewIfNotFound Then
						' After a real fetch attempt the empty instance always replaces the old
						' reference. When no fetch ran, it is used only if no master is held, so
						' an existing in-memory master is kept.
						If shouldProcessFetch OrElse ((Not shouldProcessFetch) AndAlso (_auditMaster Is Nothing)) Then
							Me.AuditMaster = db
						End If
					Else
						Me.AuditMaster = Nothing
					End If
				End If
				' Stays False on a miss, so the next read of AuditMaster tries the fetch again
				' rather than trusting the empty placeholder.
				Me._alreadyFetchedAuditMaster = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(db)
				End If
			End If
			' Returns the field, which may be Nothing when nothing was found and
			' AuditMasterReturnsNewIfNotFound is False.
			Return _auditMaster
		End Function

		''' <summary> Performs the actual add to context action for the Internals.AddToContext call. Overrides the base 
		''' implementation to set all related entities in the context as well.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _auditMaster Is Nothing Then
				' The master is placed in the same context as this detail, so both resolve to the
				' same context instances.
				_auditMaster.ActiveContext = Me.ActiveContext
			End If
		End Sub

#End Region


		''' <summary> Inserts the entity in the persistent storage, by calling the Create method of the Data Access Object</summary>
		''' <returns>true if Insert succeeded.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao AS AuditDetailDAO = DirectCast(Me.CreateDAOInstance(), AuditDetailDAO)
			' The insert runs in this entity's current transaction, if any.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Updates the entity's fields to the persistent storage, by calling the Update method of the Data Access Object</summary>
		''' <returns>true if Update succeeded</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao AS AuditDetailDAO = DirectCast(Me.CreateDAOInstance(), AuditDetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Updates the entity's fields with a link to this entity to the persistent storage, by calling the Update method of the Data Access Object</summary>
		''' <returns>True if Update succeeded</returns>
		''' <param name="updateRestriction">The restriction used to verify if the entity field variables still match the situation in the persistent storage.</param>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao AS AuditDetailDAO = DirectCast(Me.CreateDAOInstance(), AuditDetailDAO)
			' The update applies only where updateRestriction still matches the stored row. A
			' non-matching row makes this return False.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes this Entity instance with the default values as specified in the entity model.</summary>
		''' <param name="validatorToUse">The validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()

			Me.Fields = CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse

			' Perform standard actions on empty-init
			Me.InitClassMembers()

			Me.OnInitialized()
		End Sub
		''' <summary>Creates the Fields object for this type, and gives it a object array with always the default values to initialize with.</summary>
		''' <returns>IEntityFields object.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AuditDetailEntity)
		End Function

		''' <summary>Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">Name for the transaction.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary>Creates a new ITypeDefaultValue implementing object which will provide the default values for fields requested from it.</summary>
		''' <returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, in an ordered hierarchy, related to this entity with the filter given. Used by DataSource components.</summary>
		''' <returns>A dictionary which contains the results, keyed on the name of the member holding the data.</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			Dim toReturn As System.Collections.Generic.Dictionary(Of String, Object) = New Dictionary( Of String, Object )()
			' Uses the field, not the property, so this returns Nothing instead of fetching when
			' no master is loaded.
			toReturn.Add( "AuditMaster", _auditMaster )
			Return toReturn
		End Function

		''' <summary>Initializes this instance with the passed in values, except for the Entity fields passed in, which will be
		''' initialized to their default values.</summary>
		''' <param name="autoId"></param>
		''' <param name="validator"></param>
		''' <param name="prefetchPathToUse"></param>
		Protected Overridable Sub InitClassFetch(ByVal autoId As Integer, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()

			Me.Validator = validator
			Me.InitClassMembers()
			Me.Fields = CreateFields()

			' The row is fetched inside the constructor.
			Dim wasSuccesful As Boolean = Fetch(autoId, prefetchPathToUse, Nothing, Nothing)
			' If no row matches autoId, the entity stays new, so a later save inserts instead of
			' updating.
			Me.IsNew = Not wasSuccesful


			Me.OnInitialized()
		End Sub


		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()

			' Initialize any custom member to NULL to make sure no value is present when object is reused from other
			' context
			_auditMaster = Nothing
			' Reset on every init so a reused object starts without a cached master and with the
			' default not-found behaviour.
			_auditMasterReturnsNewIfNotFound = True
			_alwaysFetchAuditMaster = False
			_alreadyFetchedAuditMaster = False

			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Fetches the entity from the persistent storage using the PK given, optionally using the prefetch path specified.</summary>
		''' <param name="autoId">PK value 1 for the entity to fetch</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, can be nothing</param>
		''' <param name="contextToUse">Optional context to use instead of the actual context of the entity. If not used, pass in Nothing (the default).</param>
		''' <param name="excludedIncludedFields">Optional list of fields which have to be updated or which should be updated. See remarks in DataAccessAdapter.FetchEntity()</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal autoId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' The requested key is written into field 0 before the DAO runs, because FetchExisting
			' reads the key from this entity's fields.
			Me.Fields(0).ForcedCurrentValueWrite(autoId)
			Dim wasSuccesful As Boolean=False
			Try
				Me.OnFetch()
		
				Dim dao AS IDao = Me.CreateDAOInstance()
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' A missing row does not throw. It leaves the fields in a state other than
				' Fetched, and the method returns False.
				wasSuccesful = Me.Fields.State=EntityState.Fetched
			Finally
				' OnFetchComplete runs even when the DAO throws, so code hooked into OnFetch
				' always gets its matching completion call.
				Me.OnFetchComplete
			End Try
			return wasSuccesful
		End Function
	
		''' <summary>Creates new DAO instance. Used by DAO factory.</summary>
		''' <returns>IDao instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateAuditDetailDAO()
		End Function

		''' <summary>Creates new factory instance which will produce entity objects of the type of this instance.</summary>
		''' <returns></returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New AuditDetailEntityFactory()
		End Function
		#Region "Class Property Declarations"
		''' <summary>Returns a new relations object for this entity type, which holds its relations to other entities.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.AuditDetailRelations
			Get
				' Returns a new relations object on each call. Callers that hold on to it get
				' their own instance.
				return New RelationClasses.AuditDetailRelations()
			End Get
		End Property
		''' <summary>Returns the custom properties hashtable, used by the entity factory (and its subclasses) to set custom properties into the entity</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property

		
		''' <summary>Returns a prefetch path element which can be used to eagerly fetch the related entities of the type 'AuditMasterEntity' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathAuditMaster() As IPrefetchPathElement
			Get
				' Takes index 0 of GetRelationsForField("AuditMaster"), which holds exactly one
				' relation. Renaming that case in GetRelationsForField would leave this empty.
				Return New PrefetchPathElement(New AuditMasterCollection(), CType(GetRelationsForField("AuditMaster")(0), IEntityRelation), CInt(EntityType.AuditDetailEntity), CInt(EntityType.AuditMasterEntity), 0, Nothing, Nothing, Nothing, "AuditMaster", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The name of the entity represented by this entity class.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "AuditDetailEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				return CustomProperties
			End Get
		End Property

		''' <summary>The custom Properties hashtable per field of the FieldsCustomProperties member. Is a hashtable per field, containing the customproperty values keyed on th</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of string, Dictionary(Of string, string))
			Get
				return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom Properties hashtable per field of the FieldsCustomProperties member for the type of this entity instance.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of string, Dictionary(Of string, string))
			Get
				return FieldsCustomProperties
			End Get
		End Property
		''' <summary>AutoId property of the Entity AuditDetail<br/><br/></summary>
		Public Overridable Property AutoId() As Integer
			Get
				Return CType(Me.GetValue(CInt(AuditDetailFieldIndex.AutoId), True), Integer)
			End Get
			Set
				Me.SetValue(CInt(AuditDetailFieldIndex.AutoId), value, True)
			End Set
		End Property
		''' <summary>SerialNo property of the Entity AuditDetail<br/><br/></summary>
		Public Overridable Property SerialNo() As String
			Get
				Return CType(Me.GetValue(CInt(AuditDetailFieldIndex.SerialNo), True), String)
			End Get
			Set
				Me.SetValue(CInt(AuditDetailFieldIndex.SerialNo), value, True)
			End Set
		End Property
		''' <summary>TrxId property of the Entity AuditDetail<br/><br/></summary>
		Public Overridable Property TrxId() As Nullable(Of Integer)
			Get
				' GetValue with False returns Nothing for a null column, and that maps to an empty
				' Nullable here instead of a cast failure.
				Dim l As Object = Me.GetValue(CInt(AuditDetailFieldIndex.TrxId), False)
				If l Is Nothing Then
					Return Nothing
				else
					Return CType(l, Nullable(Of Integer))
				end if
			End Get
			Set
				Me.SetValue(CInt(AuditDetailFieldIndex.TrxId), value, True)
			End Set
		End Property
		''' <summary>FieldName property of the Entity AuditDetail<br/><br/></summary>
		Public Overridable Property FieldName() As String
			Get
				Return CType(Me.GetValue(CInt(AuditDetailFieldIndex.FieldName), True), String)
			End Get
			Set
				Me.SetValue(CInt(AuditDetailFieldIndex.FieldName), value, True)
			End Set
		End Property
		''' <summary>OldValue property of the Entity AuditDetail<br/><br/></summary>
		Public Overridable Property OldValue() As String
			Get
				Return CType(Me.GetValue(CInt(AuditDetailFieldIndex.OldValue), True), String)
			End Get
			Set
				Me.SetValue(CInt(AuditDetailFieldIndex.OldValue), value, True)
			End Set
		End Property
		''' <summary>NewValue property of the Entity AuditDetail<br/><br/></summary>
		Public Overridable Property NewValue() As String
			Get
				Return CType(Me.GetValue(CInt(AuditDetailFieldIndex.NewValue), True), String)
			End Get
			Set
				Me.SetValue(CInt(AuditDetailFieldIndex.NewValue), value, True)
			End Set
		End Property
		''' <summary>ReferenceId property of the Entity AuditDetail<br/><br/></summary>
		Public Overridable Property ReferenceId() As Nullable(Of Integer)
			Get
				' Same null handling as TrxId: a null ReferenceId reads back as an empty Nullable.
				Dim l As Object = Me.GetValue(CInt(AuditDetailFieldIndex.ReferenceId), False)
				If l Is Nothing Then
					Return Nothing
				else
					Return CType(l, Nullable(Of Integer))
				end if
			End Get
			Set
				Me.SetValue(CInt(AuditDetailFieldIndex.ReferenceId), value, True)
			End Set
		End Property
		''' <summary>TableName property of the Entity AuditDetail<br/><br/></summary>
		Public Overridable Property TableName() As String
			Get
				Return CType(Me.GetValue(CInt(AuditDetailFieldIndex.TableName), True), String)
			End Get
			Set
				Me.SetValue(CInt(AuditDetailFieldIndex.TableName), value, True)
			End Set
		End Property
		''' <summary>TrxType property of the Entity AuditDetail<br/><br/></summary>
		Public Overridable Property TrxType() As Integer
			Get
				Return CType(Me.GetValue(CInt(AuditDetailFieldIndex.TrxType), True), Integer)
			End Get
			Set
				Me.SetValue(CInt(AuditDetailFieldIndex.TrxType), value, True)
			End Set
		End Property
		''' <summary>SourceTable property of the Entity AuditDetail<br/><br/></summary>
		Public Overridable Property SourceTable() As String
			Get
				Return CType(Me.GetValue(CInt(AuditDetailFieldIndex.SourceTable), True), String)
			End Get
			Set
				Me.SetValue(CInt(AuditDetailFieldIndex.SourceTable), value, True)
			End Set
		End Property

		''' <summary>Gets the AuditMasterEntity instance related to this entity using a relation of type '1:1', or, if the related entity reference contains no 
		''' value yet, it will Fetch the entity from the persistent storage, using the 
		''' foreign key field in this entity. </summary>
		''' <remarks>If the foreign key field which points to the related entity is NOT Nullable, and the field contains NULL, a new instance of AuditMasterEntity 
		''' will be created and returned, without fetching anything from the persistent storage. If the field is NULL and is not Nullable, and the relation is not 1:1 but m:1, this can't be the case,
		''' as in that case the field which is NULL could be saved, manipulated and then re-saved, violating the m:1 constraint.</remarks>
		<Browsable(False)> _
		Public Overridable Property AuditMaster() As AuditMasterEntity
			Get
				' The actual fetch occurs within the frame for the Related Entity (_auditMaster)
				Return Me.GetSingleAuditMaster(False)
			End Get
			Set
				' While deserializing, the link is wired straight to the field. Otherwise every
				' change goes through the master's SetRelatedEntity/UnsetRelatedEntity under the
				' name "AuditDetail" instead of setting _auditMaster here.
				If Me.IsDeserializing Then
					Me.SetupSyncAuditMaster(value)
				Else
					If value Is Nothing Then
						If Not _auditMaster Is Nothing Then
							_auditMaster.UnsetRelatedEntity(Me, "AuditDetail")
						End If
					Else
						' Assigning the same instance again does nothing, so no unlink and relink
						' cycle occurs.
						If Not _auditMaster Is value Then
							CType( value, IEntity ).SetRelatedEntity( Me, "AuditDetail" )
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAuditMaster() As Boolean
			Get
				Return _alwaysFetchAuditMaster
			End Get
			Set
				_alwaysFetchAuditMaster = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAuditMaster() As Boolean
			Get
				Return _alreadyFetchedAuditMaster
			End Get
			Set
				' Turning the flag from True to False drops the held master, so the next read
				' refetches it from the database.
				If  _alreadyFetchedAuditMaster AndAlso Not value Then
					Me._auditMaster = Nothing
				End If
				_alreadyFetchedAuditMaster = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AuditMasterReturnsNewIfNotFound() As Boolean
			Get
				Return _auditMasterReturnsNewIfNotFound
			End Get
			Set
				_auditMasterReturnsNewIfNotFound = value
			End Set
		End Property

		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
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
				Return CInt(EntityType.AuditDetailEntity)
			End Get
		End Property

		#End Region
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Must match the "AuditMaster" strings used in the Select Case blocks and in
			''' GetRelatedData.
			''' </summary>
			Public Shared Readonly AuditMaster As String = "AuditMaster"
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
