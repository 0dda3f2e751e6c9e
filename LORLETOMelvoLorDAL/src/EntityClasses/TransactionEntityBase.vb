Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'Transaction'.<br/><br/></summary>
	<Serializable()> _
	Public MustInherit Class TransactionEntityBase
		Inherits CommonEntityBase

#Region "Custom Property Hashtables Setup"
		''' <summary> The custom properties for this entity type.</summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		''' <summary> The custom properties per field for this entity type.</summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary> Initializes the hashtables for the entity type and fields custom properties. </summary>
		Shared Sub New() 
			' The static constructor runs once per application domain, before the first access to
			' the type.
			Call SetupCustomPropertyHashtables()
		End Sub

		''' <summary>Initializes the hashtables for the entity and fields custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries are shared by every instance and every thread, and this runs only
			' once, from the type's static constructor.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Keys must match the entity's field names exactly, and each field gets its own empty
			' dictionary. Lookups by field name therefore find an entry instead of throwing
			' KeyNotFoundException.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrProductId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCost", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			' A new field needs an entry added here. Adding a duplicate name makes Dictionary.Add
			' throw during type initialization, which surfaces as a TypeInitializationException
			' the first time the class is used.
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub		
#End Region

#Region "Class Constants"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As LORLETO.MelvoLor.DAL.RelationClasses.TransactionRelations
			Get
				' Each call builds a new relations object, so callers that use it repeatedly
				' should keep a reference.
				return New LORLETO.MelvoLor.DAL.RelationClasses.TransactionRelations()
			End Get 
		End Property
#End Region

		''' <summary> CTor</summary>
		Public Sub New()
			Call MyBase.New()
			' This path never touches the database.
			Call InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="cntId">PK value for Transaction which data should be fetched into this Transaction object</param>
		Public Sub New(ByVal cntId As System.Int32)
			Call MyBase.New()
			' Construction does a database round trip here. It does not throw on a missing row;
			' check IsNew afterwards.
			Call InitClassFetch(cntId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="cntId">PK value for Transaction which data should be fetched into this Transaction object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			Call MyBase.New()
			Call InitClassFetch(cntId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="cntId">PK value for Transaction which data should be fetched into this Transaction object</param>
		''' <param name="validator">The custom validator object for this TransactionEntity</param>
		Public Sub New(ByVal cntId As System.Int32, ByVal validator As IValidator)
			Call MyBase.New()
			Call InitClassFetch(cntId, validator, Nothing)
		End Sub

		''' <summary> Protected constructor for deserialization.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' This must come after the base constructor has restored the field data, so the field
			' and persistence info are reattached to the deserialized fields.
			Call FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END	
		End Sub

		''' <summary> Performs extra behavior when a key field value is changed, when the optional related entity is set
		''' using the easy-to-use property setter, but the FK fields involved in the relation aren't marked as dirty.
		''' This can be used to alter other fields based on the related entity's field when the related entity is set.</summary>	    
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' The integer is cast without range checks. Every index falls through to the base
			' class, because this entity has no foreign-key fields of its own.
			Dim fieldIndexEnum As TransactionFieldIndex = CType(fieldIndex, TransactionFieldIndex)
			Select Case fieldIndexEnum
				Case Else
					' make sure to call the base class' method for fields not processed in derived classes
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		''' <returns> Inheritance info provider instance of the project or nothing if not available.</returns>		
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


		''' <summary> Performs post-read actions for Xml deserialization which will restore the state of fields/properties 
		''' not persisted in the Xml data . This method will be called during the Read method call, after the fields/properties
		''' have been read from the Xml data.</summary>		
		Protected Overrides Sub PostReadXmlFixups()
			' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixups
			' __LLBLGENPRO_USER_CODE_REGION_END	
		End Sub

		''' <summary> Returns a list of RelationInfo objects which represent all relations defined for fieldName, as targets or as source. Empty if no
		''' relations are defined, or if only indirect relations are defined for fieldName.</summary>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' This forwards to the shared version, so the instance method and the static method
			' always agree.
			Return TransactionEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary> Returns a list of RelationInfo objects which represent all relations defined for fieldName, as targets or as source. Empty if no
		''' Relations are defined, or if only indirect relations are defined for fieldName.</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' The entity has no relations, so every field name, including unknown ones and
			' Nothing, gets an empty collection and never Nothing.
			Dim toReturn As New RelationCollection()

			Select Case fieldName
				Case Else
			End Select

			Return toReturn
		End Function

		''' <summary> ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified
		''' to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity.</param>
		''' <remarks>Used by data-binding.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' With no related-entity properties, any property name is ignored silently rather than
			' rejected.
			Select Case propertyName
				Case Else
			End Select
		End Sub

		''' <summary> Sets the relation to the entity specified by field name.</summary>
		''' <param name="relatedEntity">The related entity. Set if there's just one possible entity related, otherwise nothing</param>
		''' <param name="fieldName">The field name mapping onto the relation</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Any field name is ignored silently, because no relations exist to set.
			Select Case fieldName
				Case Else
			End Select
		End Sub


		''' <summary> Unsets the relation to the entity specified by field name.</summary>
		''' <param name="relatedEntity">The related entity to unset. Set if there's just one possible entity related, otherwise nothing</param>
		''' <param name="fieldName">The field name mapping onto the relation</param>
		''' <param name="signalRelatedEntityManyToOne">Flag to avoid unnecessary internal framework calls. True by default.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Any field name is ignored silently, because no relations exist to unset.
			Select Case fieldName
				Case Else
			End Select
		End Sub

		''' <summary> Returns a collection which contains all the related entities which will become invalid (set to nothing) 
		''' when the entity specified with the parameter is saved. These entities are the entities on the other side of 
		''' mandatory relations, when the field(s) involved in the relation hold the value(s) stored in this object. </summary>
		''' <returns>a generic list of IEntity instances which contain entities which depend on this entity and will become invalid if
		''' this object is saved (without its related entities).</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This is always an empty list and never Nothing, so callers can iterate without a
			' null check.
			Dim toReturn As New List(Of IEntity)
			Return toReturn
		End Function

		''' <summary> Returns a collection which contains all the related entities which will become out of sync (set to their default value) 
		''' when the entity specified with the parameter is saved. These entities are the entities on the other side of 
		''' non-mandatory relations, when the field(s) involved in the relation hold the value(s) stored in this object.</summary>
		''' <returns>a generic list of IEntity instances which contain entities which depend on this entity and will become out of sync if
		''' this object is saved (without its related entities).</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' This is always empty, because no relation makes other entities depend on this one.
			Dim toReturn As New List(Of IEntity)
			Return toReturn
		End Function

		''' <summary> Gets a list of all entity collections stored as member variables in this entity. The contents of the List returned are
		''' the entity collections of this entity.</summary>
		''' <returns>a generic list of IEntityCollection instances.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This is always empty, because the entity holds no member collections.
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function


		''' <summary> Fetches the contents of this instance using all available fields. Will use a new transaction if the calling Entity does
		''' not belong to a transaction.</summary>
		''' <param name="cntId">PK value of TransactionEntity which data should be fetched into this TransactionEntity object</param>
		Public Function FetchUsingPK(ByVal cntId As System.Int32) As Boolean
			' Nothing for the prefetch path, context and field list means a plain fetch of all
			' fields, outside any context.
			Return FetchUsingPK(cntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this instance using all available fields. Will use a new transaction if the calling Entity does
		''' not belong to a transaction.</summary>
		''' <param name="cntId">PK value of TransactionEntity which data should be fetched into this TransactionEntity object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Function FetchUsingPK(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(cntId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this instance using all available fields. Will use a new transaction if the calling Entity does
		''' not belong to a transaction.</summary>
		''' <param name="cntId">PK value of TransactionEntity which data should be fetched into this TransactionEntity object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to add the fetched entity into, for identity purposes. Can be Nothing (which creates an entity outside a context).</param>
		Public Function FetchUsingPK(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' A Nothing context fetches the entity outside any context, so it is not unified with
			' other instances of the same row.
			Return Fetch(cntId, prefetchPathToUse, contextToUse, Nothing) 
		End Function

		''' <summary> Fetches the contents of this instance using all available fields. Will use a new transaction if the calling Entity does
		''' not belong to a transaction.</summary>
		''' <param name="cntId">PK value of TransactionEntity which data should be fetched into this TransactionEntity object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to add the fetched entity into, for identity purposes. Can be Nothing (which creates an entity outside a context).</param>
		''' <param name="excludedIncludedFields">The fields to exclude from the fetch, or if prefixed with an exclamation mark (!), the fields to use in the fetch (all other are ignored). If Nothing, all fields are included in the fetch.</param>
		Public Function FetchUsingPK(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' An excludedIncludedFields value of Nothing fetches every field. Excluded fields stay
			' unloaded until a later fetch.
			Return Fetch(cntId, prefetchPathToUse, contextToUse, excludedIncludedFields) 
		End Function


		''' <summary> Refetches the entity from the persistent storage.</summary>
		''' <returns>True if successful, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' The id comes from the current CntId value. If CntId was assigned since the last
			' fetch, this loads that other row; Fetch overwrites the key and clears its changed
			' flag first.
			Return Fetch(Me.CntId, nothing, Nothing, Nothing)
		End Function


		''' <summary> Tests whether this entity in the database currently contains the original value of field specified
		''' with fieldIndex in the database. This is needed for concurrency checks on update/delete</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As TransactionFieldIndex) As Boolean
			' This reads IsNull from the field object itself, which reflects the value as loaded.
			' A value assigned in memory since then is checked by TestCurrentFieldValueForNull
			' instead.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function


		''' <summary> Tests whether the value of the current entity field specified with fieldIndex equals the value of this field in
		''' the database, as we assume it one is concurrently saved. This is needed for concurrency checks on update/delete</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As TransactionFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull((CInt(fieldIndex)))
		End Function

		''' <summary> Retrieves all related data of this entity in other entities which have a PK - FK relation with this entity, so entities
		''' related to this entity through 1:1 or 1:m relations where this entity is the PK side of the relation.</summary>
		''' <returns>A collection with all the related data in typed collections. The name of the returned collection is the property name
		''' which is mapped onto the relation this entity has to a collection with related data. So in case of 1:1/1:m relations, if you want
		''' to have the order entity as collection named 'Orders', this method returns a dictionary where the key is 'Orders' and the value 
		''' is a IEntityCollection instance containing all related Order entities.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' This is always an empty dictionary, because no 1:1 or 1:m relations exist.
			Dim toReturn As New Dictionary(Of String, Object)()
			Return toReturn
		End Function

		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>a list of all relations of this entity.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' This builds a new relations object each call and returns its list, which is empty
			' for this entity.
			Return New LORLETO.MelvoLor.DAL.RelationClasses.TransactionRelations().GetAllRelations()
		End Function

		''' <summary> Adds all internal related entities, which are directly or indirectly related to this entity (and not saved yet) to
		''' the Context specified</summary>
		Protected Overrides Sub AddInternalsToContext()
			' nop
		End Sub

		''' <summary> DAO-Class only method: saves the current entity to persistent storage. Used from within the EntityFactory.
		''' No relations are recursed. </summary>
		Protected Overrides Function InsertEntity() As Boolean				
			Dim dao As TransactionDAO = CType(CreateDAOInstance(), TransactionDAO) 
			' The entity's current Transaction is passed along, so the insert joins any
			' transaction the entity is already part of. Otherwise it is handed Nothing.
			Return dao.AddNew(Fields, Transaction)
		End Function

		''' <summary> DAO-Class only method: updates the current entity to persistent storage. Used from within the DataAccessAdapter.
		''' No relations are recursed. </summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As TransactionDAO = CType(CreateDAOInstance(), TransactionDAO) 
			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary> DAO-Class only method: updates the current entity to persistent storage. Used from within the DataAccessAdapter.
		''' No relations are recursed. This version updates the row using the filter predicate specified</summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As TransactionDAO = CType(CreateDAOInstance(), TransactionDAO) 
			' The predicate restricts which row may be updated, on top of the primary key. This
			' lets a caller make the update conditional, for example on the value of SintRecVer.
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the values of this instance with default values. No PK is set. The Fields will be primed with
		''' default values and will be reset to the original value (which is the default value) immediately.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' OnInitializing and OnInitialized bracket all setup, so overriding hooks see the
			' instance either before any fields exist or after everything is ready.
			Call OnInitializing() 
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_Start
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.Fields = CreateFields()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_AdditionalConstructorCalls
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.IsNew = True
			' Passing Nothing leaves the entity without a custom validator.
			Me.Validator = validatorToUse
			Call InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_End
			' __LLBLGENPRO_USER_CODE_REGION_END
			Call OnInitialized() 
		End Sub

		''' <summary>Creates new fields object representing the field structure of this entity</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' The order of fields created here defines the field indexes. Fetch depends on CntId
			' being index 0, and the properties depend on TransactionFieldIndex matching this
			' order.
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.TransactionEntity)
		End Function

		''' <summary>Creates a new ITransaction object, using the connection string specified</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			' Transaction here is the ORM transaction class created with the given isolation level
			' and name, not this entity type.
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new TypeDefaultValue instance</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>
		''' Initializes the entity through the id specified.
		''' </summary>
		''' <param name="cntId">Id of the entity to map together with this instance</param>
		Protected Overridable Sub InitClassFetch(ByVal cntId As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Call OnInitializing() 
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch_Start
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.Validator = validator
			' In this path InitClassMembers and dependency injection run before Fields exist,
			' while InitClassEmpty creates Fields first. Code added to the InitClassMembers region
			' must not rely on Fields in both paths.
			Call InitClassMembers()
			' Fields are created here, after the members are set up and before Fetch, because
			' Fetch writes the key into Fields(0).
			Me.Fields = CreateFields()
			Dim fetchResult As Boolean = Fetch(cntId, prefetchPathToUse, Nothing, Nothing)
			' An id that matches no row does not make the constructor fail. The instance is left
			' marked new, so a later save treats it as an insert rather than an update.
			Me.IsNew = (Not (fetchResult))
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch_End
			' __LLBLGENPRO_USER_CODE_REGION_END
			Call OnInitialized() 
		End Sub

		''' <summary>Method to call InitClassMember on all member subtypes of this one.</summary>
		Private Sub InitClassMembers()
			Call PerformDependencyInjection() 
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			Call OnInitClassMembersComplete()
		End Sub

		''' <summary> Private Fetch method, all calls to Fetch come to this method. It will call the DAO Fetch routine.</summary>
		Private Function Fetch(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' toReturn starts as False, so False is returned unless the fields reach the Fetched
			' state.
			Dim toReturn As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' In the case of CntId, which is a PK or part of a composite PK, if it's marked as changed, it has
				' changed to this value to fetch by, e.g. a FetchUsingPK with hard values instead of EFPs. In that case,
				' silently discard the changed status and fetch using the supplied value. 
				CType(Me.Fields(0), IEntityFieldCore).ForcedCurrentValueWrite(cntId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged by the fields ending in the Fetched state, not by a value
				' returned from the DAO. When no row matches, the state is not Fetched and this
				' returns False without throwing.
				toReturn = (Me.Fields.State=SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally 
				' This runs even when the DAO throws. There is no Catch, so the exception still
				' reaches the caller after this hook has run.
				OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates new DAO instance</summary>
		Protected Overrides Function CreateDAOInstance() As IDao 
			' Every insert, update and fetch gets a new DAO from this factory call.
			Return DAOFactory.CreateTransactionDAO()
		End Function

		''' <summary>Creates a new factory capable of creating instance of this entity type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' The factory creates TransactionEntity instances, not this abstract base.
			Return New TransactionEntityFactory()
		End Function

#Region "Custom Properties"
		''' <summary> The custom properties for this entity type.</summary>		
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
#End Region

		''' <summary> Gets the name of this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' The framework uses this exact string to identify the entity type, so it must not
				' change independently of the factories.
				Return "TransactionEntity"
			End Get
		End Property

		''' <summary> Gets the custom properties for this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get 
		End Property
#Region "Custom Properties"
		''' <summary> The custom properties per field for this entity type.</summary>		
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

#End Region

		''' <summary> Gets the custom properties for the Fields of this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get 
		End Property


#Region "Custom Methods"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

#Region "Class Property Declarations"
		''' <summary> The CntId property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property CntId() As System.Int32
			Get
				' Value-type properties cannot hold Nothing, so a null column reads back as a
				' default such as 0. Use TestCurrentFieldValueForNull to tell a stored null from a
				' real zero.
				Return CType(GetValue((TransactionFieldIndex.CntId), True), System.Int32)
			End Get
			Set
				SetValue((TransactionFieldIndex.CntId), value, True)
			End Set 
		End Property

		''' <summary> The DtmDate property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				' A null date reads back as a default DateTime rather than Nothing, so it cannot
				' be told apart from DateTime.MinValue here.
				Return CType(GetValue((TransactionFieldIndex.DtmDate), True), System.DateTime)
			End Get
			Set
				SetValue((TransactionFieldIndex.DtmDate), value, True)
			End Set 
		End Property

		''' <summary> The DtmPostDate property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property DtmPostDate() As System.DateTime
			Get
				Return CType(GetValue((TransactionFieldIndex.DtmPostDate), True), System.DateTime)
			End Get
			Set
				SetValue((TransactionFieldIndex.DtmPostDate), value, True)
			End Set 
		End Property

		''' <summary> The StrTransactionId property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property StrTransactionId() As System.String
			Get
				' String properties can return Nothing for a null column, so callers should check
				' for Nothing before calling string methods.
				Return CType(GetValue((TransactionFieldIndex.StrTransactionId), True), System.String)
			End Get
			Set
				SetValue((TransactionFieldIndex.StrTransactionId), value, True)
			End Set 
		End Property

		''' <summary> The StrTransactionType property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property StrTransactionType() As System.String
			Get
				Return CType(GetValue((TransactionFieldIndex.StrTransactionType), True), System.String)
			End Get
			Set
				SetValue((TransactionFieldIndex.StrTransactionType), value, True)
			End Set 
		End Property

		''' <summary> The StrWarehouseId property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property StrWarehouseId() As System.String
			Get
				Return CType(GetValue((TransactionFieldIndex.StrWarehouseId), True), System.String)
			End Get
			Set
				SetValue((TransactionFieldIndex.StrWarehouseId), value, True)
			End Set 
		End Property

		''' <summary> The StrProductId property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property StrProductId() As System.String
			Get
				Return CType(GetValue((TransactionFieldIndex.StrProductId), True), System.String)
			End Get
			Set
				SetValue((TransactionFieldIndex.StrProductId), value, True)
			End Set 
		End Property

		''' <summary> The DecQty property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property DecQty() As System.Double
			Get
				' The quantity is stored as a Double despite the Dec prefix, so it is binary
				' floating point. For example, 0.1 + 0.2 gives 0.30000000000000004, so equality
				' checks on quantities need a tolerance.
				Return CType(GetValue((TransactionFieldIndex.DecQty), True), System.Double)
			End Get
			Set
				SetValue((TransactionFieldIndex.DecQty), value, True)
			End Set 
		End Property

		''' <summary> The DecCost property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property DecCost() As System.Double
			Get
				' The cost is also a Double, with the same rounding behaviour as DecQty. Totals
				' built from many rows can drift in the last digits.
				Return CType(GetValue((TransactionFieldIndex.DecCost), True), System.Double)
			End Get
			Set
				SetValue((TransactionFieldIndex.DecCost), value, True)
			End Set 
		End Property

		''' <summary> The SintRecVer property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				' The column is Int16, so it holds only -32768 to 32767. Incrementing 32767 with
				' VB's default checked arithmetic raises an OverflowException rather than
				' wrapping.
				Return CType(GetValue((TransactionFieldIndex.SintRecVer), True), System.Int16)
			End Get
			Set
				SetValue((TransactionFieldIndex.SintRecVer), value, True)
			End Set 
		End Property

		''' <summary> The DtmDateEntered property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(GetValue((TransactionFieldIndex.DtmDateEntered), True), System.DateTime)
			End Get
			Set
				SetValue((TransactionFieldIndex.DtmDateEntered), value, True)
			End Set 
		End Property

		''' <summary> The StrUserName property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(GetValue((TransactionFieldIndex.StrUserName), True), System.String)
			End Get
			Set
				SetValue((TransactionFieldIndex.StrUserName), value, True)
			End Set 
		End Property

		''' <summary> The StrTerminalName property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(GetValue((TransactionFieldIndex.StrTerminalName), True), System.String)
			End Get
			Set
				SetValue((TransactionFieldIndex.StrTerminalName), value, True)
			End Set 
		End Property

		''' <summary> The StrVer property of the Entity Transaction<br/><br/></summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(GetValue((TransactionFieldIndex.StrVer), True), System.String)
			End Get
			Set
				SetValue((TransactionFieldIndex.StrVer), value, True)
			End Set 
		End Property


		''' <summary>Returns the inheritance hierarchy type of this object, which is always None for this class type.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' This entity is not part of any inheritance hierarchy, so no type discriminator
				' is involved in fetches.
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns false, as this class is not a subtype in an inheritance hierarchy.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the value of the EntityType property of this object.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As System.Int32
			Get
				Return CInt(EntityType.TransactionEntity)
			End Get
		End Property

#End Region

		''' <summary>Holds the names of the members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances; the class only groups names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

#Region "Custom Entity code"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region


#Region "Custom Code Region"
		' __LLBLGENPRO_USER_CODE_REGION_START UserDptCode
		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

	End Class
End Namespace
