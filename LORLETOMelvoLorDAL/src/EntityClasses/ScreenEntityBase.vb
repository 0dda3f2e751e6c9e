Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the Screen Entity
	''' </summary>	
	<Serializable()> _
	Public MustInherit Class ScreenEntityBase
		Inherits CommonEntityBase
		
#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes are called.</summary>
		Shared Sub New()
			' This runs once per application domain, before the first use of the type. The
			' dictionaries it fills are shared by every instance.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="strScreenId">PK value for Screen which data should be fetched into this Screen object</param>
		Public Sub New(ByVal strScreenId As System.String)
			InitClassFetch(strScreenId, Nothing, Nothing)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="strScreenId">PK value for Screen which data should be fetched into this Screen object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strScreenId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strScreenId, Nothing, prefetchPathToUse)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="strScreenId">PK value for Screen which data should be fetched into this Screen object</param>
		''' <param name="validator">The validator object for this ScreenEntity</param>
		Public Sub New(ByVal strScreenId As System.String, ByVal validator As IValidator)
			InitClassFetch(strScreenId, validator, Nothing)
		End Sub
		
		
		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base constructor restores the serialized state first. The fixup then needs that
			' state to reattach field and persistence info from the singletons.
			MyBase.New(info, context)
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		End Sub
#If Not CF Then
		''' <summary> This method will be invoked from the base DeSerialization method.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As ScreenFieldIndex = CType(fieldIndex, ScreenFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub
#End If


		
		''' <summary> Returns the InheritanceInfoProvider singleton instance</summary>
		''' <returns>InheritanceInfoProvider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

#If Not CF Then
		''' <summary> Initializes any collections in this instance with all related entities.</summary>
		''' <remarks>Called from XmlDeserialization constructor</remarks>
		Protected Overrides Sub PostReadXmlFixups()
		End Sub
#End If
		''' <summary> Returns a list of relations in which the specified field of this entity is involved, so for the field of the entity which represents an FK in the db.</summary>
		''' <remarks>Only real fks, not derived fks.</remarks>
		''' <param name="fieldName">Name of the field of this entity for which the relations have to be collected.</param>
		''' <returns>a list of relations which represent the relations the field is involved in. Otherwise an empty list.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function
		
		''' <summary> Returns a list of relations in which the specified field of this entity is involved, so for the field of the entity which represents an FK in the db.</summary>
		''' <remarks>Only real fks, not derived fks.</remarks>
		''' <param name="fieldName">Name of the field of this entity for which the relations have to be collected.</param>
		''' <returns>a list of relations which represent the relations the field is involved in. Otherwise an empty list.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			' No field of this entity takes part in a relation, so every field name, known or not,
			' gets an empty collection.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case Else
					' No relations for this field
			End Select
			Return toReturn
		End Function
		
#If Not CF Then
		''' <summary>
		''' ISerializable member. Does custom serialization so event handlers do not need to be serialized as well.
		''' </summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The serialization context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

			MyBase.GetObjectData(info, context)
		End Sub
