Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	''' <summary>Base class for the <see cref="SysReportEntity"/> instances. This class is generated and will have all the logic in the <see cref="SysReportEntity"/> class. This class is marked as serializable, however if you're using references to this entity in your own (de)serialized objects, make sure to mark these references as NonSerialized and manually reattach the related entities after the deserialization of your own object graph! </summary>
	<Serializable()>
	Public MustInherit Class SysReportEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' Runs once per AppDomain, before the first instance or shared member is used, so the
			' shared dictionaries are always filled by the time any property returns them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()

			' No validator is supplied here, so the entity starts with Validator set to Nothing.
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strReportId">PK value for SysReport which data should be fetched into this SysReport object</param>
		Public Sub New(ByVal strReportId As System.String)
			MyBase.New
			InitClassFetch(strReportId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strReportId">PK value for SysReport which data should be fetched into this SysReport object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strReportId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New
			InitClassFetch(strReportId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strReportId">PK value for SysReport which data should be fetched into this SysReport object</param>
		''' <param name="validator">The custom validator object for this SysReportEntity</param>
		Public Sub New(ByVal strReportId As System.String, ByVal validator as IValidator)
			MyBase.New
			InitClassFetch(strReportId, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info">Serialization info object</param>
		''' <param name="context">Serialization context</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base must restore the serialized state first. FixupDeserialization then
			' reattaches the field and persistence info providers, which are not carried in the
			' serialized data.
			MyBase.New(info, context)
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Performs the desync Setup of an FK field change. Is synced with the related entity's PK field if the entity is in a relationship which demands it. Will unset the related entities of which this entity is a subtype if the related entity is changed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' This entity has no foreign key fields, so every index falls to Case Else and only
			' the base handling runs.
			Dim fieldIndexEnum As SysReportFieldIndex = CType(fieldIndex, SysReportFieldIndex)
			Select Case fieldIndexEnum
				Case Else
					Exit Select
			End Select
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Returns the InheritanceInfoProvider responsible for this entity</summary>
		''' <returns>The InheritanceInfoProvider responsible for this entity</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Performs post-deserialization XML fixups, when there are RelatedEntityFields in the entity.</summary>
		Protected Overrides Sub PostReadXmlFixups()
		End Sub

		''' <summary>Gets the relations the fieldname specified is mapped on for the many-to-one relations wrapped by this type.</summary>
		''' <returns>An array of relations the field is mapped on, empty resultset if the field is a pure entity field.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			' Delegates to the shared version, which always returns an empty collection because
			' this entity has no many-to-one relations.
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relations the fieldname specified is mapped on for the many-to-one relations wrapped by this type.</summary>
		''' <param name="fieldName">Name of the field.</param>
		''' <returns>An array of relations the field is mapped on, empty resultset if the field is a pure entity field.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			Dim toReturn As New RelationCollection

			Dim fieldname_lowercase As String = fieldName

			' Always empty; no field name maps to a relation.
			Return toReturn
		End Function

		''' <summary> Gets the object data for serializing this object</summary>
		''' <param name="info">Serialization info object</param>
		''' <param name="context">Serialization context</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)

			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntity = Nothing
			Dim collToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection = Nothing

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' With no related entity properties, every property name is ignored and the entity
			' passed in is not stored.
			Select Case propertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of the field mapping onto the entityproperty to set the relation with</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)

			' No field maps to a relation, so the call has no effect for any field name.
			Select Case fieldName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary> Unsets the related entity property to the entity specified. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity</param>
		''' <param name="fieldName">Name of the field mapping onto the entityproperty to unset the relation from</param>
		''' <param name="signalRelatedEntityManyToOne">Bool which can indicate that the signaling of a changed many-to-one related entity is needed, after the new related entity has been set</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Nothing is ever set, so there is nothing to unset for any field name.
			Select Case fieldName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary> Collects all related entities for this entity.</summary>
		''' <returns>List with entity references of the type SD.LLBLGen.Pro.ORMSupportClasses.IEntity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Always empty. No related entities exist, so none must be saved before this one.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()

			Return toReturn
		End Function

		''' <summary> Collects all related entities for this entity.</summary>
		''' <returns>List with entity references of the type SD.LLBLGen.Pro.ORMSupportClasses.IEntity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Always empty. No related entities exist, so none must be saved after this one.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()

			Return toReturn
		End Function

		''' <summary>Collects all related entity-collections for this entity.</summary>
		''' <returns>List with entity collection references of the type SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' Always empty. This entity holds no member collections.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()

			Return toReturn
		End Function

		''' <summary>Gets all related data objects of this entity.</summary>
		''' <returns>Empty dictionary.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Always an empty dictionary, never Nothing.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			Return toReturn
		End Function


#Region "Custom Methods and Properties"
#Region "Custom Functions"
		''' <summary> Core method which tries to retrieve the single instance of SysReport specified by the primary key value specified.</summary>
		Public Function FetchUsingPK(ByVal strReportId As System.String) As Boolean

			' All FetchUsingPK overloads end in the private Fetch. They return False when no row
			' has this key, leaving the entity new.
			return FetchUsingPK(strReportId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Core method which tries to retrieve the single instance of SysReport specified by the primary key values specified.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use.</param>
		Public Function FetchUsingPK(ByVal strReportId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			return FetchUsingPK(strReportId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Core method which tries to retrieve the single instance of SysReport specified by the primary key values specified.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use.</param>
		''' <param name="contextToUse">The context to use when fetching, or Nothing if there is no context to supply.</param>
		Public Function FetchUsingPK(ByVal strReportId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean

			' Passes Nothing for the field list, so every field is fetched.
			Return Fetch(strReportId, prefetchPathToUse, contextToUse,  nothing)
		End Function

		''' <summary> Core method which tries to retrieve the single instance of SysReport specified by the primary key values specified.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use.</param>
		''' <param name="contextToUse">The context to use when fetching, or Nothing if there is no context to supply.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance to use as the meta-data for this FetchUsingPK action, or Nothing if the action has no filters specified.</param>
		Public Function FetchUsingPK(ByVal strReportId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

			' A non-null list limits which fields are loaded. Fields left out are not filled by
			' this fetch.
			Return Fetch(strReportId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Re-fetches the content of this entity using its current primary key value.</summary>
		Public Overrides Function Refetch() As Boolean
			' Keys on the current StrReportId, not the value last read from storage. If the
			' property was changed in memory, this loads the row for the new key, or returns False
			' if there is none.
			Return Fetch(StrReportId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests the original value of a field for null.</summary>
		''' <param name="fieldIndex">Index of the tield to test.</param>
		''' <returns>True if empty otherwise False.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As SysReportFieldIndex) As Boolean
			' Reads the field's IsNull flag, while TestCurrentFieldValueForNull checks the current
			' value. After an in-memory set the two can disagree.
			Return DirectCast(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests the current value of a field for null.</summary>
		''' <param name="fieldIndex">Index of the tield to test.</param>
		''' <returns>True if empty otherwise False.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As SysReportFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the SysReportEntity.</summary>
		''' <returns>A list of all relations of this entity.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New SysReportRelations().GetAllRelations()
		End Function

		''' <summary>
		''' Base implementation for adding all entity type members and class members defined in this class to the context. 
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub

		''' <summary> Saves the current instance's data to the persistent storage using the supplied Dao instance. May be overritten by inheriting classes.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As SysReportDAO = CType(CreateDAOInstance(), SysReportDAO)

			' Joins the entity's current transaction. The DAO result is returned unchanged as the
			' success flag.
			InsertEntity = dao.AddNew(Me.Fields, MyBase.Transaction)
		End Function

		''' <summary> Saves the current instance's data to the persistent storage using the supplied Dao instance. May be overritten by inheriting classes.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As SysReportDAO = CType(CreateDAOInstance(), SysReportDAO)

			' Joins the same transaction as inserts. The outcome is whatever the DAO reports.
			UpdateEntity = dao.UpdateExisting(Me.Fields, MyBase.Transaction)
		End Function

		''' <summary>Updates the entity in the persistent storage related to this current instance, using DAO</summary>
		''' <param name="updateRestriction">Optional extra predicate expression to make the update more selective. Will be And-ed together with the primary key predicate. If not specified, or specified ones evaluate to empty, will be ignored.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As SysReportDAO = CType(CreateDAOInstance(), SysReportDAO)

			' When the restriction excludes the stored row, the AND with the key matches nothing
			' and no row is updated.
			UpdateEntity = dao.UpdateExisting(Me.Fields, MyBase.Transaction, updateRestriction)
		End Function


		''' <summary>Initializes an empty Entity instance. Calls the Completed method as the last step.</summary>
		''' <param name="validatorToUse">The validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' OnInitializing and OnInitialized bracket the whole setup. Handlers on OnInitialized
			' see the fields created, IsNew set and members initialized.
			OnInitializing()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.Fields = CreateFields()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmptyPostFieldSetCode
			' __LLBLGENPRO_USER_CODE_REGION_END
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmptyIsNewOverride
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmptyPostInitClassMembersCalls
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitialized()
		End Sub

		''' <summary> Creates a new instance of the EntityFields object this class is using</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' Each call builds a fresh field set for SysReportEntity, discarding any values held
			' in the previous one.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.SysReportEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			' Returns a new transaction on every call; nothing is reused between calls.
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new TypeDefaultValue instance</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' Supplies the per-type default values used when a field value is read as null.
			Return new TypeDefaultValue()
		End Function
#End Region

#Region "Entity Initialization"
		''' <summary>Initializes this Entity instance with the Primary Key value specified. Calls the Completed method as the last step.</summary>
		''' <param name="strReportId">PK value for SysReport which data should be fetched into this SysReport object</param>
		''' <param name="validator">The custom validator object for this SysReportEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strReportId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()

			MyBase.Validator = validator
			' Here InitClassMembers and dependency injection run before CreateFields assigns
			' Fields, unlike InitClassEmpty where fields come first. Code in the member init
			' region must not rely on Fields on this path.
			InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END

			MyBase.Fields = CreateFields()
			' The result of this fetch decides IsNew. When the key matches no row, the entity
			' stays new but already carries the requested StrReportId in field 1.
			Dim fetchSucceeded as Boolean = Fetch(strReportId, prefetchPathToUse, Nothing, Nothing)
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetchPostFetch
			' __LLBLGENPRO_USER_CODE_REGION_END

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetchIsNewOverride
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.IsNew = Not(fetchSucceeded)

			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			PerformDependencyInjection()
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitClassMembersComplete()
		End Sub
#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			' Keys here must equal the property names exactly, since lookups go by field name.
			' Each field gets its own empty dictionary, so every field name is present even with
			' no custom properties defined.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrReportId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBaseReportId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrReportDefinitionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrReportDefinitionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrReportNameEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrReportNameAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnSystemReport", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnDefaultReport", fieldHashtable)
		End Sub
#End Region

#Region "Fetch logic"

		''' <summary> 
		''' Fetches the entity using Primary keys specified and the prefetch path specified. 
		''' </summary>
		''' <param name="strReportId">PK value for SysReport which data should be fetched into this SysReport object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for fetching the data, can be Nothing.</param>
		''' <param name="contextToUse">The context to use when fetching, or Nothing if there is no context to supply.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance to use as the meta-data for this FetchUsingPK action, or Nothing if the action has no filters specified.</param>
		''' <returns>true if succeeded, false otherwise. If false is returned, this object is still in 'new' state</returns>
		Private Function Fetch(ByVal strReportId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

			Try
				OnFetch()
				Dim toReturn as Boolean
				Dim dao As IDao = CreateDAOInstance()
				' Writes the key straight into field 1 (StrReportId) before the DAO runs, because
				' FetchExisting reads the key from this entity's own fields. Index 1 must stay in
				' step with the StrReportId property and SysReportFieldIndex, or the fetch filters
				' on the wrong column. This raw write does not go through the SetValue path the
				' property setter uses.
				DirectCast(Me.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strReportId)

				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged only by the field state. If no row matches the key,
				' FetchExisting leaves the state short of Fetched and this returns False. The key
				' written above is still held in the fields.
				toReturn = Me.Fields.State = SD.LLBLGen.pro.ORMSupportClasses.EntityState.Fetched
				return toReturn
			Finally
				' Runs in Finally, so OnFetchComplete still fires when OnFetch, the DAO or
				' FetchExisting throws. The exception then carries on to the caller with no return
				' value.
				OnFetchComplete()
			End Try
		End Function

		''' <summary>
		''' Base method implementation for creating a new Dao instance derived from DaoBase specific for the type implementing this method. 
		''' Specific type implementations of this class needs to implement their own Dao creation by overriding this method.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Each call returns a new SysReportDAO from the factory. InsertEntity and UpdateEntity
			' cast this result to SysReportDAO, so it must stay that type.
			Return DAOFactory.CreateSysReportDAO()
		End Function

		''' <summary>Creates a new entity factory which produces this type of entities.</summary>
		''' <returns>Entity factory for creating entities of this instance type.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' Factory for creating this entity type; it must produce SysReportEntity instances.
			Return New LORLETO.MelvoLor.DAL.FactoryClasses.SysReportEntityFactory
		End Function
#End Region


		''' <summary>Gets a mapping of entity and field members to various values, i.e. customer properties.</summary>
		''' <remarks>This member contains all labels, tooltips, custom properties and field custom properties defined in the designer for this entity.</remarks>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Returns the shared dictionary itself, not a copy. A change made through one
				' entity is seen by every SysReportEntity instance.
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the field custom properties of this entity type, mapped on the field name.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns a new SysReportRelations object with the relations of this entity.</summary>
		Public Shared ReadOnly Property Relations As SysReportRelations
			Get
				' Builds a new SysReportRelations on every read, so callers never share or alter a
				' common relations object.
				Return New SysReportRelations()
			End Get
		End Property

		''' <summary>Gets a collection of customproperties defined for the entity, mapped on the key an sich.</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				' Same shared instance as CustomPropertiesOfType. Adding to it affects all
				' instances of this type.
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets the name for the entity used on an O/R designer surface</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property LLBLGenProEntityName As String
			Get 
				' This text must equal the entity name used in the designer mapping.
				Return "SysReportEntity"
			End Get
		End Property

		''' <summary>Gets a collection of customproperties defined for the entity, mapped on the key an sich.</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String) 
			Get
				Return SysReportEntityBase.CustomProperties
			End Get
		End Property
#End Region

		''' <summary>The CntId property of the SysReport entity (field index 0).</summary>
		Public Overridable ReadOnly Property CntId As Integer
			Get
				' CntId has no setter in this class, so callers cannot assign it through the
				' property. It still holds index 0 in the field layout.
				Return CInt(GetValue(0, True))
			End Get
		End Property

		''' <summary>The StrReportId property of the SysReport entity (field index 1).</summary>
		Public Overridable Property StrReportId As String
			Get
				' The hard-coded indices 0 to 8 in these accessors must match the order of
				' SysReportFieldIndex and of the fields built by CreateFields. Shifting one field
				' without the others maps a property onto the wrong column.
				Return CStr(GetValue(1, True))
			End Get
			Set(ByVal value As String)
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary>The StrBaseReportId property of the SysReport entity (field index 2).</summary>
		Public Overridable Property StrBaseReportId As String
			Get
				Return CStr(GetValue(2, True))
			End Get
			Set(ByVal value As String)
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary>The StrReportDefinitionEn property of the SysReport entity (field index 3).</summary>
		Public Overridable Property StrReportDefinitionEn As String
			Get
				Return CStr(GetValue(3, True))
			End Get
			Set(ByVal value As String)
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary>The StrReportDefinitionAr property of the SysReport entity (field index 4).</summary>
		Public Overridable Property StrReportDefinitionAr As String
			Get
				Return CStr(GetValue(4, True))
			End Get
			Set(ByVal value As String)
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary>The StrReportNameEn property of the SysReport entity (field index 5).</summary>
		Public Overridable Property StrReportNameEn As String
			Get
				Return CStr(GetValue(5, True))
			End Get
			Set(ByVal value As String)
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary>The StrReportNameAr property of the SysReport entity (field index 6).</summary>
		Public Overridable Property StrReportNameAr As String
			Get
				Return CStr(GetValue(6, True))
			End Get
			Set(ByVal value As String)
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary>The BlnSystemReport property of the SysReport entity (field index 7).</summary>
		Public Overridable Property BlnSystemReport As Boolean
			Get
				Return CBool(GetValue(7, True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary>The BlnDefaultReport property of the SysReport entity (field index 8).</summary>
		Public Overridable Property BlnDefaultReport As Boolean
			Get
				Return CBool(GetValue(8, True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary>Member not used for this entity, always returns InheritanceHierarchyType [LLBLGenProIsInHierarchyOfType] </summary>
		<Browsable(False), XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType
			Get
				' This entity is in no inheritance hierarchy, so no subtype or supertype handling
				' applies.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns false, this entity is not a subtype.</summary>
		<Browsable(False), XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get 
				Return False
			End Get
		End Property

		''' <summary>Drives the type of the Entity it represents. Value should be value of enum EntityType. Always returns EntityType.SysReportEntity</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get 
				' Must agree with the type passed to CreateFields, EntityType.SysReportEntity, so
				' the type value and the field layout describe the same entity.
				Return CInt(EntityType.SysReportEntity)
			End Get
		End Property

		''' <summary>Contains string constants to be used as member name strings.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor stops the class from being created; it is used only as a
			''' holder of shared names and defines none here.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
