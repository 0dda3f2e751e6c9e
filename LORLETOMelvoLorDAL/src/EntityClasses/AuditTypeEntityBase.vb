Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	'' <summary>
	'' Entity base class which represents the base class for the entity 'AuditType'.<br/><br/>
	'' </summary>
	<Serializable()> _
	Public MustInherit Class AuditTypeEntityBase
		Inherits CommonEntityBase

#Region "Static CustomProperty member"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''	<summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' The dictionaries are Shared, so they are filled once per AppDomain and shared by
			' every instance of this class and its derived classes.
			SetupCustomPropertyHashtables()
		End Sub
		''	<summary>CTor</summary>
		Public Sub New()
			Call MyBase.New()
			InitClassEmpty(Nothing)
		End Sub
		''	<summary>CTor</summary>
		''	<param name="id">PK value for AuditType which data should be fetched into this AuditType object</param>
		Public Sub New(id As Integer)
			MyBase.New()
			InitClassFetch(id, Nothing, Nothing)
		End Sub
		''	<summary>CTor</summary>
		''	<param name="id">PK value for AuditType which data should be fetched into this AuditType object</param>
		''	<param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(id As Integer, prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			InitClassFetch(id, Nothing, prefetchPathToUse)
		End Sub
		''	<summary>CTor</summary>
		''	<param name="id">PK value for AuditType which data should be fetched into this AuditType object</param>
		''	<param name="validator">The custom validator object for this AuditTypeEntity</param>
		Public Sub New(id As Integer, validator As IValidator)
			MyBase.New()
			InitClassFetch(id, validator, Nothing)
		End Sub
		''	<summary>CTor, only used for deserialization</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' After base deserialization, field and persistence info is reattached from the
			' singletons. Without it, a deserialized entity lacks the metadata that fetch and save
			' rely on.
			Call MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub
		''	<summary>Makes sure the internal state is set correctly in relation with other entities and fields of this entity which form a relation which uses a field of this entity as the related field (so not the PK field).</summary>
		''	<param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Dim fieldIndexAsEnum = CType(fieldIndex, AuditTypeFieldIndex)
			' This entity has no FK fields, so only the base handling applies.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub
		''	<summary>Returns a new IInheritanceInfoProvider instance</summary>
		''	<returns>A new IInheritanceInfoProvider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		''	<summary>Will perform post-deserialize XML load initialization.</summary>
		Protected Overrides Sub PostReadXmlFixups()
		End Sub
		''	<summary>Gets the relations for a field if the field is a relation field, otherwise it returns an empty set.</summary>
		''	<param name="fieldName">Name of the field to fetch the relations for.</param>
		''	<returns></returns>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function
		''	<summary>Gets the relations for a field if the field is a relation field, otherwise it returns an empty set.</summary>
		''	<param name="fieldName">Name of the field to fetch the relations for.</param>
		''	<returns></returns>
		Public Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			Dim toReturn = New RelationCollection()
			' This entity has no relation fields, so every name falls to Case Else, including
			' Nothing or an unknown name. The result is always a new, empty collection.
			Select Case fieldName
				Case Else
					' The fieldName specified isn't a known field name. Return an empty set.
			End Select
			Return toReturn
		End Function
		''	<summary>Serializes this entity into the serialization info specified.</summary>
		''	<param name="info">The serialization info to fill.</param>
		''	<param name="context">The streaming context.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			Dim toReturn As IEntity = Nothing
			Dim referenceCollection As IEntityCollection = Nothing

			' Only base state is serialized, since there are no related entities or collections to
			' add.
			Call MyBase.GetObjectData(info, context)
		End Sub
		''	<summary>Sets the Related Entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection. Don't use this method in your own code, only use it from an entity framework. This method supports it's functionality and is not intended for general use</summary>
		''	<param name="propertyName">Name of the Related Entity property.</param>
		''	<param name="entity">Related Entity to set to the Related Entity property or to add to the Related Entity collection.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
			' With no relations, every property name falls to Case Else and the given entity is
			' silently ignored.
			Select Case propertyName
				Case Else
			End Select
		End Sub
		''	<summary>Sets the related entity property to NULL, or clears the collection in the related entity collection, and sets related entity's foreign key field to null depending on the RI's reference to PK value. Don't use this method in your own
		'' code, only use it from your derived entity classes.</summary>
		''	<param name="relatedEntity">entity to remove from the collection or set to null, depending on the collection.</param>
		''	<param name="fieldName">Name of related entity field which is being hooked up to the CustomProperty collection.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			' No relation fields exist, so this never changes state.
			Select Case fieldName
				Case Else
			End Select
		End Sub
		''	<summary>Unsets the related entity property by setting it to NULL, or clears the collection in the related entity collection, and sets related entity's foreign key field to null depending on the RI's reference to PK value. Don't use this method in your own
		'' code, only use it from your derived entity classes.</summary>
		''	<param name="relatedEntity">entity to remove from the collection or set to null, depending on the collection.</param>
		''	<param name="fieldName">Name of related entity field which is being hooked up to the CustomProperty collection.</param>
		''	<param name="signalRelatedEntityManyToOne">in some cases the receiving end also needs to get a Unset() signal (when a view in a m:1 is involved) and therefore this parameter is present.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			' No relation fields exist, so this never changes state, whatever
			' signalRelatedEntityManyToOne is.
			Select Case fieldName
				Case Else
			End Select
		End Sub
		''	<summary>Gets a list of all the entities in relation with the current entity and have to be saved before the current entity gets saved, so only 1:1 and m:1 related entities.</summary>
		''	<returns>List of dependent entities (1:1 and m:1 related entities).</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' The list is always empty, so saving this entity never saves another entity first.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function
		''	<summary>Gets a list of all the entities in relation with the current entity and have to be saved after the current entity gets saved, so only 1:n related entities.</summary>
		''	<returns>List of dependent entities (1:n related entities).</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' The list is always empty, so saving this entity never cascades to other entities
			' afterwards.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function
		''	<summary>Gets a list of all the member entity collections directly related to the current entity, which have to be saved and are of the type 1:1 or 1:n, so the direct dependents.</summary>
		''	<returns>List of member entity collections.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' There are no member collections, so nothing is added to a save of this entity.
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function
		''	<summary>
		'' Retrieves the entity using the PK specified.
		'' </summary>
		''	<returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(id As Integer) As Boolean
			' Every overload ends in the private Fetch, with Nothing for any argument not
			' supplied.
			Return Me.FetchUsingPK(id, Nothing, Nothing, Nothing)
		End Function
		''	<summary>
		'' Retrieves the entity using a constructed prefetchPath. The prefetchPath will be used as template. 
		'' </summary>
		''	<param name="prefetchPathToUse">The prefetch path to use for this fetch.</param>
		'' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(id As Integer, prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(id, prefetchPathToUse, Nothing, Nothing)
		End Function
		''	<summary>
		'' Retrieves the entity using a constructed prefetchPath. The prefetchPath will be used as template.
		'' </summary>
		''	<param name="prefetchPathToUse">The prefetch path to use for this fetch.</param>
		''	<param name="contextToUse">The context to use for fetch, which context will be used for the entire graph recursively fetched, if a prefetch path is specified.</param>
		'' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(id As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			Return Fetch(id, prefetchPathToUse, contextToUse, Nothing)
		End Function
		''	<summary>
		'' Retrieves the entity using a constructed prefetchPath. The prefetchPath will be used as template.
		'' </summary>
		''	<param name="prefetchPathToUse">The prefetch path to use for this fetch.</param>
		''	<param name="contextToUse">The context to use for fetch, which context will be used for the entire graph recursively fetched, if a prefetch path is specified.</param>
		''	<param name="excludedIncludedFields">The list of fields to exclude or include from the fetch. if Nothing, no action is taken with regards to in- or excluding fields</param>
		'' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(id As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(id, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''	<summary>Refetches this entity from the persistent storage.</summary>
		''	<returns>true if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' This refetches by whatever Id currently holds. If Id was set since the last fetch, a
			' different row is loaded, or False is returned when none matches.
			Dim toReturn As Boolean = Fetch(Id, Nothing, Nothing, Nothing)
			Return toReturn
		End Function
		''	<summary>Tests if the original value of the field with the fieldIndex specified is NULL and returns true if so, false otherwise. It will throw an exception if the currentvalue isn't NULL, as any change of a PK is not allowed.</summary>
		''	<param name="fieldIndex"></param>
		''	<returns>True if the original value is NULL, false otherwise. It will throw an exception if the currentvalue isn't NULL, as any change of a PK is not allowed.</returns>
		''	<remarks>Can only be used for PK fields of an entity. Will throw an exception if the fieldIndex doesn't point to a PK field.</remarks>
		Public Function TestOriginalFieldValueForNull(fieldIndex As AuditTypeFieldIndex) As Boolean
			' Any field index is accepted here, and the result is simply the field's IsNull flag.
			Return Fields(CInt(fieldIndex)).IsNull
		End Function
		''	<summary>Tests if the current value of the field with the fieldIndex specified is NULL and returns true if so, false otherwise.</summary>
		''	<param name="fieldIndex"></param>
		''	<returns>True if the current value is NULL, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As AuditTypeFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
		''	<summary>Will return all the specified contained in an array.</summary>
		''	<returns>the desired list of IEntityRelation instances if succeeded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)

			' A new relations object is built on each call.
			Return New AuditTypeRelations().GetAllRelations()
		End Function
		''	Collects all internal collections and stuffs them one by one in the context to use. This method is called by the framework itself, is an override of the base entity
		'' method and doesn't perform any action. 
		Protected Overrides Sub AddInternalsToContext()
		End Sub
		''	<summary>
		'' Inserts the Entity represented by this object as a new record in the persistent storage.
		'' </summary>
		''	<returns>True if succeeded.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The cast assumes CreateDAOInstance returns an AuditTypeDAO. A derived class
			' overriding it with another DAO type would make this throw InvalidCastException. A
			' new DAO is created for every call.
			Dim dao = CType(CreateDAOInstance(), AuditTypeDAO)
			Return dao.AddNew(Fields, Transaction)
		End Function
		''	<summary>
		'' Updates the Entity represented by this object in the persistent storage. The modified fields of this object are persisted
		'' </summary>
		''	<returns>True if succeeded.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			' This uses the same cast as InsertEntity. Only the DAO decides which fields go into
			' the UPDATE.
			Dim dao = CType(CreateDAOInstance(), AuditTypeDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function
		''	<summary>
		'' Updates the Entity represented by this object in the persistent storage, using the updateRestriction specified. 
		'' </summary>
		''	<param name="updateRestriction">The predicate expression to use in the WHERE clause of an UPDATE query during an update.</param>
		''	<returns>True if succeeded.</returns>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			' This uses the same cast as InsertEntity, with the restriction handed on to the DAO
			' unchanged.
			Dim dao = CType(CreateDAOInstance(), AuditTypeDAO)
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function
		''	<summary>
		'' Initializes this instance of a AuditTypeEntity, which means that all relations are configured with this entity instance and the fields have been initialized 
		'' with default values. The fields are able to track changes.
		'' </summary>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			OnInitializing()

			' Fields are created before InitClassMembers here, the reverse of the order in
			' InitClassFetch.
			Fields = CreateFields()
			' A freshly created entity is always new, so its first save goes through InsertEntity.
			IsNew = True

			' The validator is set before InitClassMembers, as in InitClassFetch.
			Validator = validatorToUse
			InitClassMembers()
			' derived classes may override entity-actions based on other logic. 
			OnInitialized()
		End Sub
		''	<summary> Creates a new instance of EntityFields to store field information of entity. </summary>
		''	<returns> Entity-type specific EntityFields instance. </returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AuditTypeEntity)
		End Function
		''	<summary>Creates a new Transaction object</summary>
		''	<param name="levelOfIsolation">The level of isolation.</param>
		''	<param name="name">The name.</param>
		''	<returns>Requested transaction object</returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			' The type is qualified because this class also has a Transaction property, which an
			' unqualified name would resolve to.
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function
		''	<summary>Creates a new type default value provider object</summary>
		''	<returns>Requested type default value provider object</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New HelperClasses.TypeDefaultValue()
		End Function
		''	<summary>
		'' Gets an array of all related entity data objects, which are namely all field values as well as any instantiated related entities v.v. Is meant for data transport without
		'' the need to send the actual entity2 as is. This method isn't used by any code in this assembly or any other framework assembly, it is meant purely for quick transport of 
		'' data. Only single related entities and collections which are instantiated are returned.
		'' </summary>
		''	<returns>Array of objects with the Field values of this entity and any instantiated related entities.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The dictionary is always empty because there are no related entities. Field values
			' are not added here either.
			Dim toReturn = New Dictionary(Of String, Object)()
			Return toReturn
		End Function
		''	<summary>
		'' Initializes this instance of a AuditTypeEntity, which means that all relations are configured with this entity instance and the fields have been initialized 
		'' with data found in the database.
		'' </summary>
		''	<param name="id">PK value for AuditType which data should be fetched into this AuditType object</param>
		''	<param name="validator">The custom validator object for this AuditTypeEntity</param>
		''	<param name="prefetchPathToUse">Prefetch path to be used, if nothing has to be pre-fetched, pass in null.</param>
		Protected Overridable Sub InitClassFetch(id As Integer, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()

			' The validator is assigned before InitClassMembers, so dependency injection and
			' OnInitClassMembersComplete already see it.
			Me.Validator = validator
			InitClassMembers()
			' In this path Fields is created after InitClassMembers, while InitClassEmpty creates
			' it before. Code run from PerformDependencyInjection or OnInitClassMembersComplete
			' sees a different order depending on which constructor was used. In both paths Fields
			' must exist before Fetch writes the id into it.
			Fields = CreateFields()
			Dim isFound = Fetch(id, prefetchPathToUse, Nothing, Nothing)
			' When no row matches the id, the object stays marked as new, so a later save is
			' treated as an insert rather than an update.
			IsNew = Not (isFound)
			' derived classes may override entity-actions based on other logic. 

			OnInitialized()
		End Sub
		''	<summary>
		'' Initializes the class members 
		'' </summary>
		Private Sub InitClassMembers()

			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''	<summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' _customProperties stays empty. _fieldsCustomProperties gets one empty dictionary per
			' field. The keys must match the field names exactly, because Add throws on a
			' duplicate key.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Id", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Edescription", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Adescription", fieldHashtable)
		End Sub

		''	<summary>
		'' Retrieves the AuditType record from the persistent storage using the PK specified. 
		'' </summary>
		''	<param name="id">PK value for AuditType which data should be fetched into this AuditType object</param>
		''	<param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''	<param name="contextToUse">The context to use for fetch, which context will be used for the entire graph recursively fetched, if a prefetch path is specified.</param>
		''	<returns>True if Fetch succeeded, false otherwise</returns>
		Private Function Fetch(id As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim wasSuccesful As Boolean = False
			Try
				' OnFetch runs before the DAO is created, so a derived class sees every fetch
				' attempt, including one that later throws.
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()

				' The id reaches the DAO only through this field, because FetchExisting receives
				' the entity itself and no separate key. The PK value must therefore be written
				' into the fields before the fetch call, and Fields must already exist when Fetch
				' runs.
				Fields(CInt(AuditTypeFieldIndex.Id)).ForcedCurrentValueWrite(id)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged only by the field state after the call, and FetchExisting's
				' own result is ignored. Any state other than Fetched makes Fetch return False.
				wasSuccesful = Fields.State = EntityState.Fetched
			Finally
				' This runs in Finally, so every OnFetch call is matched by OnFetchComplete even
				' when the DAO throws. The exception still propagates, so the Return below is not
				' reached in that case.
				OnFetchComplete()
			End Try
			Return wasSuccesful
		End Function

		''	<summary> Creates a new instance of the DAO class for this entity</summary>
		''	<returns> The DAO instance for this entity</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateAuditTypeDAO()
		End Function
		''	<summary> Creates a new instance of the related IEntityFactory class for this entity</summary>
		''	<returns> IEntityFactory related to this entity</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New AuditTypeEntityFactory()
		End Function
		''	<summary>Returns a new instance of a RelationCollection which contains all relations the underlying entity type has to other entity types.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.AuditTypeRelations
			Get
				' A new instance is returned on every access, so callers share no state through
				' it.
				Return New RelationClasses.AuditTypeRelations()
			End Get
		End Property
		''	<summary>Minimal support to continue using a generated entity in the designer which was marked obsolete</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		''	<summary>Returns the name of the type. Is used by the GetFiedCustomProperty() method in EntityBase, necessary to prevent reflection.</summary>
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' This string must match the entity name the base class uses as a lookup key.
				Return "AuditTypeEntity"
			End Get
		End Property
		''	<summary>Returns the hashtable with the field custom properties of this entity</summary>
		<XmlIgnore, Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' This returns the shared dictionary, not a copy, so a change made through any
				' instance is seen by all of them.
				Return CustomProperties
			End Get
		End Property
		''	<summary>Minimal support to continue using a generated entity in the designer which was marked obsolete</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		''	<summary> Returns the hashtable with the field custom properties hashtables per field of this entity</summary>
		<XmlIgnore, Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This returns the same shared per-field dictionaries as the Shared property.
				Return FieldsCustomProperties
			End Get
		End Property
		''	<summary>Represents the field Id.<br/><br/></summary>
		Public Overridable Property Id() As Integer
			Get
				' If GetValue returns Nothing, CInt yields 0 rather than throwing.
				Return CInt(GetValue(AuditTypeFieldIndex.Id, True))
			End Get
			Set
				SetValue(AuditTypeFieldIndex.Id, value, True)
			End Set
		End Property
		''	<summary>Represents the field Edescription.<br/><br/></summary>
		Public Overridable Property Edescription() As String
			Get
				' If GetValue returns Nothing, CStr yields Nothing.
				Return CStr(GetValue(AuditTypeFieldIndex.Edescription, True))
			End Get
			Set
				SetValue(AuditTypeFieldIndex.Edescription, value, True)
			End Set
		End Property
		''	<summary>Represents the field Adescription.<br/><br/></summary>
		Public Overridable Property Adescription() As String
			Get
				' If GetValue returns Nothing, CStr yields Nothing.
				Return CStr(GetValue(AuditTypeFieldIndex.Adescription, True))
			End Get
			Set
				SetValue(AuditTypeFieldIndex.Adescription, value, True)
			End Set
		End Property
		''	<summary>Returns if this entity is in an inheritance hierarchy, and if so, which type.</summary>
		<XmlIgnore> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' AuditType is not part of any inheritance hierarchy, so the inheritance provider
				' has no subtype to resolve.
				Return InheritanceHierarchyType.None
			End Get
		End Property
		''	<summary>Returns if this entity is a subtype.</summary>
		<XmlIgnore> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' This value is consistent with the hierarchy type None above.
				Return False
			End Get
		End Property
		''	<summary>Returns the information about the inheritance of this entity (if it is in a hierarchy) and also type information for this typed entity instance.</summary>
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.AuditTypeEntity)
			End Get
		End Property

		''	<summary>Only MemberNames enumeration which forms the bridge between the this.MemberName and the System.Reflection.MemberInfo representation of that MemberName in the fieldInfos hashtable, or the propertyInfos hashtable.</summary>
		Public NotInheritable Class MemberNames
			''	<summary>Private ctor so no instance can be made.</summary>
			Private Sub New()
			End Sub

		End Class
	End Class
End Namespace
