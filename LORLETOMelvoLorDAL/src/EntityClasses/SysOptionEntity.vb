Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Base class for the SysOptionEntity class.</summary>
	<Serializable()> _
	Public MustInherit Class SysOptionEntityBase
		Inherits Global.LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase

		''' <summary>
		''' These dictionaries are shared by every instance. A change made through one entity is
		''' seen by all of them.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


		#Region "Class Member Declarations"
		#End Region


		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' This runs once per type, before any constructor, so the shared dictionaries are
			' never Nothing when read through an instance.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()

			MyBase.New()
			' No validator is attached, so field values are not checked on set.
			Me.InitClassEmpty(nothing)
		End Sub 

		''' <summary>CTor. Will fetch the entity from the persistent storage with the information provided</summary>
		''' <param name="strKeyId">PK value for SysOption which data should be fetched into this SysOption object</param>
		Public Sub New(ByVal strKeyId As System.String)

			MyBase.New()
			' The entity is fetched without a validator or prefetch path. If the key is missing,
			' it stays new.
			Me.InitClassFetch(strKeyId, Nothing, Nothing)
		End Sub

		''' <summary>CTor. Will fetch the entity from the persistent storage with the information provided</summary>
		''' <param name="strKeyId">PK value for SysOption which data should be fetched into this SysOption object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strKeyId As System.String, ByVal prefetchPathToUse As IPrefetchPath)

			MyBase.New()
			Me.InitClassFetch(strKeyId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor. Will fetch the entity from the persistent storage with the information provided</summary>
		''' <param name="strKeyId">PK value for SysOption which data should be fetched into this SysOption object</param>
		''' <param name="validator">The validator object for this SysOptionEntity</param>
		Public Sub New(ByVal strKeyId As System.String, ByVal validator As IValidator)

			MyBase.New()
			' The validator is assigned before the fetch, so it is in place when the fetched
			' values are loaded.
			Me.InitClassFetch(strKeyId, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)

			' The fixup needs the field-info and persistence-info providers so that deserialized
			' fields can be used again with the DAO.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when an FK field has been changed.</summary>
		''' <param name="fieldIndex">Index of the field that was changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' No field has its own case here, so every index falls through to the base handling.
			Dim typedFieldIndex As SysOptionFieldIndex = CType(fieldIndex, SysOptionFieldIndex)
			Select Case typedFieldIndex

				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		
		''' <summary> Gets the inheritance info provider instance of the project</summary>
		''' <returns>Inheritance info provider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		
		''' <summary>
		''' There is nothing to fix up after reading XML, because the entity holds no related
		''' entities.
		''' </summary>
		Protected Overrides Sub PostReadXmlFixups()

		End Sub


		
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return SysOptionEntityBase.GetRelationsForField(fieldName)
		End Function

		
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			
			Dim toReturn As RelationCollection = New RelationCollection()
			' No field names are matched. The result is always an empty collection, never Nothing.
			Select Case fieldName

				Case Else
			End Select
			Return toReturn
		End Function


		''' <summary>Serializes this entity into the serialization info specified.</summary>
		''' <param name="info">Serialization info</param>
		''' <param name="context">Serialization context</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim relations As IEntityCollection = Nothing
	



			Dim singles As IEntity = Nothing
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property to set.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' No property names are matched, so prefetch results passed in are ignored.
			Select case propertyName

				Case Else
			End Select
		End Sub


		''' <summary>Creates a new related entity and attaches it to the field and/or property specified, and to the current entity if it's a 1:1 relation</summary>
		''' <param name="relatedEntity">Related entity to attach.</param>
		''' <param name="fieldName">Name of the field or property to which the related entity has to be assigned. Only related entity property name can be specified for m:1 assigned entities.</param>
		''' <remarks>May be used by DataBinding.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Any field name is accepted and ignored, because this entity exposes no related
			' entities.
			Select Case fieldName
	
				Case Else
			End Select
		End Sub
		

		''' <summary>Unsets the related entity, related to the field specified. If the field points to a single value, it will unset that value (e.g. MyEmployee.Address is a single value, so the related entity will be unset).
		''' If the field points to an entity collection it will remove the entity from that collection.</summary>
		''' <param name="relatedEntity">Related entity to unset.</param>
		''' <param name="fieldName">Name of the field or property for which the related entity has to be unset.</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		''' <remarks>May be used by DataBinding.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Unsetting is a no-op for every field name for the same reason.
			Select Case fieldName

				Case Else
			End Select
		End Sub


		''' <summary>Gets a collection of IEntity objects which are depending on the current entity, thus should be saved prior to the current entity and deleted after the current entity. </summary>
		''' <returns>Collection with 0 or more IEntity objects, which are depending on the current entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' The list is always empty, so saving this entity never saves other entities first.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
	

			Return toReturn
		End Function


		''' <summary>Gets a collection of IEntity objects which are depending on the current entity, thus should be saved after the current entity. </summary>
		''' <returns>Collection with 0 or more IEntity objects, which are depending on the current entity.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' The list is always empty, so nothing is saved after this entity as part of its save.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
	

			Return toReturn
		End Function


		''' <summary>Gets a collection of IEntityCollection objects which are related to this entity through a 1:n or m:n relation. </summary>
		''' <returns>Collection with 0 or more IEntityCollections</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' The list is always empty because this entity has no 1:n or m:n collections.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()



			Return toReturn
		End Function


		''' <summary>Generic function which will fetch the entity from the persistent storage with the information provided in this entity as the primary key.</summary>
		''' <param name="strKeyId">PK value for SysOption which data should be fetched into this SysOption object</param>
		''' <returns>True if succeeded, false otherwise</returns> 
		''' <remarks>If the Entity was deleted the method will not fetch anything.</remarks>
		Public Function FetchUsingPK(ByVal strKeyId As System.String) As Boolean
			' Passing Nothing for prefetch path, context and field list fetches all fields without
			' related data.
			return Me.FetchUsingPK(strKeyId, nothing, nothing, nothing)
		End Function 


		''' <summary>Generic function which will fetch the entity from the persistent storage with the information provided in this entity as the primary key.</summary>
		''' <param name="strKeyId">PK value for SysOption which data should be fetched into this SysOption object</param>
		''' <param name="prefetchPathToUse">The IPrefetchPath implementation to use</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>Uses the CreateDAOInstance() for construction of the DAO object. If the Entity was deleted the method will not fetch anything.</remarks>
		Public Function FetchUsingPK(ByVal strKeyId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			return Me.FetchUsingPK(strKeyId, prefetchPathToUse, nothing, nothing)
		End Function


		''' <summary>Generic function which will fetch the entity from the persistent storage with the information provided in this entity as the primary key.</summary>
		''' <param name="strKeyId">PK value for SysOption which data should be fetched into this SysOption object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>Uses the CreateDAOInstance() for construction of the DAO object. If the Entity was deleted the method will not fetch anything.</remarks>
		Public Function FetchUsingPK(ByVal strKeyId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' The field list is passed as Nothing, so every field is fetched.
			return Fetch(strKeyId, prefetchPathToUse, contextToUse, nothing)
		End Function

		''' <summary>Generic function which will fetch the entity from the persistent storage with the information provided in this entity as the primary key.</summary>
		''' <param name="strKeyId">PK value for SysOption which data should be fetched into this SysOption object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object, which is used to define which fields have to be excluded or included in the fetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>Uses the CreateDAOInstance() for construction of the DAO object. If the Entity was deleted the method will not fetch anything.</remarks>
		Public Function FetchUsingPK(ByVal strKeyId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			return Fetch(strKeyId, prefetchPathToUse, contextToUse, excludedIncludedFields) 
		End Function


		''' <summary>Refetches this entity from the persistent storage. </summary>
		''' <returns>True if Refetch succeeded and the entity is still fetched, otherwise false</returns> 
		''' <remarks>Refetch needs the PK value of the entity and an intact row in the entity table.</remarks>
		Public Overrides Function Refetch() As Boolean
			' The refetch uses the current in-memory StrKeyId. If the key was changed after the
			' last fetch, this loads the row for the new key.
			Return Fetch(StrKeyId, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Tests the original field value of the field specified by the parameter for null. Field will be considered null if the value read out from the database was NULL. </summary>
		''' <returns>True if original field value was null, false otherwise.</returns>
		''' <remarks>Throws invalid cast exception when field doesn't match</remarks>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As SysOptionFieldIndex) As Boolean 
			' This reads the IsNull flag of the stored field. That flag reflects the value read
			' from the database, not later assignments.
			Return DirectCast(Me.Fields(CInt(fieldIndex)), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore).IsNull
		End Function


		''' <summary>Tests the current field value of the field specified by the parameter for null. Field will be considered null if it was set to nothing, DbNull or the field was not initialized.</summary>
		''' <returns>True if current field value was null, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As SysOptionFieldIndex) As Boolean 
			' This checks the current value, so it can differ from TestOriginalFieldValueForNull
			' after a property has been set.
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary> Gets all RelationInfo objects which represent relations this entity has with other entities into a collection.</summary>
		''' <returns>A collection of all relationinfo objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on every call.
			Return New SysOptionRelations().GetAllRelations()
		End Function


		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub


		''' <summary>Inserts the entity into the persistent storage.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As SysOptionDAO = CType(CreateDAOInstance(), SysOptionDAO)
			' The insert joins the entity's current transaction when one is attached. Without a
			' transaction it runs on its own.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function


		''' <summary>Updates the entity in the persistent storage.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As SysOptionDAO = CType(CreateDAOInstance(), SysOptionDAO)
			' Only the fields held in MyBase.Fields are sent. The row is found by the entity's
			' primary-key value.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function


		''' <summary>Updates the entity in the persistent storage, using the restriction specified.</summary>
		''' <param name="updateRestriction">Predicate which should be true for the update to succeed</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As SysOptionDAO = CType(CreateDAOInstance(), SysOptionDAO)
			' The update only succeeds when updateRestriction holds for the stored row. Otherwise
			' the result is False and the row is left unchanged.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function


		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' OnInitializing and OnInitialized bracket the setup, so overrides see the fields only
			' after they are created.
			OnInitializing()
			Me.Fields = CreateFields()
			' Marking the entity new routes the first save to InsertEntity.
			Me.IsNew = True
			Me.Validator = validatorToUse
			' Members are initialized after the validator is set, so injected members can rely on
			' it.
			InitClassMembers()
			OnInitialized()
		End Sub


		''' <summary>Creates entity fields object for this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' The field set comes from the factory for EntityType.SysOptionEntity. It must match
			' the indexes used with SysOptionFieldIndex in the properties below.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.SysOptionEntity)
		End Function


		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			' Transactions are created from this project's helper class, so saves run through its
			' connection handling.
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function


		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function


		''' <summary>Gets all related data objects, stored by name.</summary>
		''' <returns>Dictionary with per name the related referenced data element</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The result is always an empty dictionary.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()

			Return toReturn
		End Function


		''' <summary>Initializes the class and fetches the entity with the PK value specified.</summary>
		''' <param name="strKeyId">PK value for SysOption which data should be fetched into this SysOption object</param>
		''' <param name="validator">The validator object for this SysOptionEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strKeyId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			InitClassMembers()
			' Fields must exist before Fetch, because Fetch writes the key into Fields(1).
			Me.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strKeyId, prefetchPathToUse, Nothing, Nothing)
			' A key with no matching row leaves the entity marked new. A later save then goes
			' through InsertEntity rather than UpdateEntity.
			Me.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub


		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' Dependency injection runs before OnInitClassMembersComplete, so overrides of that
			' hook see the injected members.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		
		#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
	    Private Shared Sub SetupCustomPropertyHashtables()
			' The lists are rebuilt from scratch, so anything added at run time is lost if this is
			' ever called again.
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
	
			fieldHashtable = New Dictionary(Of String, String)()
			
			' Every field name gets its own empty dictionary. Lookups by name therefore succeed,
			' and a field added to the entity must be added here too, or indexing by its name
			' throws KeyNotFoundException.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			
			_fieldsCustomProperties.Add("StrKeyId", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			
			_fieldsCustomProperties.Add("XmlValue", fieldHashtable)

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
		#End Region


		''' <summary> Will fetch the entity from the persistent storage. Only the PK field data will be used for the Where clause</summary>
		Private Function Fetch(ByVal strKeyId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()

				' The key is written into field index 1 before the fetch because the DAO builds
				' its WHERE clause from the primary-key field value. If the field order changes,
				' this index must change with it or the fetch will filter on the wrong column.
				DirectCast(Me.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore).ForcedCurrentValueWrite(strKeyId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged by the fields' state, not by an exception. When no row has
				' this key, the state does not become Fetched and the method returns False.
				return (Me.Fields.State=SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' OnFetchComplete runs in the Finally block, so it is paired with OnFetch even
				' when the DAO throws.
				OnFetchComplete()
			End Try
		End Function


		''' <summary> Creates the DAO instance which should be used to fetch entity data.</summary>
		''' <returns>Requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateSysOptionDAO()
		End Function


		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New SysOptionEntityFactory()
		End Function

	#Region "Class Property Declarations"
		''' Gets a new instance of the Relations object class which is used to set up entity relationships in queries
		Public Shared ReadOnly Property Relations() As SysOptionRelations
			Get
				' Each access returns a new instance, so callers should not compare instances or
				' rely on state kept between calls.
				Return New SysOptionRelations()
			End Get
		End Property


		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property

		''' <summary>Returns the name of this entity type.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName As String
			Get
				' This name is what the framework reports for the entity type. It must stay in
				' step with the class name.
				Return "SysOptionEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(false), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' The type-level dictionary is shared, so every instance returns the same object.
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance.  The returned Hashtable contains per fieldname a hashtable of name-value pairs.</summary>
		<XmlIgnoreAttribute(), Browsable(false)> _
		Public Overrides  ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' The field-level dictionary is shared, so every instance returns the same object.
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Brief description field (will be read only after entry)</summary>
		Public Overridable ReadOnly Property CntId As System.Int32 
			Get
				' There is no setter, so this value can only be filled by a fetch or from the
				' database side.
				Return CType(GetValue(SysOptionFieldIndex.CntId, True), System.Int32)
			End Get
		End Property	

		''' <summary>Primary Key for Parameter Table.</summary>
		Public Overridable Property StrKeyId As System.String 
			Get
				Return CType(GetValue(SysOptionFieldIndex.StrKeyId, True), System.String)
			End Get
			Set
				SetValue(SysOptionFieldIndex.StrKeyId, value, True)
			End Set
		End Property	

		''' <summary>Parameter Description in English.</summary>
		Public Overridable Property StrDescriptionEn As System.String 
			Get
				Return CType(GetValue(SysOptionFieldIndex.StrDescriptionEn, True), System.String)
			End Get
			Set
				SetValue(SysOptionFieldIndex.StrDescriptionEn, value, True)
			End Set
		End Property	

		''' <summary>Parameter Description in Arabic.</summary>
		Public Overridable Property StrDescriptionAr As System.String 
			Get
				Return CType(GetValue(SysOptionFieldIndex.StrDescriptionAr, True), System.String)
			End Get
			Set
				SetValue(SysOptionFieldIndex.StrDescriptionAr, value, True)
			End Set
		End Property	

		''' <summary>Parameter Xml Value.</summary>
		Public Overridable Property XmlValue As System.String 
			Get
				Return CType(GetValue(SysOptionFieldIndex.XmlValue, True), System.String)
			End Get
			Set
				SetValue(SysOptionFieldIndex.XmlValue, value, True)
			End Set
		End Property	

		''' <summary>Contains version number of record. Updated by a trigger.</summary>
		Public Overridable Property SintRecVer As System.Int16 
			Get
				' Passing True returns a default value for a NULL column, so the Int16 cast does
				' not fail on NULL.
				Return CType(GetValue(SysOptionFieldIndex.SintRecVer, True), System.Int16)
			End Get
			Set
				SetValue(SysOptionFieldIndex.SintRecVer, value, True)
			End Set
		End Property	

		''' <summary>Server Generated Date Entered For Record.</summary>
		Public Overridable Property DtmDateEntered As System.Nullable(Of System.DateTime) 
			Get
				' This getter passes False, so a NULL column comes back as Nothing instead of a
				' default date. Callers must handle the empty Nullable.
				Return CType(GetValue(SysOptionFieldIndex.DtmDateEntered, False), System.Nullable(Of System.DateTime))
			End Get
			Set
				SetValue(SysOptionFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property	

		''' <summary>Server generated Nt username</summary>
		Public Overridable Property StrUserName As System.String 
			Get
				Return CType(GetValue(SysOptionFieldIndex.StrUserName, True), System.String)
			End Get
			Set
				SetValue(SysOptionFieldIndex.StrUserName, value, True)
			End Set
		End Property	

		''' <summary>Name of client Terminal</summary>
		Public Overridable Property StrTerminalName As System.String 
			Get
				Return CType(GetValue(SysOptionFieldIndex.StrTerminalName, True), System.String)
			End Get
			Set
				SetValue(SysOptionFieldIndex.StrTerminalName, value, True)
			End Set
		End Property	

		''' <summary>(FK) reference to Screen Mapping , referenced field is non primary key, thus exposed field name has to be different as the referenced field name. (AK).</summary>
		Public Overridable Property StrVer As System.String 
			Get
				Return CType(GetValue(SysOptionFieldIndex.StrVer, True), System.String)
			End Get
			Set
				SetValue(SysOptionFieldIndex.StrVer, value, True)
			End Set
		End Property	

		''' <summary>Returns the InheritanceHierarchyType value which informs the caller if the entity in this graph is a subtype in a type hierarchy, a supertype or both or none.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None 
			End Get
		End Property 

		''' <summary>Returns true if this entity is a subtype in a type hierarchy, false otherwise</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the entity type value of this entity.</summary>
		<Browsable(false)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				Return CInt(EntityType.SysOptionEntity)
			End Get
		End Property

	#End Region	


		
		Public NotInheritable Class MemberNames
			' This class is just used to combine member names of the entity, related fields, related entities and related entity collections.
			' Is never instantiated nor filled with values.
			Private Sub New()
			End Sub


		End Class

	End Class
End Namespace
