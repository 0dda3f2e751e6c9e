Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel


Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>Base class for the SysMessageEntity class.</summary>
	<Serializable()> _
	Public MustInherit Class SysMessageEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' Shared by every instance and filled once by the shared constructor. Changes made through
		''' CustomProperties or FieldsCustomProperties are visible to all SysMessage entities.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary>CTor</summary>
		Shared Sub New()
			' Runs once before the first use of the type, so the dictionaries are never Nothing
			' when the properties read them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			' Creates a new, unsaved entity without touching the database, and with no validator.
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strMessageId"></param>
		Public Sub New(strMessageId As String)
			' Hits the database during construction. If no row matches, the instance stays new
			' instead of failing.
			InitClassFetch(strMessageId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strMessageId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(strMessageId As String, prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strMessageId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strMessageId"></param>
		''' <param name="validator">The custom validator object for this SysMessageEntity</param>
		Public Sub New(strMessageId As String, validator As IValidator)
			InitClassFetch(strMessageId, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' Re-attaches field and persistence info after the base deserializes the field values,
			' so the entity can be saved or fetched again.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when a FK field value is changed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' This entity has no foreign key fields, so no desync setup applies. The base
			' implementation still runs for every index.
			Dim fieldIndexEnum As SysMessageFieldIndex = CType(fieldIndex, SysMessageFieldIndex)
			Select Case fieldIndexEnum
				Case Else
					Exit Select
			End Select
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Returns an implementation of IInheritanceInfoProvider which has inheritance information for self and/or subtypes of this type.
		''' The provider is used to seed an InheritanceInfoProvider with information about available inheritance hierarchies. Therefore it should return information
		''' of a hierarchy the instance is related to.</summary>
		''' <returns>A implementation of IInheritanceInfoProvider with inheritance information filled in, or Nothing if this entity doesn't take part in a hierarchy and is
		''' not a subtype</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			' Always returns an empty collection, for unknown field names as well, since this
			' entity maps no relations.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case Else
					Exit Select
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
			' Unknown property names are ignored silently rather than raising an error.
			Select Case propertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity. </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			' Ignores every field name, because no related-entity fields exist.
			Select Case fieldName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity() </summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			' Ignores every field name, so nothing is unset and signalRelatedEntityManyToOne has
			' no effect.
			Select Case fieldName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Retrieves the related entities of this entity which have a physical foreign key pointing to this entity. </summary>
		''' <returns> List with zero or more IEntity objects.</returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Always empty, because no entity depends on this one through a mapped relation.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary> Retrieves the related entities of this entity which this entity has a physical foreign key to. </summary>
		''' <returns>List with zero or more IEntity objects.</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Always empty, because this entity maps no foreign keys.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary> Retrieves the related entities stored in the Multi-entity Collections which are in this Entity, as well as one-on-one related entities where this entity's PK fields
		''' function as PK as well. So the returned results are those related elements which are not defined as FK in the queries stored in this entity. </summary>
		''' <returns>List with zero or more IEntityCollection objects.</returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' Always empty, because there are no member collections.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function


		''' <summary> Fetches the entity from the persistent storage using the contained PK values. </summary>
		''' <param name="strMessageId"></param>
		Public Function FetchUsingPK(strMessageId As String) As Boolean
			' Every overload funnels into Fetch, with Nothing for any prefetch path, context or
			' field list that was omitted.
			Return FetchUsingPK(strMessageId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the entity from the persistent storage using the contained PK values with a prefetch path.</summary>
		''' <param name="strMessageId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Function FetchUsingPK(strMessageId As String, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strMessageId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the entity from the persistent storage using the contained PK values with a prefetch path.</summary>
		''' <param name="strMessageId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for retrieval</param>
		Public Function FetchUsingPK(strMessageId As String, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			Return Fetch(strMessageId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the entity from the persistent storage using the contained PK values with a prefetch path.</summary>
		''' <param name="strMessageId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for retrieval</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude or include from/in the fetch (depending on the ExcludeIncludeFieldsList instance) for this entity</param>
		Public Function FetchUsingPK(strMessageId As String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strMessageId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary>Refetches this entity from the persistent storage</summary>
		''' <returns>True if refetch was successful, false if not</returns>
		Public Overrides Function Refetch() As Boolean
			' Reloads by the current StrMessageId value, not the value originally fetched. If the
			' key was changed in memory, this loads a different row, or reports False when that
			' row does not exist.
			Return Fetch(Me.StrMessageId, CType(Nothing, IPrefetchPath), CType(Nothing, Context), CType(Nothing, ExcludeIncludeFieldsList))
		End Function

		''' <summary>Determines whether the Original field value for the field specified by the fieldIndex is null or not.</summary>
		''' <param name="fieldIndex">Index of the field to test for null'ness</param>
		''' <returns>True if the field is null (for the original field value), false otherwise</returns>
		Public Overloads Function TestOriginalFieldValueForNull(fieldIndex As SysMessageFieldIndex) As Boolean
			' Checks the original value as loaded. After an in-memory change it can differ from
			' TestCurrentFieldValueForNull.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Determines whether the new or current field value for the field specified by the fieldIndex is null or not.</summary>
		''' <param name="fieldIndex">Index of the field to test for null'ness</param>
		''' <returns>True if the field is null (for the current field value), false otherwise</returns>
		Public Overloads Function TestCurrentFieldValueForNull(fieldIndex As SysMessageFieldIndex) As Boolean
			' Checks the value as currently set, including unsaved changes.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all the IEntityRelation objects which specify relations between this entity and another entity. Only returns PhysicalRelations</summary>
		''' <returns>Generic list of IEntityRelation objects.</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return (New SysMessageRelations).GetAllRelations
		End Function


		''' <summary>Adds the internals to context.</summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub

		''' <summary>Inserts the entity</summary>
		''' <returns>True if insert succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' Relies on CreateDAOInstance returning a SysMessageDAO. An override returning another
			' DAO type makes this cast throw InvalidCastException.
			Dim dao As SysMessageDAO= CType(CreateDAOInstance(), SysMessageDAO)
			' The insert runs inside the entity's current Transaction when one is set.
			return dao.AddNew(Fields, Transaction)
		End Function

		''' <summary>Updates the entity to the persistent storage.</summary>
		''' <returns>True if update succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As SysMessageDAO= CType(CreateDAOInstance(), SysMessageDAO)
			return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>Updates the entity to the persistent storage with a specific filter</summary>
		''' <param name="updateRestriction">The custom filter to use in the update</param>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As SysMessageDAO= CType(CreateDAOInstance(), SysMessageDAO)
			' Passes the caller's predicate as an extra restriction on the update, alongside the
			' fields being written.
			return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class members</summary>
		''' <param name="validatorToUse">The validator to use.</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			' OnInitializing and OnInitialized bracket the whole setup, so hooks see either none
			' of it or all of it.
			OnInitializing()
			' Fields are created before IsNew is set and before InitClassMembers runs, so
			' dependency injection and OnInitClassMembersComplete see a populated field set.
			Fields = CreateFields()
			IsNew = True
	
			' The validator may be Nothing; the parameterless constructor passes Nothing.
			Validator = validatorToUse
			InitClassMembers()

			OnInitialized()
		End Sub

		''' <summary>Creates the Fields collection object for this type. </summary>
		''' <returns></returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.SysMessageEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates a new ITypeDefaultValue instance</summary>
		''' <returns>ITypeDefaultValue instance</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Gets all related data objects, stored in related entities, related to this entity and returns it as a name-value pair, where the name is the field name used in
		''' this entity to point to the related entity and the value the related entity object reference.</summary>
		''' <returns></returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			' Always empty, because there are no related entities to report.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in data.</summary>
		''' <param name="strMessageId"></param>
		''' <param name="validator">The validator object for this SysMessageEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(strMessageId As String, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			InitClassMembers()
			' Fields are created after InitClassMembers here, which is the reverse of
			' InitClassEmpty. They must exist before Fetch, which writes into Fields(1).
			Me.Fields = CreateFields()
			Dim wasSuccessful As Boolean = Fetch(strMessageId, prefetchPathToUse, Nothing, Nothing)
			' A failed lookup leaves the entity marked new, with the requested key still in field
			' 1. A successful one marks it as an existing row.
			IsNew = Not wasSuccessful
			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			PerformDependencyInjection()


			OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String,String))()

			' Each field gets its own empty dictionary. A single shared instance would make every
			' field's custom properties alias one another.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = new Dictionary(Of String, String)()
			' Keys must match the field names exactly, one per field. Add throws on a duplicate
			' key, so a field name cannot be listed twice.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)

			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMessageId", fieldHashtable)

			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMessageEn", fieldHashtable)

			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMessageAr", fieldHashtable)

		End Sub

		''' <summary>Fetches the entity from the persistent storage. </summary>
		''' <param name="strMessageId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for retrieving</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude or include from/in the fetch (depending on the ExcludeIncludeFieldsList instance) for this entity</param>
		''' <returns>True if fetch was successful, false otherwise.</returns>
		Private Function Fetch(strMessageId As String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' Writes the key into field 1 (StrMessageId, the same index the StrMessageId
				' property uses) before the DAO fetch, because FetchExisting looks the row up by
				' the primary key values held in the entity's own fields. The forced write sets
				' the value directly rather than through SetValue.
				Fields(1).ForcedCurrentValueWrite(strMessageId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields ended up in the Fetched state. A key with no matching
				' row returns False instead of throwing.
				Return (Fields.State = EntityState.Fetched)
			Finally
				' Runs in Finally so OnFetchComplete always pairs with OnFetch, even when the DAO
				' throws. The exception still propagates to the caller.
				OnFetchComplete()
			End Try
		End Function

		''' <summary>
		''' Creates a new IDao instance.
		''' </summary>
		''' <returns>a new DAO object ready to use</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateSysMessageDAO()
		End Function

		''' <summary> Creates a new entity factory for this type of entity.</summary>
		''' <returns>a new IEntityFactory instance, ready to use for this entity.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New SysMessageEntityFactory()
		End Function


		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As SysMessageRelations
				Get
				' Builds a new SysMessageRelations on each access; callers should not rely on
				' getting the same instance back.
				Return New SysMessageRelations()
			end get
		End Property


		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
				Get
					Return _customProperties 
				End Get
		End Property


		''' <summary>The name of this entity type.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "SysMessageEntity"
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
				Get
					' Returns the shared dictionary itself, so the per-instance accessor exposes
					' the same object as the shared property.
					Return CustomProperties
				End Get
		End Property

		''' <summary>The field custom properties hashtable per field</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
				Get
					Return _fieldsCustomProperties
				End Get
		End Property

		''' <summary>The field custom properties for the fields of this entity type. Used by EntityFields object in this namespace for thread-safe access to the field's custom properties.</summary>
		<XmlIgnore, Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
				Get
					' Same shared dictionary as FieldsCustomProperties, not a per-instance copy.
					Return FieldsCustomProperties
				End Get
		End Property

		''' <summary>The CntId field of the Entity SysMessageEntity. </summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Index 0 is read-only through this class; there is no setter. Indexes 0 to 3
				' follow the field order CntId, StrMessageId, StrMessageEn, StrMessageAr.
				Return CInt(GetValue( 0, True))
			End Get
		End Property

		''' <summary>The StrMessageId field of the Entity SysMessageEntity. </summary>
		Public Overridable Property StrMessageId() As String
			Get
				Return CStr(GetValue( 1, True))
			End Get
			Set
				SetValue( 1, value, True)
			End Set
		End Property

		''' <summary>The StrMessageEn field of the Entity SysMessageEntity. </summary>
		Public Overridable Property StrMessageEn() As String
			Get
				Return CStr(GetValue( 2, True))
			End Get
			Set
				SetValue( 2, value, True)
			End Set
		End Property

		''' <summary>The StrMessageAr field of the Entity SysMessageEntity. </summary>
		Public Overridable Property StrMessageAr() As String
			Get
				Return CStr(GetValue( 3, True))
			End Get
			Set
				SetValue( 3, value, True)
			End Set
		End Property


		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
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

		<XmlIgnore, Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.SysMessageEntity)
			End Get
		End Property

		''' <summary>Holds the names of the members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances; the class only groups member names and
			''' currently declares none.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
