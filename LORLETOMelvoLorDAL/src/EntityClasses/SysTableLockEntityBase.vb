Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses
	''' <summary>
	''' Base class for the SysTableLockEntity class.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class SysTableLockEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> CTor</summary>
		''' <remarks>without parameters, Static cTor for setting up custom property hashtables. </remarks>
		Shared Sub New()
			' Runs once per AppDomain, before any instance or shared member of this type is used.
			' Both dictionaries are then shared by every SysTableLock entity.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>Initializes the class with no value.</remarks>
		Public Sub New()
			' No validator is attached. Assign Validator later if validation is needed.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor. Automatically tries to fetch the requested Entity when instantiated.</summary>
		Public Sub New(ByVal cntId As Integer)
			' If no row has this key, the object is still built, with IsNew True. Check IsNew to
			' tell whether the lock row exists.
			Me.InitClassFetch(cntId, Nothing, Nothing)
		End Sub

		''' <summary> CTor. Automatically tries to fetch the requested Entity when instantiated.</summary>
		Public Sub New(ByVal cntId As Integer, prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(cntId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor. Automatically tries to fetch the requested Entity when instantiated.</summary>
		Public Sub New(ByVal cntId As Integer, validator As IValidator)
			Me.InitClassFetch(cntId, validator, Nothing)
		End Sub


		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' MyBase.New has restored the serialized state. The field and persistence info come
			' back here from the shared provider singletons, before any field access.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when an FK field is changed, so the referenced entities (if any) are updated accordingly</summary>
		''' <param name="fieldIndex">Index of the FK field which is changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As SysTableLockFieldIndex = CType(fieldIndex, SysTableLockFieldIndex)


			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

	
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


		''' <summary>
		''' With no related entities there is nothing to reconnect after an XML read.
		''' </summary>
		Protected Overrides Sub PostReadXmlFixups()

		End Sub

	
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return SysTableLockEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Returns all related entities through 1:1 relations, filtered on field name if filtering takes place.
		''' The field has to be a FK field of this entity.</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' Always returns an empty collection, whatever fieldName is, including Nothing.
			Dim toReturn As New RelationCollection()
		
			Dim m = fieldName
		
			Return toReturn
		End Function


		''' <summary>
		''' The validator is kept out of the serialized graph. On deserialization InitClassMembers
		''' is not called, so any validator has to be assigned again afterwards.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' we do one thing, we remove the member variable Validator if it's set as it can contain non-serializable data and we don't want to serialize it at all. We do this
			' because when deserializing the validator object won't be re-set anyway (validators are always re-set when deserialized). Otherwise Validator serialization in the 
			' main graph can break serialization
			Dim savedValidator = Validator
			Validator = Nothing
			Dim entityToSet As IEntity
			Dim collectionToSet As IEntityCollection = Nothing
			
			entityToSet = Nothing

			' This call must stay between clearing and restoring Validator, so the base serializer
			' sees Nothing.
			MyBase.GetObjectData(info, context)

			' put validator back to be polite :)
			Validator = savedValidator

		End Sub

		''' <summary>Method for setting the property on an entity referenced by this entity which has to be set using a property which exposes the current instance of this entity
		''' to the member variable in the related entity. Thus, typically used for setting a related entity's property using a relation in the opposite direction, where the referenced (related) entity's
		''' property has to hold the current instance (this) for consistency and referential integrity.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' This entity has no relations, so every property name falls to Case Else and nothing
			' is set.
			Select Case propertyName
		
				Case Else
			End Select
		End Sub
	
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Same as above: any field name is ignored without error.
			Select Case fieldName
			
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the entity related to this entity, which is exposed through the member with the name fieldName.</summary>
		''' <param name="relatedEntity">the related entity which should be unset. Can be Nothing, in which case the opposite relation end is specified with fieldName. If not nothing,
		''' fieldName is ignored</param>
		''' <param name="fieldName">Name of the field which represents the relation to the entity to unset.</param>
		''' <remarks>Will not set any field to Null, as these values will be set when the graph is saved</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Same as above: nothing is unset for any field name, and signalRelatedEntityManyToOne
			' has no effect.
			Select Case fieldName
		
				Case Else
			End Select
		End Sub
	
		''' <summary>Gets a list of all entities which depend on this entity, that is entities referenced by foreign key fields of this entity.</summary>
		''' <returns>List of dependent entities, or an empty list if there aren't any.</returns>
		''' <remarks>Treverses over 1:1 relations. This method doesn't set dependent entity references, it just collects them.</remarks>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always empty, since this entity references no other entity.
			Dim toReturn As New List(Of IEntity)()
	

			Return toReturn
		End Function

		''' <summary>Gets a list of all entities which depend on this entity, that is entities referencing this entity through 1:n relations where the referenced entity
		''' is the PK side and the entities of this type are the FK side.</summary>
		''' <returns>List of dependent entities, or an empty list if there aren't any.</returns>
		''' <remarks>Treverses over 1:1 relations. This method doesn't set dependent entity references, it just collects them.</remarks>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Always empty, since no entity references this one through a relation known here.
			Dim toReturn As New List(Of IEntity)()
	

			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>List of entity collections, or an empty list if there aren't any.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' Always empty, since this entity holds no member collections.
			Dim toReturn As New List(Of IEntityCollection)()

			Return toReturn
		End Function


		''' <summary>Fetches the entity Entity from the persistent storage, using the field(s) which represent the primary key field(s). If no PK is set (assigned) a 
		''' EntityFactory.PkValueNotDefinedException will be thrown. If no object is fetched, the method returns false and the Entity object will
		''' be reset to its default state. If the object is found, all fields who's value was "not defined" (that is: contained NULL
		''' in the persistent storage) will contain their default value (as one can find in their respective property descriptors.) </summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		''' <remarks>Executes a preset query. After this method returns true, the contents of this entity is actually loaded from the persistant storage.</remarks>
		Public Function FetchUsingPK(ByVal cntId As Integer) As Boolean
			' All FetchUsingPK overloads end in the private Fetch. Missing arguments are passed as
			' Nothing.
			Return Me.FetchUsingPK(cntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity Entity from the persistent storage, using the field(s) which represent the primary key field(s). If no PK is set (assigned) a 
		''' EntityFactory.PkValueNotDefinedException will be thrown. If no object is fetched, the method returns false and the Entity object will
		''' be reset to its default state. If the object is found, all fields who's value was "not defined" (that is: contained NULL
		''' in the persistent storage) will contain their default value (as one can find in their respective property descriptors.) </summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		''' <remarks>Executes a preset query. After this method returns true, the contents of this entity is actually loaded from the persistant storage.
		''' Uses prefetchPath to specify which related elements should be pre-fetched into the object graph</remarks>
		Public Function FetchUsingPK(ByVal cntId As Integer, prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(cntId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity Entity from the persistent storage, using the field(s) which represent the primary key field(s). If no PK is set (assigned) a 
		''' EntityFactory.PkValueNotDefinedException will be thrown. If no object is fetched, the method returns false and the Entity object will
		''' be reset to its default state. If the object is found, all fields who's value was "not defined" (that is: contained NULL
		''' in the persistent storage) will contain their default value (as one can find in their respective property descriptors.) </summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		''' <remarks>Executes a preset query. After this method returns true, the contents of this entity is actually loaded from the persistant storage.
		''' uses prefetchPathToUse to specify the related entities to fetch. contextToUse is used to fetch the entity and for validation in that context. this context is also set
		''' to the fetched graph. If no context is specified, a Nothing reference will be passed to the used DAO. This is equal to passing a new ORMContextCore() instance.</remarks>
		Public Function FetchUsingPK(ByVal cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			Return Fetch(cntId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the entity Entity from the persistent storage, using the field(s) which represent the primary key field(s). If no PK is set (assigned) a 
		''' EntityFactory.PkValueNotDefinedException will be thrown. If no object is fetched, the method returns false and the Entity object will
		''' be reset to its default state. If the object is found, all fields who's value was "not defined" (that is: contained NULL
		''' in the persistent storage) will contain their default value (as one can find in their respective property descriptors.) </summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		''' <remarks>Executes a preset query. After this method returns true, the contents of this entity is actually loaded from the persistant storage.
		''' uses prefetchPathToUse to specify the related entities to fetch. contextToUse is used to fetch the entity and for validation in that context. this context is also set
		''' to the fetched graph. If no context is specified, a Nothing reference will be passed to the used DAO. This is equal to passing a new ORMContextCore() instance.
		''' Only fields not excluded by excludedIncludedFields will be fetched from the persistent storage.</remarks>
		Public Function FetchUsingPK(ByVal cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(cntId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity entity from the persistent storage. If the entity can't be found in the database, the method returns
		''' false.</summary>
		''' <returns>True if the refetch was successful, false otherwise. If this entity is an inheritance subtype, it can return false if the entity is
		''' of a different subtype in that hierarchy.</returns>
		''' <remarks>Any related entity references are not re-fetched. Any pre-fetch action which was specified when the entity instance was originally
		''' fetched is ignored.</remarks>
		Public Overrides Function Refetch() As Boolean
			' Only CntId is reused. Any prefetch path, context or field exclusion from the first
			' fetch is dropped. If CntId was changed in memory, the row with the new key is loaded
			' instead. This type is not a subtype, so the subtype mismatch case in the summary
			' does not arise.
			Return Me.Fetch(Me.CntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Determines whether the passed value is null for the specified Field in the original values</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As SysTableLockFieldIndex) As Boolean
			' This reads the IsNull flag of the field object. TestCurrentFieldValueForNull instead
			' goes through CheckIfCurrentFieldValueIsNull.
			Return DirectCast(Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Determines whether the local value has been changed (is dirty) and is null for specified field index</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As SysTableLockFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Retrieves all entity-usage mappings for the entity's relations to other entities. Used by validation code of TypedEntity.</summary>
		''' <remarks>Graph checks have to traverse the complete graph to check for cycles so these meta-data are necessary.
		''' </remarks>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New SysTableLockRelations().GetAllRelations()
		End Function

		''' <summary>Container for objects which are actual data holders (e.g. Fields, Parameters, ForeignKeyInfo objects, etc.) Made protected so inheriting classes
		''' can add custom containers.</summary>
		Protected Overrides Sub AddInternalsToContext()

		End Sub

		''' <summary>Inserts this entity in the database using the template method pattern. </summary>
		Protected Overrides Function InsertEntity() As Boolean
			' The cast requires CreateDAOInstance to return a SysTableLockDAO. An override
			' returning another IDao makes inserts and updates fail with InvalidCastException.
			Dim dao As SysTableLockDAO = CType(CreateDAOInstance(), SysTableLockDAO)
			' Passing Me.Transaction lets the insert join whatever transaction this entity was
			' added to.
			return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

	

		''' <summary>Updates this entity in the database using the template method pattern. </summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As SysTableLockDAO = CType(CreateDAOInstance(), SysTableLockDAO)
			return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

	
		''' <summary>Updates this entity in the database using the template method pattern. </summary>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As SysTableLockDAO = CType(CreateDAOInstance(), SysTableLockDAO)
			' The restriction travels with the fields to the DAO. The Boolean result comes from
			' the DAO's UpdateExisting.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function
	


		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' OnInitializing and OnInitialized bracket the whole setup. Subclass hooks see either
			' no fields yet or a fully prepared instance.
			OnInitializing()

			' Fields are created before IsNew is set. IsNew True makes the first save an insert.
			Me.Fields = CreateFields()
			Me.IsNew = True

			Me.Validator = validatorToUse
			InitClassMembers()

			OnInitialized()
		End Sub

		''' <summary>Creates the Fields object this Entity class will use. It will also specify the PK fieldindex(es) of the fields this object returns.
		''' Is also used for deserialization of this Entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' The field order produced here must agree with SysTableLockFieldIndex. Every property
			' below, and the key write in Fetch, index into it by position.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.SysTableLockEntity)
		End Function

		''' <summary>Creates the Transaction object it will use now.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Transactions created for this entity use this DAL's Transaction class, with the
			' given isolation level and name.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new instance of the ITypeDefaultValue implementation object used by this Entity type</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets the data of the related entities as dictionary, with the key the related entity name and the data the data of the related entity/entity collection or syntax for a single entity data retrieval.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Always empty, for the same reason.
			Dim toReturn As New Dictionary(Of String, Object)()
	
			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in value as initial value.</summary>
		Protected Overridable Sub InitClassFetch(ByVal cntId As Integer, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			InitClassMembers()
			Me.Fields = CreateFields()

			' Fields must already exist here because Fetch writes the key into Fields(0). That is
			' why CreateFields is called before this line, unlike the order in InitClassEmpty.
			Dim success As Boolean = Fetch(cntId, prefetchPathToUse, Nothing, Nothing)
			' A missing row does not throw. The instance is marked new, so a later save goes
			' through InsertEntity with the requested key still in CntId.
			Me.IsNew = Not(success)

			OnInitialized()
		End Sub


		''' <summary>Initializes the members, after a clone or deserialization.</summary>
		Private Sub InitClassMembers()
			PerformDependencyInjection()

			

			OnInitClassMembersComplete()
		End Sub


		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Only the shared constructor calls this, so these dictionaries are created exactly
			' once.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
	
			fieldHashtable = New Dictionary(Of String, String)()
			' Keys match the property names below, and each field gets its own empty dictionary. A
			' repeated key would make Add throw inside the shared constructor, and the type would
			' then fail to initialize.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTableName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntTableId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmLockedDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrLockedUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrLockedTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("GuidLock", fieldHashtable)
		End Sub

		''' <summary>Fetches the entity Entity from the persistent storage, using the field(s) which represent the primary key.
		''' If no PK is set (assigned) a EntityFactory.PkValueNotDefinedException will be thrown. If no object is fetched, the method returns false and this Entity object is reset to
		''' its default state. If the object is found, all fields who's value was "not defined" (that is: contained NULL in the persistent storage)
		''' will contain their default value (as one can find in their respective property descriptors in ther fields object.)</summary>
		''' <returns>True if the fetch was successful, false otherwise. Default Fields are set</returns>
		''' <remarks>Executes a preset query. After this method returns true, the contents of this entity is actually loaded from the persistant storage.
		''' uses prefetchPathToUse to specify the related entities to fetch. contextToUse is used to fetch the entity and for validation in that context. this context is also set
		''' to the fetched graph. If no context is specified, a Nothing reference will be passed to the used DAO. This is equal to passing a new ORMContextCore() instance.
		''' Only fields not excluded by excludedIncludedFields will be fetched from the persistent storage. </remarks>
		Private Function Fetch(ByVal cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Try
				OnFetch()
				
				' Everything in the Try runs between OnFetch and OnFetchComplete. A DAO exception
				' still propagates, but the completion hook has already run.
				Dim dao As IDao = CreateDAOInstance()
		
				' fetch current state
				CType(Fields(0), IEntityFieldCore).ForcedCurrentValueWrite(cntId)
				
				
				' The lookup uses the key just forced into field 0. This only works while CntId
				' stays at index 0 of the fields object built by CreateFields.
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged by the field state after the call, not by anything
				' FetchExisting returns. A missing row leaves the state other than Fetched, so
				' this yields False.
				toReturn = (Me.Fields.State = EntityState.Fetched)
			Finally
				' This runs on both success and exception, so subclasses can rely on
				' OnFetchComplete pairing with every OnFetch.
				OnFetchComplete()
			End Try
			Return toReturn
		End Function


	
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateSysTableLockDAO()
		End Function

	
		''' <summary>Creates a new Entity factory.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New SysTableLockEntityFactory() 
		End Function


		''' <summary>Gets the Relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As SysTableLockRelations
			Get
				' A new relations object is built on every access. Cache it if it is read in a
				' loop.
				Return New SysTableLockRelations()
			End Get
		End Property

		''' <summary>Returns the hashtable with custom properties</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' This returns the shared instance itself. A change made through it is visible to
				' every entity of this type.
				Return _customProperties
			End Get
		End Property

		''' <summary> Returns the Entityname.</summary>
		<Browsable(False), _
		 XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "SysTableLockEntity"
			end get
		End Property

		''' <summary>A dictionary with the custom properties of this type in it. Used by code which is itf-agnostic.</summary>
		<Browsable(False), _
		 XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				return SysTableLockEntityBase.CustomProperties
			end get
		End Property

		''' <summary>Returns the hashtable with all field related custom properties</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Same sharing as CustomProperties. The inner per-field dictionaries are shared
				' too.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>A dictionary of the field related custom properties of this type in it. Used by code which is itf-agnostic.</summary>
		<Browsable(False), _
		 XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				return SysTableLockEntityBase.FieldsCustomProperties
			end get
		End Property

		''' <summary>
		''' CntId is the primary key. Refetch and every Fetch overload read or write this field.
		''' </summary>
		Public Overridable Property CntId() As Integer
			Get
				Return CType(GetValue(CInt(SysTableLockFieldIndex.CntId), True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(CInt(SysTableLockFieldIndex.CntId), value, True)
			End Set
		End Property

		Public Overridable Property StrTableName() As String
			Get
				Return CType(GetValue(CInt(SysTableLockFieldIndex.StrTableName), True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CInt(SysTableLockFieldIndex.StrTableName), value, True)
			End Set
		End Property

		Public Overridable Property IntTableId() As Integer
			Get
				Return CType(GetValue(CInt(SysTableLockFieldIndex.IntTableId), True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(CInt(SysTableLockFieldIndex.IntTableId), value, True)
			End Set
		End Property

		Public Overridable Property DtmLockedDateEntered() As Date
			Get
				Return CType(GetValue(CInt(SysTableLockFieldIndex.DtmLockedDateEntered), True), Date)
			End Get
			Set(ByVal value As Date)
				SetValue(CInt(SysTableLockFieldIndex.DtmLockedDateEntered), value, True)
			End Set
		End Property

		Public Overridable Property StrLockedUserName() As String
			Get
				Return CType(GetValue(CInt(SysTableLockFieldIndex.StrLockedUserName), True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CInt(SysTableLockFieldIndex.StrLockedUserName), value, True)
			End Set
		End Property

		Public Overridable Property StrLockedTerminalName() As String
			Get
				Return CType(GetValue(CInt(SysTableLockFieldIndex.StrLockedTerminalName), True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CInt(SysTableLockFieldIndex.StrLockedTerminalName), value, True)
			End Set
		End Property

		''' <summary>
		''' The lock token is a byte array, not System.Guid. Compare tokens by content, not by
		''' reference.
		''' </summary>
		Public Overridable Property GuidLock() As Byte()
			Get
				Return DirectCast(GetValue(CInt(SysTableLockFieldIndex.GuidLock), True), Byte())
			End Get
			Set(ByVal value As Byte())
				SetValue(CInt(SysTableLockFieldIndex.GuidLock), value, True)
			End Set
		End Property

	
		<Browsable(False), _
		 XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Not part of an inheritance hierarchy. Together with LLBLGenProIsSubType
				' returning False, fetches never filter by subtype.
				Return _
				InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False), _
		XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property
		
		<Browsable(False), _
		XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.SysTableLockEntity)
			End Get
		End Property

		''' <summary>
		''' The private constructor prevents instances. The class has no members.
		''' </summary>
		Public NotInheritable Class MemberNames
			Private Sub New()
			End Sub

		End Class
	End Class
End Namespace
