Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses

	''' <summary>Base class for the <see cref="AttachmentEntity"/> class.</summary>
	<Serializable()> _
	Public MustInherit Class AttachmentEntityBase
		Inherits CommonEntityBase

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


#Region "Class Constructors"

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or a derived class is constructed.</summary>
		Shared Sub New()
			' This runs once per AppDomain, before any instance or static member access. The
			' shared dictionaries are therefore never Nothing when read through the properties
			' below.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary>CTor</summary>
		Public Sub New()

			InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="cntId">PK value for Attachment which data should be fetched into this Attachment object</param>
		Public Sub New(ByVal cntId As Integer)

			InitClassFetch(cntId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="cntId">PK value for Attachment which data should be fetched into this Attachment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal cntId As Integer, prefetchPathToUse As IPrefetchPath)

			InitClassFetch(cntId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="cntId">PK value for Attachment which data should be fetched into this Attachment object</param>
		''' <param name="validator">The custom validator object for this AttachmentEntity</param>
		Public Sub New(ByVal cntId As Integer, validator As IValidator)

			InitClassFetch(cntId, validator, Nothing)
		End Sub


		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)

			' Deserialization bypasses the normal constructors, so the field and persistence info
			' must be reattached from the singleton providers. Without this, the restored fields
			' have no mapping for fetch or save.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		End Sub

#End Region

