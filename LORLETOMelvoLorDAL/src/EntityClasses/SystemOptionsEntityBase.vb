Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.Data
Imports System.Collections
Imports System.Collections.Generic

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary>Generic base class which is used as a base for the entities. It contains all generic functionality which is the same for every entity class.</summary>
	<Serializable()> _
	Public MustInherit Class SystemOptionsEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> CTor</summary>
		Shared Sub New()
			' This runs once per type, before the first instance is created or any shared member
			' is used. That guarantees the shared properties never return Nothing.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			' No validator is set and the database is not touched. The entity starts as a new,
			' unsaved row.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strOptionDescription">PK value for SystemOptions which data should be fetched into this SystemOptions object</param>
		Public Sub New(ByVal strOptionDescription As System.String)
			' This constructor goes to the database at once. Check IsNew afterwards to see whether
			' a row with this description was found.
			Me.InitClassFetch(strOptionDescription, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strOptionDescription">PK value for SystemOptions which data should be fetched into this SystemOptions object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strOptionDescription As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			' This fetches with the given prefetch path and leaves the validator set to Nothing.
			Me.InitClassFetch(strOptionDescription, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strOptionDescription">PK value for SystemOptions which data should be fetched into this SystemOptions object</param>
		''' <param name="validator">The custom validator object for this SystemOptionsEntity</param>
		Public Sub New(ByVal strOptionDescription As System.String, ByVal validator As IValidator)
			' This fetches with the given validator and no prefetch path.
			Me.InitClassFetch(strOptionDescription, validator, Nothing)
		End Sub
		''' <summary>
		''' The serializable type needs this constructor so it can be rebuilt from
		''' SerializationInfo.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' The base constructor restores the field data first. The fixup then reattaches field
			' and persistence info from the singletons, which the restored entity needs before it
			' can be saved or fetched.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' No field of this entity is a foreign key, so every index falls to Case Else and only
			' the base logic runs.
			Dim enumValue As SystemOptionsFieldIndex = CType(fieldIndex, SystemOptionsFieldIndex)
			Select Case enumValue
				Case Else
					' no action
			End Select
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Performs the fixups needed after this entity was read from XML.</summary>
		Protected Overrides Sub PostReadXmlFixups()


		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			Dim toReturn As New RelationCollection()
			' Every field name falls to Case Else. Callers always get an empty collection, never
			' Nothing.
			Select Case fieldName


				Case Else
					' No relations
			End Select

			Return toReturn
		End Function


		''' <summary>Gets called after the entity was serialzed. It will remove the related entity which might cause circular references. This is controlled by the actual entity classes.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)

			Dim collectionsQueue As Queue(Of IEntityCollection) = Nothing
			Dim relationsToGoDeeperQueue As Queue(Of IEntityRelation) = Nothing
			Dim relatedEntity As IEntity = Nothing

			MyBase.GetObjectData(info, context)

		End Sub

		''' <summary>Sets the related entities which are made with the adapter to a child property which one level deeper in the hierarchy. Used by the TypeConverter to obtain nested properties.</summary>
		''' <param name="propertyName">Name of property to set up.</param>
		''' <param name="entity">Value to set.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			' No property holds a related entity, so any name is ignored.
			Select Case propertyName


				Case Else
					' no action
			End Select


		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' No field maps onto a relation, so the entity is never stored.
			Select Case fieldName


				Case Else
					' No Action
			End Select
		End Sub

		''' <summary>Unsets the relation mapped with entity field fieldName in RelatedEntitiesForFieldsInRelation. Used by the Dao classes</summary>
		''' <param name="relatedEntity">The entity to unset the relation for.</param>
		''' <param name="fieldName">The field into RelatedEntitiesForFieldsInRelation which points to the relation which should be unset</param>
		''' <param name="signalRelatedEntityManyToOne">Unused by this class</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Nothing is ever set by SetRelatedEntity, so there is nothing to unset.
			Select Case fieldName


				Case Else
					' No Action
			End Select
		End Sub

		''' <summary>Returns a list of all the related entities which should be persisted before this entity is persisted.</summary>
		''' <returns></returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This returns an empty list, never Nothing, so nothing is saved before this entity.
			Dim toReturn As New List(Of IEntity)()

			Return toReturn
		End Function


		''' <summary>Returns a list of all the related entities which should be persisted after this entity is persisted.</summary>
		''' <returns></returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' This returns an empty list, never Nothing, so nothing is saved after this entity.
			Dim toReturn As New List(Of IEntity)()


			Return toReturn
		End Function
		''' <summary>Returns a list of all member entity collections, including those in all of it's inheritors.</summary>
		''' <returns></returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' The entity holds no member collections. Callers get an empty list.
			Dim toReturn As New List(Of IEntityCollection)()


			Return toReturn
		End Function


#Region "Custom Entity Methods"

		''' <summary>Fetches the contents of this SystemOptionsEntity using the to fetch PK specified in the parameters. When this method returns true, the contents
		'''  of this SystemOptionsEntity is loaded with the fetched data. When this method returns false, the contents of this SystemOptionsEntity is cleared.</summary>
		''' <param name="strOptionDescription">PK value for SystemOptions which data should be fetched into this SystemOptions object</param>
		''' <returns>true if succeeded, false otherwise</returns>		
		Public Function FetchUsingPK(ByVal strOptionDescription As System.String) As Boolean
			' This overload and the one after it forward to the four-argument overload, passing
			' Nothing for the arguments they omit.
			Return Me.FetchUsingPK(strOptionDescription, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this SystemOptionsEntity using the to fetch PK specified in the parameters. When this method returns true, the contents
		''' of this SystemOptionsEntity is loaded with the fetched data. When this method returns false, the contents of this SystemOptionsEntity is cleared.</summary>
		''' <param name="strOptionDescription">PK value for SystemOptions which data should be fetched into this SystemOptions object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>		
		Public Function FetchUsingPK(ByVal strOptionDescription As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strOptionDescription, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this SystemOptionsEntity using the fetch path defined with the Meta Data class. When this method returns true, the contents
		'''  of this SystemOptionsEntity is loaded with the fetched data. When this method returns false, the contents of this SystemOptionsEntity is cleared.</summary>
		''' <param name="strOptionDescription">PK value for SystemOptions which data should be fetched into this SystemOptions object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context instance to use for entity caching.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strOptionDescription As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' An excluded-fields list of Nothing means all fields are fetched.
			Return Fetch(strOptionDescription, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this SystemOptionsEntity using the fetch path defined with the Meta Data class. When this method returns true, the contents
		''' of this SystemOptionsEntity is loaded with the fetched data. When this method returns false, the contents of this SystemOptionsEntity is cleared.</summary>
		''' <param name="strOptionDescription">PK value for SystemOptions which data should be fetched into this SystemOptions object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context instance to use for entity caching.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance which will specify which fields to exclude or include during fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strOptionDescription As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strOptionDescription, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


	''' <summary>Refetches this entity from the persistent storage. Will reset any modification made to any of the fields of this entity.</summary>
	Public Overrides Function Refetch() As Boolean
		' This refetches by the current StrOptionDescription, not the value that was originally
		' loaded. If the description was changed after a fetch, this loads a different row, or
		' finds none and returns False.
		Return Me.Fetch(Me.StrOptionDescription, Nothing, Nothing, Nothing)
	End Function

	''' <summary>Tests original field value for the field specified for null. If null, returns true.</summary>
	''' <param name="fieldIndex">Field index of the field to test for null original value</param>
	''' <returns>Returns true if field value is null</returns>
	Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As SystemOptionsFieldIndex) As Boolean
		Return DirectCast(Me.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
    End Function

	''' <summary>Tests current field value for the field specified for null. If null, returns true.</summary>
	''' <param name="fieldIndex">Field index of the field to test for null current value</param>
	''' <returns>Returns true if field value is null</returns>
	Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As SystemOptionsFieldIndex) As Boolean
		' This checks the current value, which reflects any change made since the fetch.
		Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
    End Function

#End Region


#Region "Custom Adapter/TypeDescriptor Code"

		''' <summary>Collects and returns all available relations for this entity type. This method is the same as GetAllRelations but uses a static
		''' function.</summary>
		''' <returns>IEntityRelation instances</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New SystemOptionsRelations()).GetAllRelations()
		End Function


#End Region

#Region "Included code"

        ' __LLBLGENPRO_USER_CODE_REGION_START CustomCode
		' __LLBLGENPRO_PROTOTYPE_REGION_START AdditionalMethods
		' __LLBLGENPRO_PROTOTYPE_REGION_END
        ' __LLBLGENPRO_USER_CODE_REGION_END

#End Region

#Region "Custom Entity Save methods and overrides"


		''' <summary>Adds the internals to the passed in Dictionary of EntityCollections, which are "related" to this Entity. Used for recursive saving based on certain referential constraints.</summary>
		Protected Overrides Sub AddInternalsToContext()


		End Sub

		''' <summary>Inserts the data of this entity into the persistent storage. To be used by inheriting classes.</summary>
		''' <returns>true if this entity was saved to the database to obtain the PK of a newly inserted row.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' Me.Transaction is passed so that the insert joins the transaction the entity is part
			' of, if there is one. A new DAO instance is created for each call.
			Dim toReturn As Boolean = DirectCast(CreateDAOInstance(), SystemOptionsDAO).AddNew(Me.Fields, Me.Transaction)
			' __LLBLGENPRO_USER_CODE_REGION_START PostInsertEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Updates the data of this entity, currently in the entity, into the persistent storage, to be used by inheriting classes.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			' This runs inside Me.Transaction, as the insert does. The result comes straight from
			' the DAO.
			Dim toReturn As Boolean = DirectCast(CreateDAOInstance(), SystemOptionsDAO).UpdateExisting(Me.Fields, Me.Transaction)
			' __LLBLGENPRO_USER_CODE_REGION_START PostUpdateEntity
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Updates the data of this entity, currently in the entity, into the persistent storage, to be used by inheriting classes. DOES NOT PERFORM ANY ACTION ON RELATED ENTITIES OR COLLECTIONS. Use with care.</summary>
		''' <param name="updateRestriction">The predicate expression to use as the filter for the update</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			' The caller's predicate is passed to the DAO together with the fields. Unlike the
			' other UpdateEntity overload, this one has no post-update user code region.
			Return DirectCast(CreateDAOInstance(), SystemOptionsDAO).UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

#End Region

#Region "Custom Entity Initialization routines"
		''' <summary>Initializes the internals of this entity, to initialize all fields / routine switches and entity property status to a defined value not equal to the default value
		'''</summary>
		''' <param name="validatorToUse">The validator object to use for this entity.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' The OnInitializing and OnInitialized calls wrap all setup, so handlers on either
			' event see the entity either before any fields exist or fully built.
			Me.OnInitializing()

			Me.Fields = Me.CreateFields()
			' IsNew is set to True because nothing has been fetched, so a save of an empty entity
			' takes the insert path.
			Me.IsNew = True
			Me.Validator = validatorToUse

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.InitClassMembers()
			Me.OnInitialized()
		End Sub


		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.SystemOptionsEntity)
		End Function


		''' <summary>Creates from the current values inside the entity a Transaction object.</summary>
		''' <returns>Ready to use Transaction object, not started.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			' The transaction is returned without being started. The caller controls when it
			' begins and ends.
			Return New Transaction(levelOfIsolation, name)
		End Function


        ''' <summary>
        ''' This supplies the defaults that GetValue returns when it is called with True and the
        ''' field is null. Examples are 0 for CntId and SintRecVer, and False for BlnOptionSetting.
        ''' </summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

        ''' <summary>Collects and returns the related entities which have FK fields in this entities mapped fields as well as this entity's PK fields.</summary>
        ''' <returns>A dictionary which contains the related entities as the value and the name of the single object as the key value or the role name for 1:n related entities.</returns>
        ''' <remarks>Be sure to always call the base method first as this method will reset the dictionary and rebuild it. This method is always called by SaveDependentEntities</remarks>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            ' This returns a new empty dictionary on each call.
            Dim toReturn As New Dictionary(Of String, Object)()


            Return toReturn
        End Function


		''' <summary>Initializes this entity with data inside of it.</summary>
		''' <param name="strOptionDescription">PK value for SystemOptions which data should be fetched into this SystemOptions object</param>
		''' <param name="validator">Validator object for this entity</param>
		''' <param name="prefetchPathToUse">Prefetch path to use, used solely when used with the DataPortal</param>
		Protected Overridable Sub InitClassFetch(ByVal strOptionDescription As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' If no row matches the key, the entity ends up with IsNew set to True. The
			' description has already been written into its key field, so a later save treats it
			' as a new row.
			Me.OnInitializing()
			Me.Validator = validator
			Me.InitClassMembers()
			' The fields must exist before Fetch is called, because Fetch writes the key straight
			' into Me.Fields.
			Me.Fields = CreateFields()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetchPreDaoCall
			' __LLBLGENPRO_USER_CODE_REGION_END

			Dim fetchResult As Boolean = Fetch(strOptionDescription, prefetchPathToUse, Nothing, Nothing)

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetchPostDaoCall
			' __LLBLGENPRO_USER_CODE_REGION_END

			Me.IsNew = Not(fetchResult)

			Me.OnInitialized()

		End Sub

		''' <summary>Initializes the member collections and related entity references of this entity.</summary>
		Private Sub InitClassMembers()

			' Dependency injection runs before the user region and OnInitClassMembersComplete, so
			' injected members are already in place when they run.
			Me.PerformDependencyInjection()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END


			OnInitClassMembersComplete()
		End Sub
#End Region

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' No entity-level custom properties are added, so CustomProperties is always an empty
			' dictionary and never Nothing.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Every field gets its own new dictionary. Reusing one instance would make a custom
			' property added to one field appear on all of them.
			fieldHashtable = New Dictionary(Of String, String)()
			' Each key must match a field name exactly. Looking up any other name with the indexer
			' throws KeyNotFoundException.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOptionDescription", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOptionSetting", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecOptionSetting", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnOptionSetting", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmOptionSetting", fieldHashtable)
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

		''' <summary>Fetches the contents of this entity using the passed in primary key field values</summary>
		''' <param name="strOptionDescription">PK value for SystemOptions which data should be fetched into this SystemOptions object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context instance to use for entity caching.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance which will specify which fields to exclude or include during fetch</param>
		''' <returns>true if successful, false otherwise</returns>
		Private Function Fetch(ByVal strOptionDescription As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				Me.OnFetch()

				' __LLBLGENPRO_USER_CODE_REGION_START FetchEntityUsingPKMethodPreFetch
				' __LLBLGENPRO_USER_CODE_REGION_END
				Dim dao As IDao = Me.CreateDAOInstance()
				' The key is written into the field before the DAO call because FetchExisting
				' reads the key from this entity's fields. Without this write, the fetch would use
				' whatever key the entity already held.
				DirectCast(Me.Fields(CInt(SystemOptionsFieldIndex.StrOptionDescription)), IEntityFieldCore).ForcedCurrentValueWrite(strOptionDescription)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' __LLBLGENPRO_USER_CODE_REGION_START FetchEntityUsingPKMethodPostFetch
				' __LLBLGENPRO_USER_CODE_REGION_END

				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' This sits in Finally so that OnFetchComplete also runs when FetchExisting
				' throws. The result is taken from the field state rather than from a DAO return
				' value, so a missing row gives False instead of an exception.
				Me.OnFetchComplete()
			End Try
		End Function

		Protected Overrides Function CreateDAOInstance() As IDao
			' A new DAO is created on each call. No DAO state carries over between a fetch, an
			' insert and an update.
			Return DAOFactory.CreateSystemOptionsDAO()
		End Function

		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New SystemOptionsEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>Generic definition of the Relations collection for this type. This is used to obtain these relations from the persistent storage.</summary>
		Public Shared ReadOnly Property Relations() As SystemOptionsRelations
			Get
				' A new SystemOptionsRelations is built on every read, so callers do not share an
				' instance.
				Return New SystemOptionsRelations()
			End Get
		End Property

		''' <summary>Gets the custom properties for this entity type.</summary>
		''' <remarks>Mainly for use by the designer at design-time</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to know, because it's prefixed with the namespace.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "SystemOptionsEntity"
			End Get
		End Property

		''' <summary>Gets the custom properties for this entity type.</summary>
		''' <remarks>Mainly for use by the designer at design-time</remarks>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' This returns the same shared dictionary as CustomProperties, not a copy.
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties for the field with the name param. </summary>
		''' <remarks>Mainly for use by the designer</remarks>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
#End Region

#Region "Custom Entity Property code"

        ''' <summary>Retrieves the custom properties for the field with the name param. </summary>
		''' <remarks>Mainly for use by the designer</remarks>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This returns the same shared dictionary as FieldsCustomProperties, not a copy.
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the value of the entity field CntId </summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' For fields that are not nullable, passing True returns the type default when the
				' stored value is null. That default comes from the provider built in
				' CreateTypeDefaultValueProvider. CntId has no setter, so callers cannot assign it
				' through this property.
				Return CType(Me.GetValue(SystemOptionsFieldIndex.CntId, True), System.Int32)
			End Get
		End Property
		''' <summary>Returns the value of the entity field StrOptionDescription </summary>
		Public Overridable Property StrOptionDescription() As System.String
			Get
				Return CType(Me.GetValue(SystemOptionsFieldIndex.StrOptionDescription, True), System.String)
			End Get
			Set(ByVal value As System.String)
				' StrOptionDescription is the primary key. Changing it changes which row a later
				' Refetch or FetchUsingPK call without a key argument will look for.
				Me.SetValue(SystemOptionsFieldIndex.StrOptionDescription, value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity field StrOptionSetting </summary>
		Public Overridable Property StrOptionSetting() As System.String
			Get
				Return CType(Me.GetValue(SystemOptionsFieldIndex.StrOptionSetting, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(SystemOptionsFieldIndex.StrOptionSetting, value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity field DecOptionSetting </summary>
		Public Overridable Property DecOptionSetting() As System.Nullable(Of System.Double)
			Get
				' Passing False keeps a stored null as Nothing, so callers can tell an unset value
				' apart from 0.
				Dim toReturn As Object = MyBase.GetValue(SystemOptionsFieldIndex.DecOptionSetting, False)
				If toReturn Is Nothing then
					Return Nothing
				End If
				' This converts the boxed Double into Nullable(Of Double). Any non-null stored
				' value comes back with HasValue set to True.
				Return CType(toReturn, System.Nullable(Of System.Double))
			End Get
			Set(ByVal value As System.Nullable(Of System.Double))
				Me.SetValue(SystemOptionsFieldIndex.DecOptionSetting, value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity field BlnOptionSetting </summary>
		Public Overridable Property BlnOptionSetting() As System.Boolean
			Get
				' Because True is passed, a null stored value reads as False. A null and a stored
				' False look the same through this property.
				Return CType(Me.GetValue(SystemOptionsFieldIndex.BlnOptionSetting, True), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				Me.SetValue(SystemOptionsFieldIndex.BlnOptionSetting, value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity field DtmOptionSetting </summary>
		Public Overridable Property DtmOptionSetting() As System.Nullable(Of System.DateTime)
			Get
				Dim toReturn As Object = MyBase.GetValue(SystemOptionsFieldIndex.DtmOptionSetting, False)
				If toReturn Is Nothing then
					Return Nothing
				End If
				Return CType(toReturn, System.Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				Me.SetValue(SystemOptionsFieldIndex.DtmOptionSetting, value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity field SintRecVer </summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				' This is a 16-bit value, so it ranges from -32768 to 32767. A null stored value
				' reads as 0.
				Return CType(Me.GetValue(SystemOptionsFieldIndex.SintRecVer, True), System.Int16)
			End Get
			Set(ByVal value As System.Int16)
				Me.SetValue(SystemOptionsFieldIndex.SintRecVer, value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity field DtmDateEntered </summary>
		Public Overridable Property DtmDateEntered() As System.Nullable(Of System.DateTime)
			Get
				Dim toReturn As Object = MyBase.GetValue(SystemOptionsFieldIndex.DtmDateEntered, False)
				If toReturn Is Nothing then
					Return Nothing
				End If
				Return CType(toReturn, System.Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				Me.SetValue(SystemOptionsFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity field StrUserName </summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(Me.GetValue(SystemOptionsFieldIndex.StrUserName, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(SystemOptionsFieldIndex.StrUserName, value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity field StrTerminalName </summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(Me.GetValue(SystemOptionsFieldIndex.StrTerminalName, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(SystemOptionsFieldIndex.StrTerminalName, value, True)
			End Set
		End Property
		''' <summary>Returns the value of the entity field StrVer </summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(Me.GetValue(SystemOptionsFieldIndex.StrVer, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(SystemOptionsFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary>Gets the type of the inheritance hierarchy this entity is in.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

        ''' <summary>Determines if this entity is a subtype in an inheritance hierarchy. Needed for db storage / retrieval which is differenent
        ''' for entity types which aren't in an inheritance hierarchy or are the root in an inheritance hierarchy</summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.SystemOptionsEntity)
			End Get
		End Property

#End Region

		''' <summary>Member names class, which is meant to be used with the various methods of IPredicateExpression, RelationPredicateBucket used thoughout the framework.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor stops instances from being created. The class only serves as
			''' a container for member names and currently has none.
			''' </summary>
			Private Sub New()
				' Nothing to instantiate
			End Sub
		End Class
	End Class
End Namespace