#End If


		''' <summary>Sets the related entity property to the entity specified. If the related.entity's PK fields are created before the field(s) in this entity holding the foreign key are read from the db, that field(s) is/are overwritten with the PK value of the related entity. If NULL is specified, the current related entity (if any) is UN-related. </summary>
		''' <param name="propertyName">Name of the property to set the related entity to</param>
		''' <param name="entity">Entity to set as related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' An unknown property name is ignored silently rather than raising an error.
			Select Case propertyName
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the related.entity's PK fields are created before the field(s) in this entity holding the foreign key are read from the db, that field(s) is/are overwritten with the PK value of the related entity. If NULL is specified, the current related entity (if any) is UN-related. </summary>
		''' <param name="relatedEntity">Entity to set as related entity</param>
		''' <param name="fieldName">The fieldname.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Any field name falls through with no effect, since the entity has no related
			' entities to set.
			Select Case fieldName
				Case Else
			End Select
		End Sub
		''' <summary>Unsets the related entity property which is the opposite of SetRelatedEntity</summary>
		''' <param name="relatedEntity">The related entity instance to unset (opposite of parameter at SetRelatedEntity).</param>
		''' <param name="fieldName">The fieldname.</param>
		''' <param name="signalRelatedEntityManyToOne">Should be True if the current object is the 'one' side when UN-relating, otherwise False.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Unsetting is also a no-op for every field name.
			Select Case fieldName
				Case Else
			End Select
		End Sub

		''' <summary>Gets all related data objects which depend on this object via a PK-FK or unique constraint. They can not exist without this current object, and are deleted when the current object is deleted. </summary>
		''' <returns>List of related entities</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' The list is always empty, so deleting this entity cascades to no other entity.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets all related data objects which are depended on this object via a unique constraint or unique index. They can not exist without this object, and will be deleted when the current object is deleted. </summary>
		''' <returns>List of related entities</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary> Gets all related data collections which have 1:n (or 1:1) relations with this object. This object won't be deleted when one of the collections is modified or emptied. Collections are returned empty if they're related to a parent entity which is not yet saved. No new collections will be fetched if the collection member is set to null and the foreign key isn't pointing to a valid entity. </summary>
		''' <returns>List of related collections</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' The list is always empty, so there are no child collections to save or fetch along
			' with this entity.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function
		''' <summary> Fetches the entity from the persistent storage. PK value(s) have to be set.</summary>
		''' <param name="strScreenId">PK value for Screen which data should be fetched into this Screen object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strScreenId As System.String) As Boolean
			' Every FetchUsingPK overload ends in the private Fetch, so fetch behaviour only needs
			' changing in one place.
			Return FetchUsingPK(strScreenId, Nothing, Nothing, Nothing)
		End Function
		''' <summary> Fetches the entity from the persistent storage. PK value(s) have to be set.</summary>
		''' <param name="strScreenId">PK value for Screen which data should be fetched into this Screen object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strScreenId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strScreenId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the entity from the persistent storage. PK value(s) have to be set.</summary>
		''' <param name="strScreenId">PK value for Screen which data should be fetched into this Screen object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch, for example when part of a larger DB transaction</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strScreenId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' This overload passes Nothing for the field list, so all fields are fetched.
			Return Fetch(strScreenId, prefetchPathToUse, contextToUse, Nothing)
		End Function
		
		''' <summary> Fetches the entity from the persistent storage. PK value(s) have to be set.</summary>
		''' <param name="strScreenId">PK value for Screen which data should be fetched into this Screen object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch, for example when part of a larger DB transaction</param>
		''' <param name="excludedIncludedFields">The bit array containing flags for each field whether it should be excluded or not. If there are any fields set to true, only those fields will be fetched.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strScreenId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strScreenId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function
		

		''' <summary> Refetches this entity from the persistent storage</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses whatever StrScreenId currently holds. If the key was changed in memory,
			' the row for the new key is read. No prefetch path, context or field list is passed
			' on refetch.
			Return Fetch(StrScreenId, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Tests if the value of the field specified by the enum value passed to this method is the NULL value in the database. If the field doesn't support NULL values, it will return false. </summary>
		''' <param name="fieldIndex">Index of the field to test if that field's value is NULL in the database.</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ScreenFieldIndex) As Boolean
			' This checks the field's stored database value, not a value set since the fetch.
			' After an in-memory change the two checks can disagree.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests if the value of the field specified by the enum value passed to this method is NULL.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's value is NULL</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ScreenFieldIndex) As Boolean
			' This checks the current in-memory value, including changes not yet saved.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Retrieves all related entities having a relation to the current entity, whether it be as a m:1, 1:1 or as a target in a 1:n. This method potentially takes a long time to execute as ALL related entities are fetched. </summary>
		''' <returns></returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on each call. Callers that use it repeatedly should
			' keep the result.
			Return (New ScreenRelations()).GetAllRelations()
		End Function

		''' <summary> Adds any internal entity into the context based on a given set of relations which are to be processed in cascade. </summary>
		''' <remarks>The RelationCollection collection is empty when a save operation is performed without a given path (so not called from a save routine with a path param). </remarks>
		Protected Overrides Sub AddInternalsToContext()
		End Sub


		''' <summary> Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As System.Boolean
			' The cast only holds while CreateDAOInstance returns a ScreenDAO. An override
			' returning another DAO type makes this throw InvalidCastException.
			Dim dao As ScreenDAO = CType(CreateDAOInstance(), ScreenDAO)
			' Passing the entity's transaction lets the insert join an open transaction, if there
			' is one, instead of running on its own.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary> Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As System.Boolean
			Dim dao As ScreenDAO = CType(CreateDAOInstance(), ScreenDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary> Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As System.Boolean
			Dim dao As ScreenDAO = CType(CreateDAOInstance(), ScreenDAO)
			' The restriction is added to the update's filter. When it matches no row, nothing is
			' written and the result is False.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' The fields are created before InitClassMembers here, so injected members already see
			' a fields object.
			MyBase.Fields = CreateFields()
			' Marking the entity new means the first save goes through InsertEntity rather than
			' UpdateEntity.
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' This is overridable so a derived entity can supply its own field set, and both init
			' paths call it.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ScreenEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Transactions started by this entity are created with the given isolation level and
			' name.
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		''' <returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' The provider supplies the values returned for non-nullable fields such as IntSort,
			' CntId and BlnSecurityPermission when they hold no value.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			Return toReturn
		End Function

		''' <summary> Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strScreenId">PK value for Screen which data should be fetched into this Screen object</param>
		''' <param name="validator">The validator object for this ScreenEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strScreenId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			InitClassMembers()
			' Unlike InitClassEmpty, the fields are created only after InitClassMembers has run.
			' They must exist before Fetch, which writes the key into them.
			MyBase.Fields = CreateFields()
			' Fetch writes strScreenId into the fields first, so the key stays in place even when
			' no row matches.
			Dim wasSuccesful As Boolean = Fetch(strScreenId, prefetchPathToUse, Nothing, Nothing)
			' When no row matched, the entity stays new with its key already set. A later save
			' then goes through InsertEntity rather than UpdateEntity.
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field name below must match a field of the entity. Dictionary.Add throws on a
			' duplicate key, so each name can appear only once.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each per-field dictionary starts empty. A new field in the entity needs its own
			' entry here.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMenu", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrScreenId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrNameEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrNameAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnSecurityPermission", fieldHashtable)
		End Sub
		#End Region

		''' <summary> Fetches the entity from the persistent storage. PK value(s) have to be set.</summary>
		''' <param name="strScreenId">PK value for Screen which data should be fetched into this Screen object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch</param>
		''' <param name="excludedIncludedFields">The fields to exclude or include in the fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Private Function Fetch(ByVal strScreenId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The DAO locates the row by the primary key held in the fields, so the key must
				' be written into the fields before FetchExisting runs. The forced write puts the
				' value in place directly rather than through the StrScreenId property setter.
				MyBase.Fields(CInt(ScreenFieldIndex.StrScreenId)).ForcedCurrentValueWrite(strScreenId)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A key with no matching row does not throw. The fields just never reach the
				' Fetched state, so the caller gets False and must check it.
				Return (MyBase.Fields.State = EntityState.Fetched)
			Finally
				' This runs whether the fetch succeeds, finds nothing or throws, so every OnFetch
				' call is paired with an OnFetchComplete call.
				OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates the DAO instance for this type</summary>
		''' <returns></returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateScreenDAO()
		End Function

		''' <summary> Creates the entity factory for this type.</summary>
		''' <returns></returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New ScreenEntityFactory()
		End Function

		#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As ScreenRelations
			Get
				' Each access builds a new ScreenRelations object, so no instance is shared
				' between callers.
				Return New ScreenRelations()
			End Get
		End Property

		''' <summary> Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' The shared dictionary itself is returned. Any change a caller makes is seen by
				' every Screen entity.
				Return _customProperties
			End Get
		End Property

		''' <summary> Returns the full name for this entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' This name must match the entity name the persistence info is registered under.
				Return "ScreenEntity"
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This also hands out the shared dictionary, so edits to an inner per-field
				' dictionary affect all instances.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> The CntId property of the Entity Screen</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' There is no setter in this class, so CntId cannot be assigned through this
				' property.
				Return CType(GetValue(CInt(ScreenFieldIndex.CntId), True), System.Int32)
			End Get
		End Property

		''' <summary> The IntSort property of the Entity Screen</summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				' Int32 is not nullable, so this getter cannot show a database NULL. Use
				' TestCurrentFieldValueForNull to tell NULL from a real value.
				Return CType(GetValue(CInt(ScreenFieldIndex.IntSort), True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(ScreenFieldIndex.IntSort), value, True)
			End Set
		End Property

		''' <summary> The StrMenu property of the Entity Screen</summary>
		Public Overridable Property StrMenu() As System.String
			Get
				Return CType(GetValue(CInt(ScreenFieldIndex.StrMenu), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ScreenFieldIndex.StrMenu), value, True)
			End Set
		End Property

		''' <summary> The StrScreenId property of the Entity Screen</summary>
		Public Overridable Property StrScreenId() As System.String
			Get
				Return CType(GetValue(CInt(ScreenFieldIndex.StrScreenId), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ScreenFieldIndex.StrScreenId), value, True)
			End Set
		End Property

		''' <summary> The StrNameEn property of the Entity Screen</summary>
		Public Overridable Property StrNameEn() As System.String
			Get
				Return CType(GetValue(CInt(ScreenFieldIndex.StrNameEn), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ScreenFieldIndex.StrNameEn), value, True)
			End Set
		End Property

		''' <summary> The StrNameAr property of the Entity Screen</summary>
		Public Overridable Property StrNameAr() As System.String
			Get
				Return CType(GetValue(CInt(ScreenFieldIndex.StrNameAr), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(ScreenFieldIndex.StrNameAr), value, True)
			End Set
		End Property

		''' <summary> The BlnSecurityPermission property of the Entity Screen</summary>
		Public Overridable Property BlnSecurityPermission() As System.Boolean
			Get
				' A Boolean cannot carry NULL either, so a NULL in this column cannot be told
				' apart from a real value through this getter.
				Return CType(GetValue(CInt(ScreenFieldIndex.BlnSecurityPermission), True), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(ScreenFieldIndex.BlnSecurityPermission), value, True)
			End Set
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' The entity belongs to no inheritance hierarchy, so no type discriminator is
				' involved in fetches.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Gets or sets a value indicating whether this entity is a subtype</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This must match the value CreateFields passes to the fields factory, so that
				' both refer to the same entity type.
				Return CInt(EntityType.ScreenEntity)
			End Get
		End Property
		#End Region

		#Region "Included code"

		#End Region

		''' <summary> Holds the names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor stops instances from being created. The class has no
			''' members, since there are no relations to name.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	
	End Class
End Namespace
