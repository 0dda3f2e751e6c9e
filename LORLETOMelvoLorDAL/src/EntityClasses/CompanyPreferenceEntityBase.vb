Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses

	''' <summary>
	''' Base class for the CompanyPreferenceEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CompanyPreferenceEntityBase
		Inherits CommonEntityBase

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


		''' <summary>
		''' Initializes the custom property hashtables for the type CompanyPreferenceEntity</summary>
		Shared Sub New()
			' The shared constructor runs once per type, before first use. The dictionaries it
			' builds are shared by every instance of this entity.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="CompanyPreferenceEntityBase"/> class.
		''' </summary>
		Public Sub New()

			' No fetch happens here. The entity starts empty and new.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="CompanyPreferenceEntityBase"/> class.
		''' </summary>
		''' <param name="cntId">PK value for CompanyPreference which data should be fetched into this CompanyPreference object</param>
		Public Sub New(ByVal cntId As Integer)

			' The fetch runs inside the constructor. A missing row does not throw, it leaves IsNew
			' True.
			Me.InitClassFetch(cntId, Nothing, Nothing)
		End Sub

		''' <summary> Initializes a new instance of the <see cref="CompanyPreferenceEntityBase"/> class.</summary>
		''' <param name="cntId">PK value for CompanyPreference which data should be fetched into this CompanyPreference object</param>
		Public Sub New(ByVal cntId As Integer, ByVal prefetchPathToUse As IPrefetchPath)

			' As above, with a prefetch path and no validator.
			Me.InitClassFetch(cntId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> Initializes a new instance of the <see cref="CompanyPreferenceEntityBase"/> class.</summary>
		''' <param name="cntId">PK value for CompanyPreference which data should be fetched into this CompanyPreference object</param>
		''' <param name="validator">The custom validator object for this CompanyPreferenceEntity</param>
		Public Sub New(ByVal cntId As Integer, ByVal validator As IValidator)

			' As above, with a validator and no prefetch path.
			Me.InitClassFetch(cntId, validator, Nothing)
		End Sub

		''' <summary>
		''' Protected constructor for deserialization.
		''' </summary>
		''' <param name="info">The info.</param>
		''' <param name="context">The context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)

			MyBase.New(info, context)

			' The base constructor restores the serialized data first. The field info and
			' persistence info providers are then reattached from the process singletons, so they
			' are not expected in the stream. This call must stay after MyBase.New.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary> Performs the desync setup when a FK field value is changed. The related entity for which the FK field
		''' stored locally is updated and/or the currently set related entity in the relation is unset. If for a fieldIndex
		''' an action is required, it's performed with this method. The base class will call this method if a fk field changes.
		''' </summary>
		''' <param name="fieldIndex">Index of the field which value changed and which's related entity has to be updated</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)

			' init
			Dim fieldIndexEnumValue As CompanyPreferenceFieldIndex = CType(fieldIndex, CompanyPreferenceFieldIndex)
			' This entity has no relation-backed fields to resync, so the change is only forwarded
			' to the base class.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex) ' notify base class
		End Sub


		''' <summary> Gets an instance of the InheritanceInfoProviderBase implementing class associated with this Entity class </summary>
		''' <returns>InheritanceInfoProvider for this Entity class</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider

			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary> Performs post-readxml actions. Typically used for complex type fixups, that is, setting the FK fields of entities of complex hierarchies
		''' of the type this class belongs to, into the hierarchy of the top-level entity of the complex hierarchy. </summary>
		Protected Overrides Sub PostReadXmlFixups()

		End Sub

		''' <summary>Gets the relations this entity has for a particular field of type entity </summary>
		''' <param name="fieldName">Name of the field of type Entity for which the relations have to be obtained</param>
		''' <returns>A list of relations this entity has for a field of type entity.</returns>
		''' <remarks>LLBLGen Pro will generate this method automaticly. Therefore, any previously written code by the developer in this method will be lost. The generated method will 
		''' forward the call to the static method with this method's name. The code generator will never change that method's code.</remarks>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' The instance method only forwards to the shared one, so both always agree.
			Return CompanyPreferenceEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relations this entity has for a particular field of type entity </summary>
		''' <param name="fieldName">Name of the field of type Entity for which the relations have to be obtained</param>
		''' <returns>A list of relations this entity has for a field of type entity.</returns>
		''' <remarks>LLBLGen Pro will generate this method automaticly. Therefore, any previously written code by the developer in this method will be lost. The generated method will 
		''' only supply the relations for its typed methods. So if the type of the entity has no typed methods which reference other entities, then this method won't be generated. 
		''' The code generator will never change that method's code.</remarks>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection

			Dim toReturn As New RelationCollection()
			' No field names are handled. Every name, including an unknown one, gets an empty
			' collection rather than an error.
			Select Case fieldName ' __LLBLGENPRO_USER_CODE_REGION_START GetRelationsForField
				Case Else
			End Select		' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>
		''' ISerializable member. Does custom serialization so event handlers do not need to be serialized as well.
		''' </summary>
		''' <param name="info">The serialization info object to add serializable data members to.</param>
		''' <param name="context">The streaming context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim relations As IEntityRelation() = Nothing
			Dim entities As IEntity() = Nothing
			Dim activeCollection As IEntityCollection = Nothing

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectinfo_start
			' __LLBLGENPRO_USER_CODE_REGION_END 

			MyBase.GetObjectData(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectinfo_end
			' __LLBLGENPRO_USER_CODE_REGION_END 
		End Sub


		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' Every property name falls into Case Else. An entity handed in by prefetch logic is
			' silently ignored and nothing is stored.
			Select Case propertyName		' __LLBLGENPRO_USER_CODE_REGION_START SetRelatedEntityProperty
				Case Else
			End Select		' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Sets the related entity property to NULL, or removes it from the related entity collection if that is the case.</summary>
		''' <param name="relatedEntity">Entity to unset as the related entity of this entity</param>
		''' <param name="fieldName">Name of the field of type Entity for which the relations have to be obtained</param>
		''' <remarks>Used by prefetch path logic and by the entity property setter.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' No field name is matched, so this call never links anything to this entity.
			Select Case fieldName		' __LLBLGENPRO_USER_CODE_REGION_START SetRelatedEntity
				Case Else
			End Select		' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Unsets the related entity property to NULL, or removes it from the related entity collection if that is the case.</summary>
		''' <param name="relatedEntity">Entity to unset as the related entity of this entity</param>
		''' <param name="fieldName">Name of the field of type Entity for which the relations have to be obtained</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		''' <remarks>Used by prefetch path logic and by the entity property setter.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' No field name is matched, so nothing is unset and signalRelatedEntityManyToOne has
			' no effect.
			Select Case fieldName	' __LLBLGENPRO_USER_CODE_REGION_START UnsetRelatedEntity
				Case Else
			End Select		' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Gets a list of all entity references of entities which have a relation to the entities assigned in the entity references. The returned list contains the references
		''' of entities that depend on other entities when saving. If one of the referenced entities is new, the corresponding entities in this list have to be saved first. 
		''' Do not manipulate this list, it has to be treated read-only.</summary>
		''' <returns>the complete list of all entities that have to be saved first before this entity is saved.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)

			' The list is always empty, so nothing has to be saved before this entity.
			Dim toReturn As New List(Of IEntity)()
			' __LLBLGENPRO_USER_CODE_REGION_START GetDependingRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity references of entities which have a relation to the entities assigned in the entity references. The returned list contains the references
		''' of entities that depend on this entity when saving. If this entity is new, the corresponding entities in this list have to be saved after. Do not manipulate this list, it has
		''' to be treated read-only.</summary>
		''' <returns>the complete list of all entities that have to be saved after this entity is saved.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)

			' The list is always empty, so saving this entity never triggers saves of others
			' afterwards.
			Dim toReturn As New List(Of IEntity)()
			' __LLBLGENPRO_USER_CODE_REGION_START GetDependentRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn

		End Function

		''' <summary>Gets a list of all entity collections required to be saved before the entity can be saved</summary>
		''' <returns>List of entity collections to be saved before</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)

			' No member collections are returned, so a save only covers this entity's own fields.
			Dim toReturn As New List(Of IEntityCollection)()
			' __LLBLGENPRO_USER_CODE_REGION_START GetMemberEntityCollections
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this Entity from the persistent storage, when the enties PK is defined. </summary>
		''' <param name="cntId">PK value of CompanyPreference which data should be fetched into this CompanyPreference object</param>
		''' <returns>true if Fetch succeeded, false otherwise</returns>
		''' <remarks>When the fetch logic is used through this method, it is in a so-called 'directFetch', the returned entity will be set to clean and this fetch is 
		''' (when the entity is an EntityCollection) performed non-transactional. If this method fails in a situation where the return value is false, Reset()
		''' is called on the entity to make sure it stays in the same state as when the method was called.</remarks>
		Public Function FetchUsingPK(ByVal cntId As Integer) As Boolean
			' No prefetch path, context or field list is used. All fields of the single row are
			' read.
			Return Me.FetchUsingPK(cntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this Entity from the persistent storage, when the enties PK is defined. </summary>
		''' <param name="cntId">PK value of CompanyPreference which data should be fetched into this CompanyPreference object</param>
		''' <returns>true if Fetch succeeded, false otherwise</returns>
		''' <remarks>When the fetch logic is used through this method, it is in a so-called 'directFetch', the returned entity will be set to clean and this fetch is 
		''' (when the entity is an EntityCollection) performed non-transactional. If this method fails in a situation where the return value is false, Reset()
		''' is called on the entity to make sure it stays in the same state as when the method was called.</remarks>
		Public Function FetchUsingPK(ByVal cntId As Integer, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This forwards with no context and no field restriction.
			Return Me.FetchUsingPK(cntId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this Entity from the persistent storage, when the enties PK is defined. </summary>
		''' <param name="cntId">PK value of CompanyPreference which data should be fetched into this CompanyPreference object</param>
		''' <param name="contextToUse">Context to use for the fetch</param>
		''' <returns>true if Fetch succeeded, false otherwise</returns>
		''' <remarks>When the fetch logic is used through this method, it is in a so-called 'directFetch', the returned entity will be set to clean and this fetch is 
		''' (when the entity is an EntityCollection) performed non-transactional. If this method fails in a situation where the return value is false, Reset()
		''' is called on the entity to make sure it stays in the same state as when the method was called.</remarks>
		Public Function FetchUsingPK(ByVal cntId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' This passes Nothing for the field list, so every field is fetched.
			Return Fetch(cntId, prefetchPathToUse, contextToUse, Nothing)
		End Function
		''' <summary>Fetches the contents of this Entity from the persistent storage, when the enties PK is defined. </summary>
		''' <param name="cntId">PK value of CompanyPreference which data should be fetched into this CompanyPreference object</param>
		''' <returns>true if Fetch succeeded, false otherwise</returns>
		''' <remarks>When the fetch logic is used through this method, it is in a so-called 'directFetch', the returned entity will be set to clean and this fetch is 
		''' (when the entity is an EntityCollection) performed non-transactional. If this method fails in a situation where the return value is false, Reset()
		''' is called on the entity to make sure it stays in the same state as when the method was called.</remarks>
		Public Function FetchUsingPK(ByVal cntId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' The field list can leave fields out. Those fields are not loaded by this fetch.
			Return Fetch(cntId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches this entity from the persistent storage. Will use the PK field values currently loaded in this object to refetch the object's data. </summary>
		''' <returns>true if the refetch was succesful, false otherwise</returns>
		''' <remarks>When the fetch logic is used through this method, it is in a so-called 'directFetch', the returned entity will be set to clean and this fetch is 
		''' (when the entity is an EntityCollection) performed non-transactional. If this method fails in a situation where the return value is false, Reset()
		''' is called on the entity to make sure it stays in the same state as when the method was called.</remarks>
		Public Overrides Function Refetch() As Boolean

			' Refetch uses whatever CntId holds now. If the key was changed after loading, this
			' reads the other row into the entity rather than reloading the original one.
			Return Me.Fetch(Me.CntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests the original value of a field for null, the original value can be different than the current value inside the field 
		''' if code changes the value of a field without calling SetNewFieldValue() or writing directly to a field.</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CompanyPreferenceFieldIndex) As Boolean
			' This reads IsNull from the field itself rather than its current value. It can still
			' report True after a direct write that did not go through SetNewFieldValue.
			Return DirectCast(Me.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests the current value of a field for null</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CompanyPreferenceFieldIndex) As Boolean
			' This checks the current value, which may differ from the original tested above.
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Retrieves all related entities data for this entity as 'Row' objects. </summary>
		''' <returns>A List of IDataTableRow(typed) implementing object instances containing 
		'''  data of the related entities of this entity.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The dictionary is always empty because this entity holds no related data.
			Dim toReturn As New Dictionary(Of String, Object)()
			' __LLBLGENPRO_USER_CODE_REGION_START GetRelatedDataCode
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>
		''' Gets all relations of the CompanyPreferenceEntity as a list of EntityRelation objects.
		''' </summary>
		''' <returns>A list of all relations.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' The relation set comes from CompanyPreferenceRelations. Relations added there show
			' up here without any change to this class.
			Return New CompanyPreferenceRelations().GetAllRelations()
		End Function

		''' <summary> Adds the internals to the context needed for a succesful save inside a persistence action.</summary>
		Protected Overrides Sub AddInternalsToContext()

		End Sub

		''' <summary>Saves the entity to the persistent storage by doing an insert of this single Entity</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean

			' DirectCast throws InvalidCastException if CreateDAOInstance is overridden to return
			' a different DAO type.
			Dim dao As CompanyPreferenceDAO = DirectCast(Me.CreateDAOInstance(), CompanyPreferenceDAO)
			' The insert runs on the entity's own Transaction, so it commits or rolls back
			' together with whatever else that transaction holds.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Saves the entity to the persistent storage by updating the existing row in the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean

			' The update shares the entity's Transaction, like the insert.
			Dim dao As CompanyPreferenceDAO = DirectCast(Me.CreateDAOInstance(), CompanyPreferenceDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Updates an entity using a predicate expression. If an entity is encountered with same values then only PK value gets updated, others are ignored.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean

			Dim dao As CompanyPreferenceDAO = DirectCast(Me.CreateDAOInstance(), CompanyPreferenceDAO)
			' The row is updated only where updateRestriction also holds. When no row passes the
			' predicate, the update has nothing to change.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Method which initializes all fields and members, independent of the constructor called.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)

			' OnInitializing fires before Fields exist. Handlers, and code in the region below,
			' must not touch field values.
			OnInitializing()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.Fields = Me.CreateFields()
			' An entity built this way is always new, so its first save is an insert.
			Me.IsNew = True
			' The validator may be Nothing. The parameterless constructor always passes Nothing.
			Me.Validator = validatorToUse
			' Member setup runs after Fields are created here, unlike in InitClassFetch.
			Me.InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary> Creates the entity fields object for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields

			' The field set is built from the factory by entity type. Its order defines the
			' indexes that Fields(0) and CompanyPreferenceFieldIndex rely on.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CompanyPreferenceEntity)
		End Function

		''' <summary>Creates the specialized transaction object which handles the transaction cycle for this entity. If the entity
		''' is able to do a cycle itself, this method can return the entity itself. (entity has to implement interface ITransaction then). </summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction

			' Each call returns a new transaction with the requested isolation level and name.
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates the specialized type default value provider object for this type. </summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue

			' A new provider is created on each call.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Method which initializes all fields and members and fetches the entity data for the PK value specified.</summary>
		''' <param name="cntId">PK value for CompanyPreference which data should be fetched into this CompanyPreference object</param>
		''' <param name="validator">The validator object for this CompanyPreferenceEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal cntId As Integer, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)

			OnInitializing()
			Me.Validator = validator
			Me.InitClassMembers()
			Me.Fields = Me.CreateFields()
			' The fields must exist before this call, because Fetch writes the key into Fields(0).
			' Validator and InitClassMembers run before CreateFields here, which is the reverse of
			' InitClassEmpty. Any member setup in InitClassMembers therefore cannot rely on Fields
			' in this path.
			Dim wasSuccesful As Boolean = Fetch(cntId, prefetchPathToUse, Nothing, Nothing)
			' If no row matched, the entity stays marked as new. A later save will then try an
			' insert rather than an update, even though cntId was already written into the key
			' field. Callers should check IsNew after the key constructors.
			Me.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Does the inits for all the members which have an initial value or conditionally have a initial value.</summary>
		Private Sub InitClassMembers()

			' Injection runs first, so handlers of OnInitClassMembersComplete can already use
			' injected members.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the custom property hashtables with the values from the entity mapping file. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both tables are rebuilt from scratch here. _customProperties is left empty, so
			' CustomProperties returns an empty but non-null dictionary.
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))

			' One variable is reused for every field, but each Add stores a fresh dictionary. The
			' per-field tables are therefore distinct and all start empty.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			' Custom Properties
			' Field CntId's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			' Dictionary.Add throws ArgumentException on a duplicate key. Each field name must
			' appear only once in this list, or the type initializer fails and the whole type
			' becomes unusable.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)

			' Field StrCompanyNameEn's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCompanyNameEn", fieldHashtable)

			' Field StrCompanyNameAr's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCompanyNameAr", fieldHashtable)

			' Field StrAddress's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAddress", fieldHashtable)

			' Field StrAccountSegmentOneFormat's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountSegmentOneFormat", fieldHashtable)

			' Field StrAccountSegmentTwoFormat's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountSegmentTwoFormat", fieldHashtable)

			' Field StrAccountSegmentThreeFormat's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountSegmentThreeFormat", fieldHashtable)

			' Field StrAccountSegmentFourFormat's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountSegmentFourFormat", fieldHashtable)

			' Field StrAccountSegmentFiveFormat's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountSegmentFiveFormat", fieldHashtable)

			' Field StrAccountSegmentSixFormat's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountSegmentSixFormat", fieldHashtable)

			' Field StrTransactionPrefix's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionPrefix", fieldHashtable)

			' Field StrTransactionNumberFormat's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionNumberFormat", fieldHashtable)

			' Field StrTransactionSuffix's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionSuffix", fieldHashtable)

			' Field StrDefaultCurrencyId's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDefaultCurrencyId", fieldHashtable)

			' Field SintRecVer's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)

			' Field DtmDateEntered's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)

			' Field StrUserName's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)

			' Field StrTerminalName's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)

			' Field StrVer's property hashtable
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)


		End Sub

		''' <summary>Fetches the contents of this Entity from the persistent storage.</summary>
		''' <param name="cntId">PK value for CompanyPreference which data should be fetched into this CompanyPreference object</param>
		''' <param name="contextToUse">Context to use for the fetch</param>
		''' <returns>true if Fetch succeeded, false otherwise</returns>
		Private Function Fetch(ByVal cntId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim success As Boolean = False
			Try
				' OnFetch is raised before the DAO is created or the key is written. Handlers
				' therefore still see the field values from before this fetch.
				OnFetch()

				Dim dao As IDao = Me.CreateDAOInstance()
				' This writes cntId straight into the field at position 0, bypassing the normal
				' setter, so the DAO fetch filters on it. It targets the key only while CntId
				' stays the first field of the field set. If fields are ever reordered, this line
				' writes the key value into some other column.
				DirectCast(Fields(0), IEntityFieldCore).ForcedCurrentValueWrite(cntId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged only by the field state after the DAO call. A missing row
				' leaves the state short of Fetched and yields False rather than an exception.
				success = (Fields.State = EntityState.Fetched)
				' __LLBLGENPRO_USER_CODE_REGION_START PostDAOFetch
				' __LLBLGENPRO_USER_CODE_REGION_END
			Finally
				' OnFetchComplete runs in Finally, so it fires even when the DAO throws. There is
				' no Catch, so an exception still reaches the caller and the False in success is
				' never returned in that case.
				OnFetchComplete()
			End Try

			Return success
		End Function

		''' <summary> Creates the DAO instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Every DAO cast in this class depends on this factory returning a
			' CompanyPreferenceDAO.
			Return DAOFactory.CreateCompanyPreferenceDAO()
		End Function

		''' <summary> Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' A new factory is created on each call.
			Return New CompanyPreferenceEntityFactory()
		End Function


#Region "Class Property Declarations"

		''' <summary>Returns the Relations object with which you can build the prefetch path objects.</summary>
		Public Shared ReadOnly Property Relations() As CompanyPreferenceRelations
			Get
				' A new Relations object is built on every call, so repeated reads never share
				' state.
				Return New CompanyPreferenceRelations()
			End Get
		End Property
		''' <summary>Returns the custom properties hashtable for the type CompanyPreferenceEntity</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)

			Get
				' This returns the shared instance itself, not a copy. Changes made through it are
				' seen by every entity of this type.
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the name of the LLBLGen Pro Entity which is mapped onto the entity wrapped in this object.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' This name is fixed for all instances of the type.
				Return "CompanyPreferenceEntity"
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable for the type of this entity instance.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' The instance property forwards to the shared table, so it gives the same object
				' for every instance.
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable per field for the type CompanyPreferenceEntity</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This also returns the shared instance. Adding or removing entries here changes
				' the per-field tables for all instances.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable per field for the type of this entity instance.</summary>
		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This forwards to the shared per-field table and so is identical across
				' instances.
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns or sets the value of the Cnt Id field.</summary>
		Public Overridable Property CntId() As Integer
			Get
				' If GetValue yields Nothing for a null key, CInt turns it into 0, so a null and a
				' zero key read alike. Use TestCurrentFieldValueForNull to tell them apart.
				Return CInt(GetValue(CInt(CompanyPreferenceFieldIndex.CntId), True))
			End Get
			Set(ByVal value As Integer)
				SetValue(CInt(CompanyPreferenceFieldIndex.CntId), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Company Name En field.</summary>
		Public Overridable Property StrCompanyNameEn() As String
			Get
				' CStr passes Nothing through as Nothing, so a null name comes back as Nothing
				' rather than an empty string. The same holds for every String property below.
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrCompanyNameEn), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrCompanyNameEn), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Company Name Ar field.</summary>
		Public Overridable Property StrCompanyNameAr() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrCompanyNameAr), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrCompanyNameAr), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Address field.</summary>
		Public Overridable Property StrAddress() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrAddress), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrAddress), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Account Segment One Format field.</summary>
		Public Overridable Property StrAccountSegmentOneFormat() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentOneFormat), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentOneFormat), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Account Segment Two Format field.</summary>
		Public Overridable Property StrAccountSegmentTwoFormat() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentTwoFormat), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentTwoFormat), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Account Segment Three Format field.</summary>
		Public Overridable Property StrAccountSegmentThreeFormat() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentThreeFormat), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentThreeFormat), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Account Segment Four Format field.</summary>
		Public Overridable Property StrAccountSegmentFourFormat() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentFourFormat), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentFourFormat), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Account Segment Five Format field.</summary>
		Public Overridable Property StrAccountSegmentFiveFormat() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentFiveFormat), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentFiveFormat), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Account Segment Six Format field.</summary>
		Public Overridable Property StrAccountSegmentSixFormat() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentSixFormat), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrAccountSegmentSixFormat), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Transaction Prefix field.</summary>
		Public Overridable Property StrTransactionPrefix() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrTransactionPrefix), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrTransactionPrefix), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Transaction Number Format field.</summary>
		Public Overridable Property StrTransactionNumberFormat() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrTransactionNumberFormat), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrTransactionNumberFormat), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Transaction Suffix field.</summary>
		Public Overridable Property StrTransactionSuffix() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrTransactionSuffix), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrTransactionSuffix), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Default Currency Id field.</summary>
		Public Overridable Property StrDefaultCurrencyId() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrDefaultCurrencyId), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrDefaultCurrencyId), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Sint Rec Ver field.</summary>
		Public Overridable Property SintRecVer() As Short
			Get
				' If GetValue yields Nothing, CShort returns 0, so a null record version reads as
				' 0.
				Return CShort(GetValue(CInt(CompanyPreferenceFieldIndex.SintRecVer), True))
			End Get
			Set(ByVal value As Short)
				SetValue(CInt(CompanyPreferenceFieldIndex.SintRecVer), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Dtm Date Entered field.</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				' If GetValue yields Nothing, CDate returns DateTime.MinValue rather than failing.
				' A null date therefore reads as 1/1/0001.
				Return CDate(GetValue(CInt(CompanyPreferenceFieldIndex.DtmDateEntered), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(CompanyPreferenceFieldIndex.DtmDateEntered), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str User Name field.</summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrUserName), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrUserName), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Terminal Name field.</summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrTerminalName), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrTerminalName), value, True)
			End Set
		End Property

		''' <summary>Returns or sets the value of the Str Ver field.</summary>
		Public Overridable Property StrVer() As String
			Get
				Return CStr(GetValue(CInt(CompanyPreferenceFieldIndex.StrVer), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CompanyPreferenceFieldIndex.StrVer), value, True)
			End Set
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This type is not part of an inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' This type is never treated as a subtype.
				Return False
			End Get
		End Property

		<Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.CompanyPreferenceEntity)
			End Get
		End Property


		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END

#End Region

		''' <summary>
		''' Member names
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances. The class only serves as a holder for
			''' member name constants.
			''' </summary>
			Private Sub New()
			End Sub
			' __LLBLGENPRO_USER_CODE_REGION_START MemberNames
			' __LLBLGENPRO_USER_CODE_REGION_END

		End Class
	End Class

End Namespace
