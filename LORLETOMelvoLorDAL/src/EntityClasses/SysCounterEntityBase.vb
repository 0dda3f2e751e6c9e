Option Strict On
Option Explicit On
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the SysCounterEntity Entity Type
	''' </summary>
	<Serializable()> _
	Public MustInherit Class SysCounterEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' This is shared by every instance and every derived class. It is filled once by the
		''' shared constructor, and later changes are seen everywhere.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary>
		''' Keys are property names and each value is that field's own dictionary. It is shared and
		''' filled once, like the dictionary above.
		''' </summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class, but is also
		''' executed before static methods are called on this class by other static methods of DerivedEntityClasses</summary>
		shared Sub New()
			' The shared constructor runs before first use of the type, so CustomProperties and
			' FieldsCustomProperties are never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub 

		''' <summary> CTor</summary>
		Public Sub New()

			' This starts a new, unsaved entity with no validator.
			Me.InitClassEmpty(nothing)

		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal strCounter As System.String)


				' This constructor queries storage at once. A missing row gives a new entity, not
				' an exception.
				Me.InitClassFetch(strCounter, nothing, nothing)

		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal strCounter As System.String, ByVal prefetchPathToUse As IPrefetchPath)

			' This fetches with the given prefetch path and no validator.
			Me.InitClassFetch(strCounter, Nothing, prefetchPathToUse)

		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal strCounter As System.String, Byval validator As IValidator)

			' This fetches with the given validator and no prefetch path.
			Me.InitClassFetch(strCounter, validator, nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base constructor restores the field data first. FixupDeserialization below needs
			' that state, so the order must stay.
			MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())


			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructorCleanup
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Performs setup of internal Desyncing logic when the PK of this entity is set to a new value.</summary>
		''' <param name="fieldIndex">Index of the FK field used in the FK constraint between this entity and the related entity</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
				Dim pkFieldTyped As SysCounterFieldIndex = CType(fieldIndex,SysCounterFieldIndex)

			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			' __LLBLGENPRO_USER_CODE_REGION_START PerformDesyncSetupFKFieldChange - extra code


			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Creates new instance of InheritanceInfoProviderBase descendant responsible for providing inheritance information for 
		'''  the this Entity or its subtypes.</summary>
		''' <returns>new IInheritanceInfoProvider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			' The same provider instance is returned for every entity.
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Performs post-deserialization initializations for recently added Many-to-X related entities.</summary>
		''' <remarks>Only operates on related entities which are Not (yet) persisted.</remarks>
		''' <remarks>When this Entity is deserialized after a Fetch, related entities are deserialized and fixed up in the Context or with a Transaction's related 
		'''  entities. However, related entities which are added since the last Fetch or Save (which is the scope of serialization of this Entity), which are Not yet 
		'''  persisted, are not fixed up with a deserialized transaction: they are re-created from scratch without transaction and context. This can result in broken
		'''  relations, for example. This method fixes these new entities which are not persisted yet (it takes care of the non-new entities).</remarks>
		Protected Overrides Sub PostReadXmlFixups()
			' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixups

			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Gets the relations the entity has with other entities in an array and matches them with their FieldIndex value, indicating the FK in this
		'''  entity which represents the other entity's PK.</summary>
		''' <param name="fieldName">The field for which the relations have to be retrieved.</param>
		''' <returns>Matching RelationCollection or empty collection if there is no match.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			' The instance method defers to the shared version, so both give the same result for a
			' name.
			Return SysCounterEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relations the entity has with other entities for the field passed in.</summary>
		''' <returns>Matching RelationCollection or empty collection if there is no match.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			' __LLBLGENPRO_USER_CODE_REGION_START GetRelationsForField
			Dim toReturn As RelationCollection = new RelationCollection()
			' This entity has no relations, so every field name, Nothing included, falls through
			' to Case Else.
			Select Case fieldName
				Case Else
			End Select	

			' This is always an empty collection, never Nothing, so callers can enumerate it
			' without a check.
			Return toReturn
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function
		
	
#Region "ISerializable Members"

		''' <summary>Will be called from the GetObjectData method just before this instance is serialized. Override this method to prepare it for serialization</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim relatedEntity As IEntity
			Dim collection As IEntityCollection = Nothing
			relatedEntity = Nothing

			' The base class writes the fields. This entity adds no related members of its own.
			MyBase.GetObjectData(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
#End Region

#Region "NotifyPropertyChanged related methods"
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' __LLBLGENPRO_USER_CODE_REGION_START NotifyPropertyChanged_SetRelatedEntityProperty CUSTOM CODE
			' __LLBLGENPRO_USER_CODE_REGION_END

			Select Case propertyName
				' With no related entities, every property name is ignored here.
				Case Else
			End Select
		End Sub
#End Region

#Region "RelationHandlers"
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' __LLBLGENPRO_USER_CODE_REGION_START SetRelatedEntity
			Select Case fieldName
				' No relation names exist, so setting a related entity has no effect on this
				' entity.
				Case Else
			End Select
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Unsets the internal member variable which is referring to the passed entity instance, related through the relationname they both have
		''' the PK/FK field mapping for. If signalRelatedEntityManyToOne is set, it will also remove this entity from the INVERSE collection in the
		''' passed related id.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' __LLBLGENPRO_USER_CODE_REGION_START SyncNavigatorMembers CUSTOM CODE
			' __LLBLGENPRO_USER_CODE_REGION_END

			Select Case fieldName
				' Likewise, unsetting is a no-op for any name, and signalRelatedEntityManyToOne is
				' never acted on.
				Case Else
			End Select
		End Sub
#End Region

#Region "Related Entity retrieval functions"

		''' <summary>Collects all IEntity instances held by this IEntity which are related to it, and which have to be persisted. This means, currently 
		'''  only new related entities.</summary>
		''' <returns>List of IEntity objects which have to be saved before this entity can be persisted.</returns>
		''' <remarks>If during the save action one-to-one relations are present, two passes have to be made performing the save: 1) only process the one-to-one
		''' pk fk related entities and 2) only process the other related entities. The fetch logic in the governing dao will set the fk fields of the current entity
		''' 1 times; once before it is saved. Therefore as the situation can occur that the current entity is depending on key values generated with its own dependent
		''' entities (e.g. In situations with a grand-child -> child -> parent where child holds a pk/fk field for the parent and the grand-child holds a pk/fk for the
		''' child, when the grand-child is saved, it gets the parent key value from the child on save. If the grand-child is then modified with the newly saved child object
		''' it has to be refetched to update it with the possible new parent key value it gets after the child is saved. This refetch can be deferred until the moment
		''' the parent is saved. Then as last step the updated grand-child can be saved, before the 'parent'-save sequence ends.</remarks> 
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This is always empty, so no other entity has to be saved before a counter.
			Dim toReturn As New List(Of IEntity)()

			' __LLBLGENPRO_USER_CODE_REGION_START GetDependingRelatedEntities

			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Collects all IEntity instances held by this IEntity which are related to it, and which depend on this entity. This means, currently 
		'''  all entities which are non-new and related, and all new entities with a non-new PK, related to it.</summary>
		''' <returns>List of IEntity objects which are depending on this entity for their persistence.</returns>
		''' <remarks>If during the save action one-to-one relations are present, two passes have to be made performing the save: 1) only process the one-to-one
		''' pk fk related entities and 2) only process the other related entities. The fetch logic in the governing dao will set the fk fields of the current entity
		''' 1 times; once before it is saved. Therefore as the situation can occur that the current entity is depending on key values generated with its own dependent
		''' entities (e.g. In situations with a grand-child -> child -> parent where child holds a pk/fk field for the parent and the grand-child holds a pk/fk for the
		''' child, when the grand-child is saved, it gets the parent key value from the child on save. If the grand-child is then modified with the newly saved child object
		''' it has to be refetched to update it with the possible new parent key value it gets after the child is saved. This refetch can be deferred until the moment
		''' the parent is saved. Then as last step the updated grand-child can be saved, before the 'parent'-save sequence ends.</remarks> 
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' This is always empty, so saving a counter never cascades to other entities.
			Dim toReturn As New List(Of IEntity)()

			' __LLBLGENPRO_USER_CODE_REGION_START GetDependentRelatedEntities

			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Collects all IEntityCollection instances held by this IEntity instance which have to be saved after the entity is saved. From all 
		'''  directly and indirectly related entities it collects those collections which contain entities which are related using a many-to-many
		'''  relation, and will therefore require processing after this entity is saved.</summary>
		''' <returns>List of IEntityCollection instances which will require processing after entity save.</returns>
		''' <remarks>If during the save action one-to-one relations are present, two passes have to be made performing the save: 1) only process the one-to-one
		''' pk fk related entities and 2) only process the other related entities. The fetch logic in the governing dao will set the fk fields of the current entity
		''' 1 times; once before it is saved. Therefore as the situation can occur that the current entity is depending on key values generated with its own dependent
		''' entities (e.g. In situations with a grand-child -> child -> parent where child holds a pk/fk field for the parent and the grand-child holds a pk/fk for the
		''' child, when the grand-child is saved, it gets the parent key value from the child on save. If the grand-child is then modified with the newly saved child object
		''' it has to be refetched to update it with the possible new parent key value it gets after the child is saved. This refetch can be deferred until the moment
		''' the parent is saved. Then as last step the updated grand-child can be saved, before the 'parent'-save sequence ends.</remarks> 
		public overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This is always empty, so there is no many-to-many work after a save.
			Dim toReturn As New List(of IEntityCollection)()

			' __LLBLGENPRO_USER_CODE_REGION_START GetMemberEntityCollections

			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

#End Region			

		''' <summary>
		''' Retrieves the entity using a constructed key.
		''' </summary>
		''' <param name="strCounter">PK value for SysCounter which data should be fetched into this SysCounter object</param>
		''' <returns> True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCounter As System.String) As Boolean
			' The key-only overload forwards to the four-argument form with no prefetch path,
			' context or field list.
			return FetchUsingPK( strCounter, nothing, nothing, nothing )
		End Function

		''' <summary>
		''' Retrieves the entity using a constructed key.
		''' </summary>
		''' <remarks>The entity will be updated with values retrieved from the persistent storage.</remarks>
		''' <param name="strCounter">PK value for SysCounter which data should be fetched into this SysCounter object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching, if any.</param>
		''' <returns> True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCounter As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This forwards with an empty context and no field list.
			return FetchUsingPK( strCounter, prefetchPathToUse, nothing, nothing )
		End Function

		''' <summary>
		''' Retrieves the entity using a constructed key.
		''' </summary>
		''' <remarks>The entity will be updated with values retrieved from the persistent storage.</remarks>.
		''' <param name="strCounter">PK value for SysCounter which data should be fetched into this SysCounter object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching, if any.</param>
		''' <param name="contextToUse">Context to use for fetch, if any.</param>
		''' <returns> True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCounter As System.String, Byval prefetchPathToUse As IPrefetchPath, Byval contextToUse As Context) As Boolean
			' Nothing is passed as the field list, so no exclude/include list is supplied for this
			' fetch.
			return Fetch( strCounter, prefetchPathToUse, contextToUse, nothing )
		End Function

		''' <summary>
		''' Retrieves the entity using a constructed key.
		''' </summary>
		''' <remarks>The entity will be updated with values retrieved from the persistent storage.</remarks>
		''' <param name="strCounter">PK value for SysCounter which data should be fetched into this SysCounter object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching, if any.</param>
		''' <param name="contextToUse">Context to use for fetch, if any.</param>
		''' <param name="excludedIncludedFields">ExcludeIncludeFieldsList instance to use for the fetch. Will override any previously set excluded/included field list</param>
		''' <returns> True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCounter As System.String, ByVal prefetchPathToUse As IPrefetchPath, Byval contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			return Fetch( strCounter, prefetchPathToUse, contextToUse, excludedIncludedFields )			
		End Function

		''' <summary>Refetches the contents of this entity and will discard any changes made to the contents of this entity so far.</summary>
		''' <remarks>If the entity is new, Refetch will fail and return false. If the refetch fails because the entity is no longer in the database, IsNew will return
		''' true afterwards, the primary key field(s) will be reset to their default values and the row state will become New afterwards so a next save action will re-insert
		''' the entity's data. <br/><br/>If the row state indicates the entity has changes and the refetch succeeded, all
		''' changes will be discarded and replaced with the data in the database.</remarks>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' This uses the current value of StrCounter, not the value it was fetched with. After
			' an unsaved change to the key, Refetch loads the row for the new key.
			Return Fetch(StrCounter, nothing, nothing, nothing)
		End Function
		
		''' <summary>Tests original field value for the field passed to be null</summary>
		''' <returns>true if the original field value of the fieldIndex field is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As SysCounterFieldIndex) As Boolean
			' This reads the field object's IsNull flag rather than calling the current-value
			' check used by TestCurrentFieldValueForNull.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function
		
		''' <summary>Tests current field value for the field passed to be null</summary>
		''' <returns>true if the current field value of the fieldIndex field is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As SysCounterFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
		
		''' <summary>Retrieves all related entities having a relation of type 'one-to-one' with this entity. It also takes care of inverse relations. </summary>
		''' <returns>List of related entities</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on each call.
			Return (new SysCounterRelations()).GetAllRelations()
		End Function	
		
		''' <summary>Adds any internal autoIncrementing columns to the fieldlist passed in for the insert query. Called in InsertEntity().</summary>
		''' <remarks>This method will be overrided in a derived typed entity, as in the typed entity the identity field is known.</remarks>
		Protected Overrides Sub AddInternalsToContext()
		End Sub
		
		''' <summary>
		''' Saves the current entity to the persistent storage, using InsertEntity() and the save context <paramref name="contextToUse"/>.
		''' </summary>
		''' <exception cref="NotSupportedException">Thrown if this entity's type doesn't support an insert action (e.g. Inheritance)</exception>
		Protected Overrides Function InsertEntity() As Boolean
			' CreateDAOInstance returns IDao. If a derived class returns a DAO that is not a
			' SysCounterDAO, this cast throws InvalidCastException.
			Dim dao As SysCounterDAO : dao = CType(Me.CreateDAOInstance(), SysCounterDAO)
			' The entity's Transaction is passed along, so the insert joins that transaction when
			' one is set.
			return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>
		''' Saves the current entity's changes to the persistent storage, using UpdateEntity() and the save context <paramref name="contextToUse"/>. 
		''' </summary>
		''' <exception cref="NotSupportedException">Thrown if this entity's type doesn't support an update action (e.g. Inheritance)</exception>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As SysCounterDAO : dao = CType(Me.CreateDAOInstance(), SysCounterDAO)
			' This uses the same transaction as the insert path, so an update and other saves in
			' that transaction commit or roll back together.
			return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function
		
		''' <summary>
		''' Updates the current, modified entity into the persistent storage using the save context. A filter is supplied in <paramref name="updateRestriction"/>
		''' to limit the amount of rows affected. 
		''' </summary>
		''' <param name="updateRestriction">The restriction to apply so only a subset of all entities in the database will be updated by this action.</param>
		''' <exception cref="NotSupportedException">Thrown if this entity's type doesn't support an update action (e.g. Inheritance)</exception>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As SysCounterDAO : dao = CType(Me.CreateDAOInstance(), SysCounterDAO)
			' The restriction is an extra filter on the update, on top of the key, and limits
			' which rows may change.
			return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">The validator to use.</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			' OnInitializing must run before Fields exists, so handlers cannot read field values
			' yet.
			OnInitializing()
			Me.Fields = CreateFields()
			' IsNew is forced to True, so the first save of an empty entity inserts.
			Me.IsNew = True

			' The validator may be Nothing, as the parameterless constructor passes it.
			Me.Validator = validatorToUse

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_Remove
			' __LLBLGENPRO_USER_CODE_REGION_END

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			InitClassMembers()
			' OnInitialized runs last, after fields, validator and members are in place.
			OnInitialized()
		End Sub
		
		''' <summary> Creates all the entity fields object.</summary>
		''' <remarks>Is affected by polymorphic behavior.</remarks>
		Protected overridable Function CreateFields() As IEntityFields 
			' This is overridable so a derived type can supply a different field set.
			' InitClassEmpty and InitClassFetch both go through it.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.SysCounterEntity)
		End Function

		''' <summary>Creates the transaction object to use for this entity</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name for the transaction.</param>
		''' <remarks>Only called when a entity specific transaction is requested.</remarks>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As System.String) As ITransaction
			' Each call creates a separate transaction with the given isolation level.
			Return new Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates a new TypeDefaultValueProvider instance </summary>
		''' <returns>Ready to use ITypeDefaultValueProvider instance</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' A new provider is built per call.
			Return new TypeDefaultValue()
		End Function

		''' <summary>Derived classes have to override this method to fill elements in the dictionary they passed to base class: CommonEntityBase. 
		''' Principaly these are the related entities of this entity. If no related entities are specified in the entity (it has no relationships with other
		''' entities) then you don't have to override. Elements of Keys in the relatedData parameter have to be set to 'true' if the corresponding entity is a) of 
		''' a Many-to-One relationship and the fetch logic has fetched the entity, not resulting in a NotFound state. Elements in the keys have to be set to 
		''' false otherwise.</summary>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			' This is always empty, as the entity has no related data to report.
			Dim toReturn As new Dictionary(Of String, Object)()
			Return toReturn
		End Function

		''' <summary>
		''' Initializes the class with the data of the entity having the passed in PK value, using the governing Dao instance.
		''' </summary>
		''' <param name="strCounter">PK value for SysCounter which data should be fetched into this SysCounter object</param>
		''' <param name="validator">The validator object for this SysCounterEntity object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching, if any.</param>
		Protected Overridable Sub InitClassFetch(ByVal strCounter As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' OnInitializing runs first and OnInitialized last, so handlers of the latter see the
			' loaded data and the final IsNew value.
			OnInitializing()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch_AdditionalFinalInit
			' __LLBLGENPRO_USER_CODE_REGION_END


			Me.Validator = validator
			' Here members and dependency injection are set up before Fields is created and
			' fetched. InitClassEmpty does the same steps after Fields is created, so injected
			' code must not rely on Fields in the fetch path.
			InitClassMembers()

			' Fields must exist before Fetch writes the key into them. Creating them after the
			' fetch would discard the loaded values.
			Me.Fields = CreateFields()
			Dim wasSuccesful As Boolean : wasSuccesful = Fetch(strCounter, prefetchPathToUse, nothing, nothing)
			' A key with no row leaves the entity new. A later save then goes through InsertEntity
			' rather than UpdateEntity, and constructing with an unknown key raises no error.
			Me.IsNew = Not (wasSuccesful)
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitialized()

		End Sub

		''' <summary>Initializes the MemberCollections and Related Entities member Collections/Entities.</summary>
		Private Sub InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets up the custom properties hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries are replaced, not cleared. Any reference taken before this call
			' would keep the old instance.
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()
			
			' A fresh dictionary is created per field before each Add. Reusing one instance would
			' make all fields share the same custom properties. Each name may be added only once:
			' a duplicate key makes Dictionary.Add throw and fails the shared constructor.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' __LLBLGENPRO_USER_CODE_REGION_START CustomHashtableSetup
			' __LLBLGENPRO_USER_CODE_REGION_END
			

			' CntId property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupCntId
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("CntId", fieldHashtable)

			' IntFiscalYear property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupIntFiscalYear
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)

			' StrCounter property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupStrCounter
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("StrCounter", fieldHashtable)

			' StrStandardPrefix property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupStrStandardPrefix
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("StrStandardPrefix", fieldHashtable)

			' StrFormat property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupStrFormat
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("StrFormat", fieldHashtable)

			' StrPrefix property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupStrPrefix
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("StrPrefix", fieldHashtable)

			' IntStartNo property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupIntStartNo
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("IntStartNo", fieldHashtable)

			' IntCurrentNo property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupIntCurrentNo
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("IntCurrentNo", fieldHashtable)

			' StrSuffix property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupStrSuffix
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("StrSuffix", fieldHashtable)

			' StrFormattedCounter property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupStrFormattedCounter
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("StrFormattedCounter", fieldHashtable)

			' StrLocationId property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupStrLocationId
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("StrLocationId", fieldHashtable)

			' StrEmployeeId property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupStrEmployeeId
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("StrEmployeeId", fieldHashtable)

			' DtmLockedDateEntered property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupDtmLockedDateEntered
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("DtmLockedDateEntered", fieldHashtable)

			' StrLockedUserName property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupStrLockedUserName
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("StrLockedUserName", fieldHashtable)

			' StrLockedTerminalName property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupStrLockedTerminalName
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("StrLockedTerminalName", fieldHashtable)

			' GuidLock property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupGuidLock
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("GuidLock", fieldHashtable)

			' BlnTransaction property 
			fieldHashtable = new Dictionary(Of String, String)()
			' __LLBLGENPRO_USER_CODE_REGION_START FieldHashtableSetupBlnTransaction
			' __LLBLGENPRO_USER_CODE_REGION_END
			_fieldsCustomProperties.Add("BlnTransaction", fieldHashtable)

		End Sub

		''' <summary> Fetches the the entity from the persistent storage, using the PK value passed in.</summary>
		Private Function Fetch(ByVal strCounter As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean 
			' VB initialises this to False, and only the state check sets it, so any path that
			' skips that check can never report success.
			Dim wasSuccesful As Boolean
			Try
				OnFetch()

				Dim dao As IDao : dao = CreateDAOInstance()
				' __LLBLGENPRO_USER_CODE_REGION_START CustomFetchMethodPreHandling
				' __LLBLGENPRO_USER_CODE_REGION_END	
					Me.Fields(2).ForcedCurrentValueWrite(strCounter)
							
				' FetchExisting looks the row up by the key written into field index 2 just above.
				' That index is hard-coded and not taken from SysCounterFieldIndex, so it has to
				' stay the StrCounter slot if the field order ever changes.
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)


				' __LLBLGENPRO_USER_CODE_REGION_START CustomFetchMethodPostHandling
				' __LLBLGENPRO_USER_CODE_REGION_END	
				' __LLBLGENPRO_USER_CODE_REGION_START FetchMethodWasSuccesfulTrueOnly
				wasSuccesful = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
				' __LLBLGENPRO_USER_CODE_REGION_END
			Finally
				' OnFetchComplete runs in Finally, so it always pairs with the OnFetch call above,
				' even when the DAO throws.
				OnFetchComplete()
			End Try
			' A key with no matching row returns False because the field state is not Fetched. An
			' exception from the DAO is not turned into False: it propagates after the Finally
			' block has run.
			return wasSuccesful
		End Function

		''' <summary>Creates the Dao instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Every DAO use in this class, whether fetch, insert or update, goes through this
			' factory method.
			return DAOFactory.CreateSysCounterDAO()
		End Function

		''' <summary>Creates a new entity factory instance</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' A new factory is returned on each call.
			Return New SysCounterEntityFactory()
		End Function

		''' <summary>Gets the relations object with the references to other entities. (as we're in the base class here, we're returning empty relation collections. </summary>
		''' <returns>Empty relations object.</returns>
		Public Shared ReadOnly Property Relations() As SysCounterRelations
			Get
				' A new, empty relations object is built on each access.
				Return New SysCounterRelations()
			End Get
		End Property
	
		''' <summary>Returns a dictionary which contains custom properties.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' The shared instance is returned itself, not a copy, so changes affect all
				' instances.
				Return _customProperties
			End Get
		End Property

		''' <summary> The name of this entity type.</summary>
		<Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' This name string is what the entity reports as its type name. Renaming the class
				' does not change it.
				Return "SysCounterEntity"
			End Get
		End Property
		''' <summary> The custom properties for the type of this entity instance.</summary>
		<Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' Every instance returns the same shared dictionary.
				Return SysCounterEntityBase.CustomProperties
			End Get
		End Property

		''' <summary>Returns a dictionary which contains per field a second dictionary of custom properties.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This returns the shared instance, not a copy.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Dictionary with per field (key) a collection of custom properties (value) for the entity of this type</summary>
		<XmlIgnore()> _
		<Browsable(false)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This is the same shared dictionary for every instance.
				Return SysCounterEntityBase.FieldsCustomProperties
			End Get
		End Property

#Region "Custom Entity code"
		Public Overridable ReadOnly Property CntId As System.Int32
			Get
				' CntId has no setter, so this class never writes it. A null comes back as the
				' Int32 default, 0.
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.CntId), true), System.Int32)
			End Get
		End Property
		Public Overridable Property IntFiscalYear As System.Nullable(Of System.Int32)
			Get
				' Passing false lets a database null come back as Nothing, so the Nullable
				' property can report "no value" instead of 0.
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.IntFiscalYear), false), System.Nullable(Of System.Int32))
			End Get
			Set(ByVal value As System.Nullable(Of System.Int32))
				MyBase.SetValue(CInt(SysCounterFieldIndex.IntFiscalYear), value, True)
			End Set
		End Property
		''' <summary>
		''' StrCounter is the key that Fetch and Refetch use, so changing it retargets both.
		''' </summary>
		Public Overridable Property StrCounter As System.String
			Get
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.StrCounter), true), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(SysCounterFieldIndex.StrCounter), value, True)
			End Set
		End Property
		Public Overridable Property StrStandardPrefix As System.String
			Get
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.StrStandardPrefix), true), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(SysCounterFieldIndex.StrStandardPrefix), value, True)
			End Set
		End Property
		Public Overridable Property StrFormat As System.String
			Get
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.StrFormat), true), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(SysCounterFieldIndex.StrFormat), value, True)
			End Set
		End Property
		Public Overridable Property StrPrefix As System.String
			Get
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.StrPrefix), true), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(SysCounterFieldIndex.StrPrefix), value, True)
			End Set
		End Property
		Public Overridable Property IntStartNo As System.Int32
			Get
				' Passing true returns the type default for a null field, so a null start number
				' reads as 0 and cannot be told apart from a stored 0.
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.IntStartNo), true), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				MyBase.SetValue(CInt(SysCounterFieldIndex.IntStartNo), value, True)
			End Set
		End Property
		Public Overridable Property IntCurrentNo As System.Int32
			Get
				' A null current number also reads as 0 here. Nothing in this class advances the
				' value: callers set it and save.
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.IntCurrentNo), true), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				MyBase.SetValue(CInt(SysCounterFieldIndex.IntCurrentNo), value, True)
			End Set
		End Property
		Public Overridable Property StrSuffix As System.String
			Get
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.StrSuffix), true), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(SysCounterFieldIndex.StrSuffix), value, True)
			End Set
		End Property
		Public Overridable Property StrFormattedCounter As System.String
			Get
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.StrFormattedCounter), true), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(SysCounterFieldIndex.StrFormattedCounter), value, True)
			End Set
		End Property
		Public Overridable Property StrLocationId As System.String
			Get
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.StrLocationId), true), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(SysCounterFieldIndex.StrLocationId), value, True)
			End Set
		End Property
		Public Overridable Property StrEmployeeId As System.String
			Get
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.StrEmployeeId), true), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(SysCounterFieldIndex.StrEmployeeId), value, True)
			End Set
		End Property
		Public Overridable Property DtmLockedDateEntered As System.Nullable(Of System.DateTime)
			Get
				' Passing false here lets an unset lock date come back as Nothing rather than
				' DateTime.MinValue.
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.DtmLockedDateEntered), false), System.Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				MyBase.SetValue(CInt(SysCounterFieldIndex.DtmLockedDateEntered), value, True)
			End Set
		End Property
		Public Overridable Property StrLockedUserName As System.String
			Get
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.StrLockedUserName), true), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(SysCounterFieldIndex.StrLockedUserName), value, True)
			End Set
		End Property
		Public Overridable Property StrLockedTerminalName As System.String
			Get
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.StrLockedTerminalName), true), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(SysCounterFieldIndex.StrLockedTerminalName), value, True)
			End Set
		End Property
		Public Overridable Property GuidLock As System.String
			Get
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.GuidLock), true), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(SysCounterFieldIndex.GuidLock), value, True)
			End Set
		End Property
		Public Overridable Property BlnTransaction As System.Boolean
			Get
				' A null flag reads as False because the default is requested.
				Return CType(Me.GetValue(CInt(SysCounterFieldIndex.BlnTransaction), true), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				MyBase.SetValue(CInt(SysCounterFieldIndex.BlnTransaction), value, True)
			End Set
		End Property


		''' <summary>Returns the InheritanceHierarchyType value which indicates the type of inheritance tree the Entity is in. </summary>
		<Browsable(false), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This type sits in no inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns true if the current Entity is the root of a inheritance hierarchy. Is also true when the entity isn't in a hierarchy.</summary>
		<Browsable(false), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' This type is never reported as a subtype.
				Return False
			End Get
		End Property

		''' <summary>Returns the value of the Entity Type of this particular instance, which drives a particular type in the inheritance hierarchy.</summary>
		''' <remarks>Entity type is #105</remarks>
		<Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.SysCounterEntity)
			End Get
		End Property


#End Region

		''' <summary>Holds the names of the members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps this class from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