#Region "Deserialization fixup"

		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As AttachmentFieldIndex = CType(fieldIndex, AttachmentFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

#End Region
#Region "Inheritance Info Providers"

		''' <summary> Gets the inheritance info provider, which is a singleton. </summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

#End Region

#Region "PostReadXmlFixups"

		''' <summary> Performs any actions which have to be executed after the object has been read by ReadXml(), but are impossible to execute
		''' inside ReadXml as it loses changes made by other parts of the deserialization process. </summary>
		Protected Overrides Sub PostReadXmlFixups()
		End Sub

#End Region

#Region "GetRelationsForField"
		''' <summary>as 'protected' overload</summary>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the Relations object to which the field with the propertyname specified has a relation to. If the field isn't mapped onto
		''' a field in a related table, it will resolve to nothing (empty relations object) </summary>
		Public Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			' The result is always a new, empty collection and never Nothing. This entity maps no
			' fields onto related tables, so every field name falls through to Case Else.
			Dim toReturn As RelationCollection = New RelationCollection()

			Select Case fieldName
				Case Else
			End Select
			Return toReturn
		End Function
#End Region

#Region "Get related entity object(s)"

		''' <summary> Serializes this entity into the serialization info specified.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim wasSerializing As New List(Of IEntity)()
			Dim wasSerializingCollection As New List(Of IEntityCollection)()
			Dim wasSerializingRoot As IEntity = Nothing
			Dim wasSerializingCollectionRoot As IEntityCollection = Nothing
			' Only the base serializes state here. No related entities or collections are written
			' alongside the fields.
			MyBase.GetObjectData(info, context)

		End Sub
		''' <summary> Sets a reference to a related entity as a property of another entity. </summary>
		''' <remarks>Mainly used by entity collections to associate themselves to this entity</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case Else
					' Every property name is ignored because this entity has no related-entity
					' properties. Collections that try to attach themselves have no effect.
					Exit Sub
			End Select

		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			Select Case fieldName
				Case Else
					' Do nothing
			End Select
		End Sub


		''' <summary>Unsets the related entity property to the entity specified. If the property is a collection, it will remove the entity specified to that collection.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case Else
					' Do nothing
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity. These entities will be deleted
		''' when this entity is deleted, and they will be saved after this entity gets saved. This property is mainly provided for
		''' deserialized entities, to be able to traverse the object graph even if no context is available.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This returns a new empty list on each call. Callers may add to it without touching
			' any state on the entity.
			Dim toReturn As New List(Of IEntity)()
			'No PK in this entity depends on other entities. No RelatedEntitiesDependingOnThisEntity to traverse.
			Return toReturn
		End Function
		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on, meaning these entities are saved before this entity
		''' gets created/updated/deleted. This property is mainly provided for deserialized entities, to be able to traverse the object graph even if no
		''' context is available.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			'No FK in this entity points to other entities. No RelatedEntities to traverse.
			Return toReturn
		End Function

#End Region

#Region "Get related collections"
		''' <summary> Gets all related collection referenced by this entity which depend on this entity. (f.i. 1:n references). The returned collection
		''' is empty if no related collection was already downloaded and set into this entity when this entity was fetched. </summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This is always empty because the entity has no collection members. Serialization and
			' graph traversal find nothing beyond this entity.
			Dim toReturn As New List(Of IEntityCollection)()
			' No references to collection properties, therefore nothing to add.
			Return toReturn
		End Function
#End Region

#Region "FetchUsingPK special overloads"

		''' <summary>Fetches the entity with the primary key specified from the persistent storage and will overwrite all in-memory fields</summary>
		''' <param name="cntId">Primary key for Attachment which data should be fetched into this Attachment object</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal cntId As Integer) As Boolean

			Return FetchUsingPK(cntId, Nothing, Nothing, Nothing)

		End Function

		''' <summary>Fetches the entity with the primary key specified from the persistent storage and will overwrite all in-memory fields</summary>
		''' <param name="cntId">Primary key for Attachment which data should be fetched into this Attachment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal cntId As Integer, prefetchPathToUse As IPrefetchPath) As Boolean

			Return FetchUsingPK(cntId, prefetchPathToUse, Nothing, Nothing)

		End Function

		''' <summary>Fetches the entity with the primary key specified from the persistent storage and will overwrite all in-memory fields</summary>
		''' <param name="cntId">Primary key for Attachment which data should be fetched into this Attachment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which is used for optimistic concurrency checks</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean

			' The three- and four-argument overloads go straight to Fetch. The shorter overloads
			' pass Nothing for the options they omit.
			Return Fetch(cntId, prefetchPathToUse, contextToUse, Nothing)

		End Function

		''' <summary>Fetches the entity with the primary key specified from the persistent storage and will overwrite all in-memory fields</summary>
		''' <param name="cntId">Primary key for Attachment which data should be fetched into this Attachment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which is used for optimistic concurrency checks</param>
		''' <param name="excludedIncludedFields">The ExcludedIncludedFieldsList to use, which specifies the in the fetch to use in- or excluded fields.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

			Return Fetch(cntId, prefetchPathToUse, contextToUse, excludedIncludedFields)

		End Function
#End Region
#Region "Refetch"
		''' <summary>
		''' Refetches this entity from the persistent storage
		''' </summary>
		''' <returns>True if Refetch succeeded, otherwise False</returns>
		Public Overrides Function Refetch() As Boolean

			' This reloads using the key currently held in CntId. If CntId has been changed in
			' memory, a different row is read, or none.
			Return Fetch(CntId, Nothing, Nothing, Nothing)

		End Function


#End Region

#Region "IsNull methods"

		''' <summary>Tests if the current persisted value of the field specified is equal to NULL in the persistence storage.</summary>
		Public Function TestOriginalFieldValueForNull(fieldIndex As AttachmentFieldIndex) As Boolean
			' This reads the null flag held on the field object itself, not the current value. An
			' in-memory change does not alter the result until the field is refetched or saved.
			Return DirectCast(Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests if the current in-memory value of the field specified is equal to NULL.</summary>
		Public Function TestCurrentFieldValueForNull(fieldIndex As AttachmentFieldIndex) As Boolean
			' Property getters can return a type default for a NULL column. Use this to tell a
			' stored NULL from a real 0 or empty value.
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

#End Region

		''' <summary>Gets all relations of this entity with other entity classes.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New AttachmentRelations().GetAllRelations()
		End Function

#Region "Save routines"

		''' <summary>Adds the internals of this entity to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' Inserts run through the DAO with this entity's current transaction, if any. The
			' insert then commits or rolls back together with the other work in that transaction.
			Dim dao As AttachmentDAO = DirectCast(CreateDAOInstance(), AttachmentDAO)
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As AttachmentDAO = DirectCast(CreateDAOInstance(), AttachmentDAO)
			' The update writes the current field values for the row identified by CntId, inside
			' the entity's transaction.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As AttachmentDAO = DirectCast(CreateDAOInstance(), AttachmentDAO)
			' The predicate is added to the UPDATE as an extra restriction for concurrency checks.
			' The outcome is reported through the Boolean result.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

#End Region

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			OnInitializing()
			' A fresh fields collection from the factory holds no values. The entity starts with
			' nothing fetched.
			Fields = CreateFields()

			' IsNew = True routes a later save through InsertEntity rather than UpdateEntity.
			IsNew = True

			Validator = validatorToUse

			InitClassMembers()


			OnInitialized()
		End Sub

		''' <summary>Creates the fields collection.</summary>
		''' <returns>A ready to use field collection. </returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AttachmentEntity)
		End Function

		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			' Transactions created for this entity use the DAL's own Transaction helper, with the
			' requested isolation level and name.
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' This provider supplies the values that getters return when a field is NULL.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Returns a dictionary with an entry per Related Data Object (2 nested levels supported, more is too complex to make).
		''' The dictionary will contain per related object, 0, 1 or more objects available which were running the same query (and same filter)
		''' this entity instance was fetched with. The related objects returned are of the type IEntity, so cast them to the right type.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()


			Return toReturn
		End Function

		''' <summary> Initializes the class for loading the entity with the PK specified.</summary>
		''' <param name="cntId">PK value for Attachment which data should be fetched into this Attachment object</param>
		''' <param name="validator">The validator object for this AttachmentEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(cntId As Integer, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			InitClassMembers()
			' Fields must exist before Fetch, because Fetch indexes into Fields to write the key.
			' Here the validator and member setup come first, which is the reverse of the order in
			' InitClassEmpty.
			Fields = CreateFields()

			' Attempt to fetch the entity
			Dim wasSuccesful As Boolean = Fetch(cntId, prefetchPathToUse, Nothing, Nothing)
			' IsNew is set from the fetch outcome, and only after the fetch. Setting it first
			' would let Fetch run against an entity already flagged as new.
			IsNew = (wasSuccesful = False)


			OnInitialized()
		End Sub


		''' <summary>Initializes the members, this class needs according to the configuration of this object.</summary>
		Private Sub InitClassMembers()
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary>Fills the customProperties and fieldsCustomProperties with the custom properties for this entity and its fields.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing


			' Each field gets its own empty dictionary, keyed by the property name. Dictionary.Add
			' throws on a duplicate key, so every name here must be unique.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BinFile", fieldHashtable)
		End Sub

#Region "Fetch using prefetch path"

		''' <summary>Fetches the entity with the primary key specified from the persistent storage and will overwrite all in-memory fields</summary>
		''' <param name="cntId">Primary key for Attachment which data should be fetched into this Attachment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which is used for optimistic concurrency checks</param>
		''' <param name="excludedIncludedFields">The ExcludedIncludedFieldsList to use, which specifies the in the fetch to use in- or excluded fields.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal cntId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()

				Dim dao As IDao = CreateDAOInstance()

				' The key must be written into the field before FetchExisting, because the DAO
				' builds its lookup from the fields on this entity. A forced write sets the value
				' without the usual change tracking of a normal assignment.
				DirectCast(Fields(CInt(AttachmentFieldIndex.CntId)), IEntityFieldCore).ForcedCurrentValueWrite(cntId)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success is judged from the field state after the fetch, not from a return value.
				' If no row matches, the state stays unfetched and the result is False.
				Return (Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
		End Function

#End Region


		Protected Overrides Function CreateDAOInstance() As IDao
			' Fetch, insert and update all obtain their DAO through this method, so replacing the
			' DAO here affects all three.
			Return DAOFactory.CreateAttachmentDAO()
		End Function

		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New AttachmentEntityFactory()
		End Function


#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes. </summary>
		Public Shared ReadOnly Property Relations As AttachmentRelations
			Get
				' A new relations object is built on every access, so repeated calls do not share
				' an instance.
				Return New AttachmentRelations()
			End Get
		End Property

		''' <summary> Hashtable with custom properties for this entity.</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				' This returns the shared dictionary itself. A change made through one instance is
				' seen by every AttachmentEntity.
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the name of the entity as it's defined in the .llblgenpro file, so without namespace.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "AttachmentEntity"
			End Get
		End Property
		''' <summary>Returns Dictionary(Of String, String) object containing the 'customproperties' of this entity object.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property
		''' <summary>Returns Dictionary(Of String, Dictionary(Of String, String)) object containing all 'fieldname-customproperty hashtable' key-value pairs. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This is shared across all instances, like CustomProperties. The keys match the
				' property names set up in SetupCustomPropertyHashtables.
				Return _fieldsCustomProperties
			End Get
		End Property
		''' <summary>Returns Dictionary(Of String, Dictionary(Of String, String)) object containing all 'fieldname-customproperty hashtable' key-value pairs.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets or sets the CntId field. </summary>
		''' <remarks>Mapped on  field: "tblAttachments"."CntId".<br/>Table field type characteristics (type, precision, scale, length): Int, 0, 0, 4.</remarks>
		Public Overridable Property CntId As Integer
			Get
				' The second argument asks for a type default when the field is NULL. The getter
				' then yields a plain value instead of failing the cast.
				Return CType(GetValue(AttachmentFieldIndex.CntId, True), System.Int32)
			End Get
			Set
				SetValue(AttachmentFieldIndex.CntId, value, True)

			End Set
		End Property
		''' <summary>Gets or sets the StrEntityType field. </summary>
		''' <remarks>Mapped on  field: "tblAttachments"."StrEntityType".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 200.</remarks>
		Public Overridable Property StrEntityType As String
			Get
				Return CType(GetValue(AttachmentFieldIndex.StrEntityType, True), System.String)
			End Get
			Set
				SetValue(AttachmentFieldIndex.StrEntityType, value, True)

			End Set
		End Property
		''' <summary>Gets or sets the StrTransactionId field. </summary>
		''' <remarks>Mapped on  field: "tblAttachments"."StrTransactionId".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 200.</remarks>
		Public Overridable Property StrTransactionId As String
			Get
				Return CType(GetValue(AttachmentFieldIndex.StrTransactionId, True), System.String)
			End Get
			Set
				SetValue(AttachmentFieldIndex.StrTransactionId, value, True)

			End Set
		End Property
		''' <summary>Gets or sets the IntSort field. </summary>
		''' <remarks>Mapped on  field: "tblAttachments"."IntSort".<br/>Table field type characteristics (type, precision, scale, length): Int, 0, 0, 4.</remarks>
		Public Overridable Property IntSort As Integer
			Get
				Return CType(GetValue(AttachmentFieldIndex.IntSort, True), System.Int32)
			End Get
			Set
				SetValue(AttachmentFieldIndex.IntSort, value, True)

			End Set
		End Property
		''' <summary>Gets or sets the StrDescriptionEn field. </summary>
		''' <remarks>Mapped on  field: "tblAttachments"."StrDescriptionEn".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 510.</remarks>
		Public Overridable Property StrDescriptionEn As String
			Get
				Return CType(GetValue(AttachmentFieldIndex.StrDescriptionEn, True), System.String)
			End Get
			Set
				SetValue(AttachmentFieldIndex.StrDescriptionEn, value, True)

			End Set
		End Property
		''' <summary>Gets or sets the StrDescriptionAr field. </summary>
		''' <remarks>Mapped on  field: "tblAttachments"."StrDescriptionAr".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 510.</remarks>
		Public Overridable Property StrDescriptionAr As String
			Get
				Return CType(GetValue(AttachmentFieldIndex.StrDescriptionAr, True), System.String)
			End Get
			Set
				SetValue(AttachmentFieldIndex.StrDescriptionAr, value, True)

			End Set
		End Property
		''' <summary>Gets or sets the BinFile field. </summary>
		''' <remarks>Mapped on  field: "tblAttachments"."BinFile".<br/>Table field type characteristics (type, precision, scale, length): Image, 0, 0, 2147483647.</remarks>
		Public Overridable Property BinFile As Byte()
			Get
				' For an Image column the whole file is loaded into this array whenever the entity
				' is fetched with all fields. Large files cost memory on every full fetch.
				Return DirectCast(GetValue(AttachmentFieldIndex.BinFile, True), System.Byte())
			End Get
			Set
				SetValue(AttachmentFieldIndex.BinFile, value, True)

			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in. </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				Return False
			End Get
		End Property
		''' <summary> The Entity Type this entity instance represents as a value of the <see cref="LORLETO.MelvoLor.DAL.EntityType"/> enum.</summary>
		''' <remarks>Using this property, depending on overload, GetDependentAndDependingRelatedEntities or GetDependingRelatedEntities on IGeneralEntity instances passed
		''' into functions which accept IGeneralEntity instances, a cast can be avoided into the real type. </remarks>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.AttachmentEntity)
			End Get
		End Property

#End Region

		''' <summary>Member names of this entity. </summary>
		Public NotInheritable Class MemberNames
			''' <summary>private CTor, no instantiation possible.</summary>
			Private Sub New()
			End Sub

		End Class


	End Class
End Namespace
