Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'FiscalYearClose'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class FiscalYearCloseEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' Runs once per AppDomain, before the first instance of this class or a subclass is
			' built. If it throws, the type becomes unusable for the rest of the process.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="intFiscalYear">PK value for FiscalYearClose which data should be fetched into this FiscalYearClose object</param>
		Public Sub New(ByVal intFiscalYear As System.Int32)
			Me.InitClassFetch(intFiscalYear, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="intFiscalYear">PK value for FiscalYearClose which data should be fetched into this FiscalYearClose object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal intFiscalYear As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(intFiscalYear, Nothing, prefetchPathToUse)
		End Sub
		''' <summary>CTor</summary>
		''' <param name="intFiscalYear">PK value for FiscalYearClose which data should be fetched into this FiscalYearClose object</param>
		''' <param name="validator">The custom validator object for this FiscalYearCloseEntity</param>
		Public Sub New(ByVal intFiscalYear As System.Int32, ByVal validator As IValidator)
			Me.InitClassFetch(intFiscalYear, validator, Nothing)
		End Sub

		''' <summary>
		''' Deserialization constructor. Neither InitClassEmpty nor InitClassFetch runs here, so the
		''' field set comes only from the serialized data.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Reattaches the field-info and persistence-info providers after deserialization.
			' Without this, a deserialized entity cannot resolve its fields or be saved.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary> Performs extra tasks before deserialization of properties.</summary>
		''' <param name="fieldIndex">Index of the field which is set.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim currentFieldIndex As FiscalYearCloseFieldIndex = CType(fieldIndex, FiscalYearCloseFieldIndex)

			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)

			' No field here is a foreign key, so only the base class handling applies.
			Select Case currentFieldIndex
				Case Else
					Exit Select
			End Select

		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Method which will construct the datastructure with the fields which are in use. It's called after a fetch so the fields in use are known</summary>
		Protected Overrides Sub PostReadXmlFixups()
		End Sub


		''' <summary>Returns a list of RelationCollection objects which contain the relations available between EntityType instances related to this instance of EntityType and other IEntity objects</summary>
		''' <param name="fieldName">Fieldname or propertyname to match against the related entities.</param>
		''' <returns>relationCollection if filled, with system.data.entityRelation objects which has fieldname somewhere in it's internal data (field values of both sides e.g.). </returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			' Delegates to the shared version, which always returns an empty collection for this
			' entity.
			Return FiscalYearCloseEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Returns a list of RelationCollection objects which contain the relations available between EntityType instances related to this instance of EntityType and other IEntity objects</summary>
		''' <param name="fieldName">Fieldname or propertyname to match against the related entities.</param>
		''' <returns>relationCollection if filled, with system.data.entityRelation objects which has fieldname somewhere in it's internal data (field values of both sides e.g.). </returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			' No field of this entity takes part in a relation, so this always returns an empty
			' collection whatever name is passed.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case Else
					Exit Select
			End Select
			Return toReturn
		End Function

		''' <summary>Adds the PK values of added, not yet persisted EntityCollections to the relations of these Collections, which are required in case the parent is deleted before the 
		''' EntityCollection is saved. </summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)

			' Variable used for adding PK values of added, not yet persisted EntityCollections to the relations of these Collections, which are 
			' required in case the parent is deleted before the EntityCollection is saved.
			Dim referenceToCheck As IEntity = Nothing
			Dim entityToCheck As IEntity = Nothing


			Dim referenceCollectionToCheck As IEntityCollection = Nothing

			Call MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets a related entity property to the specified value. If it's a 1:1 related entity property and the related entity supports m:1 
		''' related entities of the same type, the property will be added to that collection. </summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)

			Select Case propertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Sets the related entity property to NULL, or if 1:n, removes entity from collection. If 1:1 and the related entity supports m:1 related entities, the related entity
		''' is added to that collection.</summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String)

			Select Case fieldName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Unsets the related entity property to NULL, or if 1:n, removes entity from collection. If 1:1 and the related entity supports m:1 related entities, 
		''' related entity is removed from that collection.</summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)

			Select Case fieldName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Gets a list of all directly depending related entities of this instance. These are entities of which we know that the FK values lie in this entity.</summary>	
		''' <returns>List of related entities via FK</returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Definition: Depending entities are entities for which their FK(s) are part of this entity.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			' Nothing is added, so this always returns an empty list.
			Return toReturn
		End Function

		''' <summary>Gets a list of all directly depending related entities of this instance. These are entities of which we know that the FK values lie in the related entities.</summary>
		''' <returns>List of related entities via FK</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Definition: Dependent entities are entities who's FK(s) are part of their own entity.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			' Nothing is added, so this always returns an empty list.
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this instance</summary>
		''' <returns>List of all entity collections.</returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()

			' This entity keeps no entity collections as members, so the list is always empty.
			Return toReturn
		End Function


		''' <summary>Fetches the entity the specified PK value from the persistent storage into this entity object.</summary>
		''' <param name="intFiscalYear">PK value for FiscalYearClose which data should be fetched into this FiscalYearClose object</param>
		Public Function FetchUsingPK(ByVal intFiscalYear As System.Int32) As Boolean
			' The DirectCast of Nothing picks the four-argument overload. Without it, the call
			' would be ambiguous among the overloads.
			Return FetchUsingPK(intFiscalYear, DirectCast(Nothing, IPrefetchPath), DirectCast(Nothing, Context), DirectCast(Nothing, ExcludeIncludeFieldsList))
		End Function

		''' <summary>Fetches the entity using the PK value specified inside the entity with the overruled prefetch path specified and with the overruled context specified.
		''' The path and context are passed to the persistence storage so only related data specified in the path is included in the fetch.</summary>
		''' <param name="intFiscalYear">PK value for FiscalYearClose which data should be fetched into this FiscalYearClose object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Function FetchUsingPK(ByVal intFiscalYear As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(intFiscalYear, prefetchPathToUse, DirectCast(Nothing, Context), DirectCast(Nothing, ExcludeIncludeFieldsList))
		End Function

		''' <summary>Fetches the entity using the PK value specified inside the entity with the overruled prefetch path specified and with the overruled context specified.
		''' The path and context are passed to the persistence storage so only related data specified in the path is included in the fetch.</summary>
		''' <param name="intFiscalYear">PK value for FiscalYearClose which data should be fetched into this FiscalYearClose object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use</param>
		Public Function FetchUsingPK(ByVal intFiscalYear As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' Passes Nothing for the field list, so every field is fetched.
			Return Fetch(intFiscalYear, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the entity using the PK value specified inside the entity with the overruled prefetch path specified and with the overruled context specified.
		''' The path and context are passed to the persistence storage so only related data specified in the path is included in the fetch. Use this fetch method to exclude or include
		''' certain fields to fetch.</summary>
		''' <param name="intFiscalYear">PK value for FiscalYearClose which data should be fetched into this FiscalYearClose object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use</param>
		''' <param name="excludedIncludedFields">The list of field to exclude or include when fetching.</param>
		Public Function FetchUsingPK(ByVal intFiscalYear As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' Fields excluded here stay unfetched, and their getters return the type default, as
			' with null.
			Return Fetch(intFiscalYear, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary>Refetches this entity from the persistent storage</summary>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the current IntFiscalYear, including an unsaved change. Fetch forces
			' that value back into the key field, so a changed key loads a different year's row.
			Return Fetch(Me.IntFiscalYear, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Tests if the field with the fieldIndex specified, has the null value in the original values (as recorded in the FieldValueObjects within this object or its subtypes).</summary>
		''' <returns>True if the field's original value is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As FiscalYearCloseFieldIndex) As Boolean
			' Reads the null flag held in the field object, which reflects the value as last read
			' or fetched, not a value set since.
			Return Me.Fields(CType(fieldIndex, Int32)).IsNull
		End Function

		''' <summary>Tests if the field with the fieldIndex specified, has the null value in the current value.</summary>
		''' <returns>True if the field's current value is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As FiscalYearCloseFieldIndex) As Boolean
			' Checks the current value, so a field set to null after a fetch reports True here and
			' may report False in TestOriginalFieldValueForNull.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CType(fieldIndex, Int32))
		End Function

		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>List of all relations of this entity.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New LORLETO.MelvoLor.DAL.RelationClasses.FiscalYearCloseRelations().GetAllRelations()
		End Function



		''' <summary>Adds the internal entity in the internal list of entities which should be saved after this entity is saved. Is meant for Internaluse only. Only valid for ISerializable entities.</summary>
		Protected Overrides Sub AddInternalsToContext()

		End Sub


		''' <summary>Inserts the entity into the persistent storage.</summary>
		''' <returns>True if insert succeeded, False otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' DirectCast throws InvalidCastException if CreateDAOInstance is overridden to return
			' any other DAO type. The two UpdateEntity methods below depend on the same cast.
			Dim dao As DaoClasses.FiscalYearCloseDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.FiscalYearCloseDAO)

			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function


		''' <summary>Updates the entity into the persistent storage.</summary>
		''' <returns>True if update succeeded, False otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As DaoClasses.FiscalYearCloseDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.FiscalYearCloseDAO)

			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function


		''' <summary> Updates this entity with its current values into the persistent storage, but only if the predicateexpression which is passed in evaluates to true. 
		''' If no updates took place because the predicate evaluated to false, false is returned. True is returned on a successful update.
		''' Only fields which are marked as dirty (changed) are updated. If no fields are dirty, the update is silently ignored. 
		''' </summary>
		''' <param name="updateRestriction">a predicate expression which will be injected into the where clause of the generated update query.</param>
		''' <returns>True if the update succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As DaoClasses.FiscalYearCloseDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.FiscalYearCloseDAO)

			' The restriction is added to the UPDATE's WHERE clause. When it matches no row, the
			' result is False and the stored row is left as it was.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function


		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' Fields must exist before IsNew is set and before InitClassMembers runs, since both
			' act on the entity's field set.
			Me.Fields = Me.CreateFields()
			Me.IsNew = True
			' The validator may be Nothing, in which case no custom validator is attached.
			Me.Validator = validatorToUse
			Me.InitClassMembers()
			OnInitialized()
		End Sub


		''' <summary>Creates the fields object collection for this object and its type hierarchy.</summary>
		''' <returns></returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.FiscalYearCloseEntity)
		End Function


		''' <summary>Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			' Each call returns a new Transaction object with the requested isolation level and
			' name.
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' Supplies the type defaults that the getters return for null fields.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets the related objects of the associated entities with this entity. Available if this entity supports the construction of
		''' a graph of related entities.</summary>
		''' <returns>Dictionary with per fieldname a list of objects which are related to this entity object through the relation 
		'''defined for that field where the field is the source field in the relation. The entity object already has to be populated with related
		''' entities, where the object is stored.</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()

			' No related entities are held, so the dictionary is always empty.
			Return toReturn
		End Function

		''' <summary>Initializes the class with the PK values specified, uses the validator object specified and fetches the rest.</summary>
		''' <param name="validator">Validator object for this entity</param>
		Protected Overridable Sub InitClassFetch(ByVal intFiscalYear As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			' The validator is set before InitClassMembers, so dependency injection and the
			' completion hook see it already in place.
			Me.Validator = validator
			Me.InitClassMembers()

			' Fields are created after InitClassMembers and just before the fetch, which fills
			' them. Hooks in OnInitClassMembersComplete therefore run before any field object
			' exists.
			Me.Fields = CreateFields()
			Dim fetchResult As Boolean = Fetch(intFiscalYear, prefetchPathToUse, Nothing, Nothing)

			' A missing row leaves the entity new, with the requested fiscal year already in field
			' 1. A later save then inserts a row for that year instead of updating one.
			Me.IsNew = Not (fetchResult)
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' Injection runs before OnInitClassMembersComplete, so the hook can use injected
			' members.
			Me.PerformDependencyInjection()


			OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' These dictionaries are shared by every instance. Anything added to them later is
			' seen by all entities of this type.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			' Dictionary.Add throws on a repeated key, so each field name may appear only once.
			' Keys are the property names as they stand, one empty dictionary per field.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrReference", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)

		End Sub

		''' <summary>Fetches the entity given the PK value from the persistent storage. If a predicate expression is specified, it also will be passed along to the dao code which
		''' will use it when generating the SQL queries. </summary>
		''' <param name="intFiscalYear">PK value for FiscalYearClose which data should be fetched into this FiscalYearClose object</param>
		Private Function Fetch(ByVal intFiscalYear As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim success As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()

				' Field 1 is IntFiscalYear, the primary key, not CntId at index 0. The value is
				' written straight into that field so FetchExisting can build its WHERE clause
				' from it. If the field order changes, this index must change with it.
				Me.Fields(1).ForcedCurrentValueWrite(intFiscalYear)

				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success is read from the field state, not from the DAO call. When no row matches
				' the fiscal year, the state stays non-Fetched and this returns False without
				' throwing.
				success = (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when OnFetch, the DAO or the fetch throws, so any hook
				' that pairs the two always gets its closing call.
				OnFetchComplete()
			End Try
			Return success
		End Function


		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Requested DAO instance.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateFiscalYearCloseDAO()
		End Function


		''' <summary>Creates a new Entity factory instance for the entity of this instance.</summary>
		''' <returns>Requested Factory instance.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New FactoryClasses.FiscalYearCloseEntityFactory()
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary> Gets the relations object which contains the complete relations of the entity of this type. </summary>
		Public Shared ReadOnly Property Relations As LORLETO.MelvoLor.DAL.RelationClasses.FiscalYearCloseRelations
			Get
				' Creates a new relations object on every read. Keep a reference rather than
				' reading this in a loop.
				Return New LORLETO.MelvoLor.DAL.RelationClasses.FiscalYearCloseRelations()
			End Get
		End Property
		''' <summary> Returns a Dictionary instance with custom property data of the current entity class. </summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, not a copy, so changes through this
				' property affect all instances.
				Return _customProperties
			End Get
		End Property
#End Region
#Region "Custom Property Functionality"

		''' <summary> Returns the name of this entity type. </summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName As String
			Get
				Return "FiscalYearCloseEntity"
			End Get
		End Property
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				' Returns the same shared dictionary as the static property, so instance and
				' static access always agree.
				Return CustomProperties
			End Get
		End Property
		''' <summary> Gets the field custom properties for all the fields of this entity type </summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Returns the shared per-field dictionaries themselves. The keys are exactly the
				' twelve names added in SetupCustomPropertyHashtables.
				Return _fieldsCustomProperties
			End Get
		End Property
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Returns the same shared dictionary as the static property.
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> The CntId property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property CntId As System.Int32
			Get
				' The second argument True asks for the type default when the column is null.
				' These getters cannot tell null from a real value, so use
				' TestCurrentFieldValueForNull when that matters.
				Return CInt(GetValue(0, True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(0, value, True)
			End Set
		End Property

		''' <summary> The IntFiscalYear property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property IntFiscalYear As System.Int32
			Get
				Return CInt(GetValue(1, True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary> The DtmDate property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property DtmDate As System.DateTime
			Get
				Return CDate(GetValue(2, True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary> The StrReference property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property StrReference As System.String
			Get
				Return CStr(GetValue(3, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary> The BlnPosted property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property BlnPosted As System.Boolean
			Get
				Return CBool(GetValue(4, True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary> The DtmPostedDate property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property DtmPostedDate As System.Nullable(Of System.DateTime)
			Get
				' The only getter that passes False. A null posted date comes back as Nothing
				' rather than a type default, so callers must handle a Nullable without a value.
				Return DirectCast(GetValue(5, False), System.Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				' Assigning a Nullable without a value stores null in the field.
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary> The StrGeneralLedgerId property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property StrGeneralLedgerId As System.String
			Get
				Return CStr(GetValue(6, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary> The SintRecVer property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property SintRecVer As System.Int16
			Get
				' CShort holds Int16 values only, from -32768 to 32767. A stored value outside
				' that range cannot be read through this property.
				Return CShort(GetValue(7, True))
			End Get
			Set(ByVal value As System.Int16)
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary> The DtmDateEntered property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property DtmDateEntered As System.DateTime
			Get
				Return CDate(GetValue(8, True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary> The StrUserName property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property StrUserName As System.String
			Get
				Return CStr(GetValue(9, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary> The StrTerminalName property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property StrTerminalName As System.String
			Get
				Return CStr(GetValue(10, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(10, value, True)
			End Set
		End Property

		''' <summary> The StrVer property of the Entity FiscalYearClose<br/><br/></summary>
		Public Overridable Property StrVer As System.String
			Get
				Return CStr(GetValue(11, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(11, value, True)
			End Set
		End Property


		''' <summary> Returns a hierarchy type, if this entity is in a hierarchy and if so, which type.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Int32
			Get
				Return CInt(EntityType.FiscalYearCloseEntity)
			End Get
		End Property
#End Region

		''' <summary>Member not used, only for hiding in IntelliSense</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor stops this class from being instantiated.
			''' </summary>
			Private Sub New()
				' no op.
			End Sub
		End Class
	End Class
End Namespace
