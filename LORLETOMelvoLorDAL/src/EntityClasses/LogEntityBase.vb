Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'Log'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class LogEntityBase
		Inherits CommonEntityBase


#Region "Class Member Declarations"
		''' <summary>
		''' Shared across all instances. Code that changes this dictionary affects every Log entity.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance creation or access to static members on this type.</summary>
		Shared Sub New()
			' The shared constructor runs once per AppDomain before any instance or shared member
			' is used. The dictionaries it builds are therefore shared by every Log entity.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor. Fetches the entity from the persistent storage based on its PK.</summary>
		''' <param name="cntId">PK value for Log which data should be fetched into this Log object</param>
		Public Sub New(cntId As Integer)
			InitClassFetch(cntId, Nothing, Nothing)
		End Sub

		''' <summary>CTor. Fetches the entity from the persistent storage based on its PK.</summary>
		''' <param name="cntId">PK value for Log which data should be fetched into this Log object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(cntId As Integer, prefetchPathToUse As IPrefetchPath)
			InitClassFetch(cntId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor. Fetches the entity from the persistent storage based on its PK.</summary>
		''' <param name="cntId">PK value for Log which data should be fetched into this Log object</param>
		''' <param name="validator">The custom validator object for this LogEntity</param>
		Public Sub New(cntId As Integer, validator As IValidator)
			InitClassFetch(cntId, validator, Nothing)
		End Sub

		''' <summary>CTor for deserialization</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' The field and persistence info providers are reattached after deserialization, since
			' these singletons belong to the running process.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' Log has no foreign key fields, so every index falls through to the base behaviour.
			Select Case CType(fieldIndex, LogFieldIndex)
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance.</returns>
		''' <remarks>In a multi-project solution the generated providers should be used on a per-project basis. This means that every project has its own set of providers.</remarks>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>
		''' Log has no related entities, so there is nothing to reconnect after an XML read.
		''' </summary>
		Protected Overrides Sub PostReadXmlFixups()

		End Sub

		''' <summary>Gets the relations present for field with the fieldname specified, in which field is a member field.</summary>
		''' <param name="fieldName">Name of the field which is the member field in the relations to collect</param>
		''' <returns>relations found, an empty set if none were found</returns>
		''' <remarks>Be aware that field names aren't the same as the .Name of the members inside the entity. The value in .Name is defined in a field name mapping file</remarks>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return LogEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relations present for field with the fieldname specified. The field is a member field in the relations returned.</summary>
		''' <param name="fieldName">Name of the field which is the member field in the relations to collect</param>
		''' <returns>relations found, an empty set if none were found</returns>
		''' <remarks>Be aware that field names aren't the same as the .Name of the members inside the entity. The value in .Name is defined in a field name mapping file</remarks>
		Public Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			' A new empty collection is returned for every field name, never Nothing, because Log
			' takes part in no relations.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case Else
			End Select

			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			' Only the base data is written. This entity holds no related entities or collections
			' of its own to add.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
			' With no related entity properties, every name is ignored and nothing is set.
			Select Case propertyName
				Case Else
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			' With no relations, any field name is ignored.
			Select Case fieldName
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			' With no relations, any field name is ignored and no many-to-one side is notified.
			Select Case fieldName
				Case Else
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity.</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' A new empty list is returned on each call, so callers may modify it.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on.</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' Log holds no member entity collections.
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for Log which data should be fetched into this Log object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(cntId As Integer) As Boolean
			' The overloads all end in Fetch, and the ones with fewer parameters pass Nothing for
			' the rest.
			Return FetchUsingPK(cntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for Log which data should be fetched into this Log object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(cntId As Integer, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(cntId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for Log which data should be fetched into this Log object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			' With no field list, every field is fetched.
			Return Fetch(cntId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for Log which data should be fetched into this Log object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object which indicates which fields should be excluded/ included in the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(cntId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' The current CntId is used, so changing CntId before calling this loads a different
			' row into this instance.
			Return Fetch(Me.CntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As LogFieldIndex) As Boolean
			' This reads the IsNull flag of the field as loaded from storage. It stays unchanged
			' when the current value is later set.
			Return CType(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As LogFieldIndex) As Boolean
			' This reflects the current value, including changes made after the fetch, unlike
			' TestOriginalFieldValueForNull.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>List of IEntityRelation instances.</returns>
		''' <remarks>Creates a new instance of the relations object every time.</remarks>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new LogRelations object is built on every call.
			Return (New LogRelations).GetAllRelations()
		End Function

		''' <summary>
		''' Adds the internals to the context as prefetch element so they are actually added to the context. The added internals
		''' are the entities which were fetched for prefetch paths for this entity for the current action. 
		''' </summary>
		''' <remarks>Only entities which are new should be added to the graph by a recursive search action. </remarks>
		Protected Overrides Sub AddInternalsToContext()

		End Sub

		''' <summary>Saves the entity to the persistent storage using an INSERT query. The entity to save has to be writable at the moment of this call.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The current Transaction is passed in, so the insert joins it when one is active.
			Dim situation As LogDAO = CType(CreateDAOInstance(), LogDAO)
			Return situation.AddNew(Me.Fields, Transaction)
		End Function

		''' <summary>Saves the entity to the persistent storage using an UPDATE query. The entity is checked for dirty flags. The entity to save has to be writable at the moment of this call</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			' All fields are handed over, and the dirty flags decide which columns are updated.
			Dim situation As LogDAO = CType(CreateDAOInstance(), LogDAO)
			Return situation.UpdateExisting(Me.Fields, Transaction)
		End Function

		''' <summary>Saves the entity to the persistent storage using an UPDATE query. The entity to save has to be writable at the moment of this call.</summary>
		''' <param name="updateRestriction">Optional filterbucket (null) for the update query to make the update only succeed if the filterbucket yields true</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			' When updateRestriction does not hold for the stored row, the update affects nothing
			' and the result reports failure.
			Dim situation As LogDAO = CType(CreateDAOInstance(), LogDAO)
			Return situation.UpdateExisting(Me.Fields, Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Log.</summary>
		''' <param name="validatorToUse">The validator to use for this class</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			OnInitializing()
			' Fields are created before InitClassMembers, so anything injected there can already
			' see the empty field set.
			Fields = CreateFields()
			' A new entity is saved through InsertEntity, not UpdateEntity.
			IsNew = True
			Validator = validatorToUse

			InitClassMembers()

			OnInitialized()

		End Sub

		''' <summary>
		''' Creates the Fields collection for this Entity.
		''' </summary>
		''' <remarks>Used by InitClassEmpty and the CTor of the class to create an entity.</remarks>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.LogEntity)
		End Function


		''' <summary>
		''' Creates a new transaction object
		''' </summary>
		''' <param name="levelOfIsolation"></param>
		''' <param name="name"></param>
		''' <returns></returns>
		''' <remarks></remarks>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			' The project's own Transaction type is returned, so transactions started from this
			' entity use this project's connection settings.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>
		''' Creates a new TypeDefaultValue instance
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets related data set on this entity. Used internally for db persistence.</summary>
		''' <returns>filled data dictionary</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The result is always empty, since Log holds no related data.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			Return toReturn
		End Function


		''' <summary>Initializes the class by loading the object with data based on its PK.</summary>
		''' <param name="cntId">PK value for Log which data should be fetched into this Log object</param>
		''' <param name="validatorToUse">The validator object for this LogEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(cntId As Integer, validatorToUse As IValidator, prefetchPathToUse As IPrefetchPath)
			' Unlike InitClassEmpty, this sets the validator and runs InitClassMembers before the
			' fields are created. Dependency injection here must therefore not rely on Fields.
			OnInitializing()
			Validator = validatorToUse
			InitClassMembers()
			Fields = Me.CreateFields()
			' Fields must exist before Fetch, because Fetch writes the key into them and the DAO
			' fills them from the row.
			Dim wasSuccessful As Boolean = Fetch(cntId, prefetchPathToUse, Nothing, Nothing)
			' If no row matched, the entity stays new. A later save then runs InsertEntity instead
			' of UpdateEntity, with cntId already in the key field.
			IsNew = Not wasSuccessful
			OnInitialized()
		End Sub


		''' <summary>Initializes the class members.</summary>
		Private Sub InitClassMembers()

			' Dependency injection runs before OnInitClassMembersComplete, so overrides of that
			' hook can use injected members.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub


		''' <summary>
		''' Each field name gets its own empty dictionary, and the keys must match the field names
		''' used elsewhere. Dictionary.Add throws on a duplicate key, and inside the shared
		''' constructor that surfaces as a TypeInitializationException on first use of the type.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrActionType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub

		''' <summary>Fetches an entity from the persistent storage, based on its PK.</summary>
		''' <param name="cntId">PK value for Log which data should be fetched into this Log object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <param name="excludedIncludedFields">The ExcludedIncludedFieldsList object which indicates which fields should be excluded/ included in the fetch.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Private Function Fetch(cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' The key is written straight into the field before the fetch because the DAO reads
			' the primary key from this entity's own fields. Success is judged by the field state
			' afterwards, so a missing row gives False rather than an exception. OnFetchComplete
			' runs in the Finally block, so it fires even when the DAO throws.
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' ForcedCurrentValueWrite sets the value without the checks a normal SetValue
				' would apply, so the key is in place even on an entity that already holds other
				' data.
				CType(Me.Fields(CInt(LogFieldIndex.CntId)), IEntityFieldCore).ForcedCurrentValueWrite(cntId)

				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Only the Fetched state counts as success. Any other state after FetchExisting,
				' such as when no row matched cntId, returns False.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
		End Function


		''' <summary>Creates the DAO instance for this type</summary>
		''' <returns>the requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Each call creates a new DAO, and nothing is kept between saves or fetches.
			Return DAOFactory.CreateLogDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New LogEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns the relations object with the related entities.</summary>
		Public Shared ReadOnly Property Relations() As LogRelations
			Get
				' A new LogRelations object is built on every call. Cache it when it is used in a
				' loop.
				Return New LogRelations()
			End Get
		End Property


		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' The shared dictionary itself is returned, so changes made through this property
				' are seen by every instance.
				Return _customProperties
			End Get
		End Property

		''' <summary>
		''' These metadata properties are excluded from XML output and hidden from designers.
		''' </summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "LogEntity"
			End Get
		End Property

		''' <summary>The custom properties for this entity instance.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return LogEntityBase.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned IDictionary contains per fieldname a IDictionary which contains per
		''' custom property name the value. Always test if the fieldname is present in the IDictionary tested upon.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' The shared dictionary is returned as is. Look up a field name with ContainsKey
				' first, since only the nine names added in SetupCustomPropertyHashtables are
				' present.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return LogEntityBase.FieldsCustomProperties
			End Get
		End Property

		Public Overridable Property CntId() As Integer
			Get
				' CType of a null field value to Integer gives 0. Use TestCurrentFieldValueForNull
				' to tell a stored 0 from an unset or null key.
				Return CType(GetValue(LogFieldIndex.CntId, True), Integer)
			End Get
			Set(value As Integer)
				SetValue(LogFieldIndex.CntId, value, True)
			End Set
		End Property

		Public Overridable Property StrDescriptionEn() As String
			Get
				Return CType(GetValue(LogFieldIndex.StrDescriptionEn, True), String)
			End Get
			Set(value As String)
				SetValue(LogFieldIndex.StrDescriptionEn, value, True)
			End Set
		End Property

		Public Overridable Property StrDescriptionAr() As String
			Get
				Return CType(GetValue(LogFieldIndex.StrDescriptionAr, True), String)
			End Get
			Set(value As String)
				SetValue(LogFieldIndex.StrDescriptionAr, value, True)
			End Set
		End Property

		Public Overridable Property StrActionType() As String
			Get
				Return CType(GetValue(LogFieldIndex.StrActionType, True), String)
			End Get
			Set(value As String)
				SetValue(LogFieldIndex.StrActionType, value, True)
			End Set
		End Property

		Public Overridable Property StrEntityType() As String
			Get
				Return CType(GetValue(LogFieldIndex.StrEntityType, True), String)
			End Get
			Set(value As String)
				SetValue(LogFieldIndex.StrEntityType, value, True)
			End Set
		End Property

		Public Overridable Property DtmDateEntered() As DateTime
			Get
				' CType of a null value to DateTime gives DateTime.MinValue. Check
				' TestCurrentFieldValueForNull before treating that value as a real entry date.
				Return CType(GetValue(LogFieldIndex.DtmDateEntered, True), DateTime)
			End Get
			Set(value As DateTime)
				SetValue(LogFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(LogFieldIndex.StrUserName, True), String)
			End Get
			Set(value As String)
				SetValue(LogFieldIndex.StrUserName, value, True)
			End Set
		End Property

		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(LogFieldIndex.StrTerminalName, True), String)
			End Get
			Set(value As String)
				SetValue(LogFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(LogFieldIndex.StrVer, True), String)
			End Get
			Set(value As String)
				SetValue(LogFieldIndex.StrVer, value, True)
			End Set
		End Property


		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.LogEntity)
			End Get
		End Property
#End Region

		''' <summary>Member names of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps this holder class from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
