Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'TransactionType'.<br/><br/></summary>
	<Serializable()>
	Public MustInherit Class TransactionTypeEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' CTor
		''' </summary>
		Shared Sub New()
			' The shared constructor runs once per type, before first use, so the custom property
			' dictionaries exist before any instance or shared property reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()

			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary> CTor</summary>
		''' <param name="strTransactionType">PK value for TransactionType which data should be fetched into this TransactionType object</param>
		Public Sub New(strTransactionType As String)
			Me.InitClassFetch(strTransactionType, Nothing, Nothing)

		End Sub

		''' <summary> CTor</summary>
		''' <param name="strTransactionType">PK value for TransactionType which data should be fetched into this TransactionType object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(strTransactionType As String, prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strTransactionType, Nothing, prefetchPathToUse)

		End Sub

		''' <summary> CTor</summary>
		''' <param name="strTransactionType">PK value for TransactionType which data should be fetched into this TransactionType object</param>
		''' <param name="validator">The custom validator object for this TransactionTypeEntity</param>
		Public Sub New(strTransactionType As String, validator As IValidator)
			Me.InitClassFetch(strTransactionType, validator, Nothing)

		End Sub


		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			' Must follow MyBase.New, which restores the base state first. This then hooks the
			' deserialized entity back up to the field and persistence info providers.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		End Sub


		''' <summary>Private method called from constructor to setup code-behind logic if applicable.</summary>
		''' <remarks>Mainly used in the generated code.</remarks>
		''' <param name="fieldIndex"></param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)

			Dim fieldIndexEnumValue As TransactionTypeFieldIndex = CType(fieldIndex, TransactionTypeFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub


		''' <summary>Private method called from constructor to setup inheritance hierarchy field / related entities info</summary>
		''' <remarks>Mainly used in the generated code.</remarks>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


		''' <summary> Method which is called by the framework to give the derived entity class the chance to fixup/check data/uncompress data etc.</summary>
		Protected Overrides Sub PostReadXmlFixups()

		End Sub


		''' <summary>Retrieves the relations collection to which the field with the name specified is a member of. If not applicable, an empty collection is returned.</summary>
		''' <param name="fieldName">Name of the field to get all relations of.</param>
		''' <returns>Empty relations collection if the field isn't specified to be part of any relation, otherwise the collection with relations in which the specified field is part of.</returns>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			' Delegates to the shared version, so instance and shared lookups always agree.
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Retrieves the relations collection to which the field with the name specified is a member of. If not applicable, an empty collection is returned.</summary>
		''' <param name="fieldName">Name of the field to get all relations of.</param>
		''' <returns>Empty relations collection if the field isn't specified to be part of any relation, otherwise the collection with relations in which the specified field is part of.</returns>
		Public Overloads Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			' The Select has only Case Else, so every field name, including Nothing, gets a new
			' empty collection.
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				Case Else
					' no code needed, empty resultset
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)>
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			Dim containingEntity As IEntity
			Dim collectionToFill As IEntityCollection = Nothing
			containingEntity = Nothing
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Sets the related entity property to the entity specified. For that entity, a value is read. If the passed in entity instance is, for example,
		''' of Type 'XEntity' then propertyName should be 'X'. </summary>
		''' <param name="propertyName">Name of the navigator property on this entity to set the entity instance to specificed.</param>
		''' <param name="entity">Instance to set as the related entity of type entityType</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
			' Every property name falls through to Case Else, so the call has no effect.
			Select Case propertyName
				Case Else
			End Select

		End Sub

		''' <summary>Sets a related entity RelatedEntity to the FK fields of this entity. Doesn't set the entity reference, only the field values in this entity of the
		''' referenced entity's field(s).</summary>
		''' <param name="relatedEntity">Entity instance of type RelatedEntity to use as a source to read the FK fields from.</param>
		''' <param name="fieldName">Field name</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			' No field name is handled, so the call has no effect.
			Select Case fieldName
				Case Else
			End Select

		End Sub

		''' <summary>Unsets the related entity RelatedEntity which is related to this entity by a relation where this entity relates to it with field(s). Will also
		''' remove the current instance from the related entity reference. </summary>
		''' <param name="relatedEntity">Entity instance of type RelatedEntity set as related entity</param>
		''' <param name="fieldName">Field name on which the relation is mapped onto RelatedEntity, which maps the foreign key fields from this entity onto RelatedEntity. </param>
		''' <param name="signalRelatedEntityManyToOne">When set to true, the related entity reference to this entity will be unset on the related entity.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)>
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			' No field name is handled, and signalRelatedEntityManyToOne is not used.
			Select Case fieldName
				Case Else
			End Select

		End Sub


		''' <summary>Gets a list of all entities depending on this entity, ignoring recursion but including all first level dependencies. Depending entities are removed 
		''' by this entity if deleted.</summary>
		''' <returns>List with collections depending on this entity, or an empty list of no collections depend on this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' A new empty list on every call, so a caller adding to it changes nothing in the
			' entity.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities this entity depends on, ignoring recursion but including all first level dependencies. 
		''' this entity is removed when the entity returned in the List is deleted.</summary>
		''' <returns>List with entities this entity depends on, or an empty list if this entity doesn't depend on any entities.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Always empty. Deleting another entity never removes this one through this list.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function


		''' <summary>Gets a list of the collections which can be opted in inside the framework e.g. for recursive save, delete, refetch.</summary>
		''' <returns>List of EntityCollections or empty if no member entities exist</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' Always empty, so recursive save, delete or refetch has no member collections to
			' walk.
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function
#Region "Fetch Using PK"
		''' <summary>Fetches the data for the entity so it is in synch with the persistent storage for the entity in the database.</summary>
		''' <param name="strTransactionType">the PK value for the TransactionType to fetch the data for</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(strTransactionType As String) As Boolean
			' Nothing is cast to each parameter type so the call resolves to the four-argument
			' overload rather than an ambiguous one.
			Return Me.FetchUsingPK(strTransactionType, CType(Nothing, IPrefetchPath), CType(Nothing, Context), CType(Nothing, ExcludeIncludeFieldsList))

		End Function

		''' <summary>Fetches the data for the entity so it is in synch with the persistent storage for the entity in the database.</summary>
		''' <param name="strTransactionType">the PK value for the TransactionType to fetch the data for</param>
		''' <param name="prefetchPathToUse">The prefetch path to use</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(strTransactionType As String, prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strTransactionType, prefetchPathToUse, CType(Nothing, Context), CType(Nothing, ExcludeIncludeFieldsList))

		End Function

		''' <summary>Fetches the data for the entity so it is in synch with the persistent storage for the entity in the database.</summary>
		''' <param name="strTransactionType">the PK value for the TransactionType to fetch the data for</param>
		''' <param name="prefetchPathToUse">The prefetch path to use</param>
		''' <param name="contextToUse">The context to use for the fetch, which overrules the default context to use </param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(strTransactionType As String, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			' Calls Fetch directly with no field list. It behaves the same as the four-argument
			' overload with excludedIncludedFields set to Nothing.
			Return Fetch(strTransactionType, prefetchPathToUse, contextToUse, Nothing)

		End Function

		''' <summary>Fetches the data for the entity so it is in synch with the persistent storage for the entity in the database.</summary>
		''' <param name="strTransactionType">the PK value for the TransactionType to fetch the data for</param>
		''' <param name="prefetchPathToUse">The prefetch path to use</param>
		''' <param name="contextToUse">The context to use for the fetch, which overrules the default context to use </param>
		''' <param name="excludedIncludedFields">The list of fields to exclude from the fetch, or which fields to only include in the fetch. If Nothing, no in-/excludes are used.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(strTransactionType As String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strTransactionType, prefetchPathToUse, contextToUse, excludedIncludedFields)

		End Function
#End Region

		
		''' <summary>Refetches the entity using its current primary key value.</summary>
		''' <returns>true if the fetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the in-memory key. If StrTransactionType was changed since the last fetch, this
			' loads the row for the new key, not the original one.
			Return Fetch(Me.StrTransactionType, Nothing, Nothing, Nothing)

		End Function

		''' <summary>Tests if the field in the database which is mapped onto the field specified, is NULL.</summary>
		''' <param name="fieldIndex">Index of the field to test if its mapped database field is NULL</param>
		''' <returns>true if the mapped database field is NULL, false otherwise</returns>
		''' <remarks>If the field is mapped onto more than one database fields or the field is a FunctionMapping, this method always returns false as the value of the field itself is dependent
		''' on which call was used to fetch.</remarks>
		Public Function TestOriginalFieldValueForNull(fieldIndex As TransactionTypeFieldIndex) As Boolean
			' Looks at the value as it was read from the database. TestCurrentFieldValueForNull
			' looks at the in-memory value, so the two can differ after an edit.
			Return CType(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function


		''' <summary>Tests if the field of with the fieldIndex specified is a Nullable field in an Entity sense, is set to NULL. This method is used
		''' in code-behind classes, and is the counter part of SetNewFieldValue.</summary>
		''' <param name="fieldIndex">Index of the field to test if it is null / has to be set to null</param>
		''' <returns>True if the current value of the field is NULL (in .NET terms) or the field is null, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As TransactionTypeFieldIndex) As Boolean
			' Checks the in-memory value, so it reflects edits made since the fetch.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' Builds a new relations object on each call and returns its list.
			Return New TransactionTypeRelations().GetAllRelations()
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The insert runs inside the entity's current Transaction, if one is set, so it
			' commits or rolls back with that transaction.
			Dim dao As TransactionTypeDAO = CType(CreateDAOInstance(), TransactionTypeDAO)
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			' Sends all fields to the DAO together with the current Transaction.
			Dim dao As TransactionTypeDAO = CType(CreateDAOInstance(), TransactionTypeDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As TransactionTypeDAO = CType(CreateDAOInstance(), TransactionTypeDAO)
			' The restriction is passed to the DAO unchanged, so the update can be limited, for
			' example for a concurrency check.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			OnInitializing()
			' Fields are created before InitClassMembers here, so code run during dependency
			' injection already sees an empty field set.
			MyBase.Fields = CreateFields()
			' Marked new so the first save goes through InsertEntity rather than UpdateEntity.
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' Overridable so a derived class can supply its own field set. Both InitClassEmpty and
			' InitClassFetch go through it.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.TransactionTypeEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			' Transactions are created from this assembly's Transaction helper class, so entity
			' saves share its behaviour.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets related data from related entities which data isn't included inside this entity's fields. The key in the dictionary is the name of the property 
		''' holding the object, the value is the actual object. Both the key and the object can be Nothing. Empty if no related data entities were set.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' A new empty dictionary on every call. This entity carries no related data.
			Dim toReturn As New Dictionary(Of String, Object)()
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strTransactionType">PK value for TransactionType which data should be fetched into this TransactionType object</param>
		''' <param name="validator">The validator object for this TransactionTypeEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(strTransactionType As String, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			' The order here differs from InitClassEmpty. Validator and InitClassMembers run
			' before the fields exist, so injected code must not touch Fields at this point.
			OnInitializing()
			MyBase.Validator = validator
			InitClassMembers()
			' Fields must exist before Fetch runs, because Fetch writes the key into Fields(2).
			MyBase.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strTransactionType, prefetchPathToUse, Nothing, Nothing)
			' When no row was found, the entity stays new. A later save then inserts rather than
			' updates, using the key Fetch already wrote into field 2.
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries are shared by every instance of this type.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			' Each field gets its own new, empty dictionary. One instance is never reused across
			' keys.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = new Dictionary(Of String, String)()
			' Each key must match a property name. Dictionary.Add throws ArgumentException on a
			' duplicate key, and that exception would surface from the type initializer.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)

			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMenu", fieldHashtable)

			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionType", fieldHashtable)

			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)

			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)

		End Sub
#End Region


#Region "Fetch logic"
		Private Function Fetch(strTransactionType As String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim allOk As Boolean = False
			Try
				OnFetch()

				' A new DAO on every fetch. No DAO instance is kept on the entity.
				Dim selectFilter As IDao = CreateDAOInstance()

				' Writes the requested key straight into field 2 (StrTransactionType) so
				' FetchExisting can filter on it. Index 2 must stay in step with the
				' StrTransactionType property below. The write happens before the fetch, so after
				' a failed fetch the entity still holds the requested key.
				CType(MyBase.Fields(2), IEntityFieldCore).ForcedCurrentValueWrite(strTransactionType)
				selectFilter.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged by the field state, not by an exception. When no row matches,
				' the state is not Fetched, and this returns False with the requested key already
				' in field 2.
				allOk = (MyBase.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' In a Finally block so OnFetchComplete always pairs with OnFetch. If
				' FetchExisting throws, the exception still propagates and allOk is never
				' returned.
				OnFetchComplete()
			End Try
			Return allOk
		End Function
#End Region

		''' <summary>Creates a new instance of the DAO class for this entity class and returns it as an IDao instance.</summary>
		''' <returns>DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateTransactionTypeDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity class and returns it as an IEntityFactory instance.</summary>
		''' <returns>Factory instance</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New TransactionTypeEntityFactory()
		End Function


#Region "Property Accessors"
		''' <summary>Returns a new instance of the relation collection object for the relations this entity has.</summary>
		Public Shared ReadOnly Property Relations as TransactionTypeRelations
			Get
				' Builds a new TransactionTypeRelations on every access rather than caching one.
				Return New TransactionTypeRelations()
			End Get
		End Property


		''' <summary>Returns the custom properties hashtable for this entity type</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, not a copy, so a change made through it is
				' seen by every instance.
				Return _customProperties
			End Get
		End Property


		''' <summary>Returns the name of the entity residing in the database</summary>
		<Browsable(False), XmlIgnoreAttribute()>
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "TransactionTypeEntity"
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable for this entity type</summary>
		<Browsable(False), XmlIgnoreAttribute()>
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				Return TransactionTypeEntityBase.CustomProperties
			End Get
		End Property


		''' <summary>Returns the custom properties hashtable per field for all entity fields of this entity.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Returns the shared dictionary itself, so edits to it affect all instances of
				' this type.
				Return _fieldsCustomProperties
			End Get
		End Property
		''' <summary>Returns the custom properties hashtable per field for all entity fields of this entity. </summary>
		<Browsable(False), XmlIgnoreAttribute()>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType as Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return TransactionTypeEntityBase.FieldsCustomProperties
			End Get
		End Property
		''' <summary> The CntId property of the Entity TransactionType<br/><br/></summary>
		''' <remarks>Mapped on database field: CntId , Nullable field: False</remarks>
		Public Overridable ReadOnly Property CntId As Integer
			Get
				' This class exposes no setter, so CntId is filled only by a fetch or the
				' framework. CInt of Nothing gives 0, so an unset value reads as 0.
				Return CInt(GetValue(0, True))
			End Get
		End Property

		''' <summary> The StrMenu property of the Entity TransactionType<br/><br/></summary>
		''' <remarks>Mapped on database field: StrMenu , Nullable field: False</remarks>
		Public Overridable Property StrMenu As String
			Get
				' Index 1 must match the StrMenu position in the field set. CStr of Nothing
				' returns Nothing, not an empty string.
				Return CStr(GetValue(1, True))
			End Get
			Set
				SetValue(1, Value, True)
			End Set
		End Property

		''' <summary> The StrTransactionType property of the Entity TransactionType<br/><br/></summary>
		''' <remarks>Mapped on database field: StrTransactionType , Nullable field: False</remarks>
		Public Overridable Property StrTransactionType As String
			Get
				' Index 2 is the primary key, the same index Fetch writes with
				' ForcedCurrentValueWrite.
				Return CStr(GetValue(2, True))
			End Get
			Set
				SetValue(2, Value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionEn property of the Entity TransactionType<br/><br/></summary>
		''' <remarks>Mapped on database field: StrDescriptionEn , Nullable field: False</remarks>
		Public Overridable Property StrDescriptionEn As String
			Get
				' Index 3 must match the StrDescriptionEn position in the field set.
				Return CStr(GetValue(3, True))
			End Get
			Set
				SetValue(3, Value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionAr property of the Entity TransactionType<br/><br/></summary>
		''' <remarks>Mapped on database field: StrDescriptionAr , Nullable field: False</remarks>
		Public Overridable Property StrDescriptionAr As String
			Get
				' Index 4 must match the StrDescriptionAr position in the field set.
				Return CStr(GetValue(4, True))
			End Get
			Set
				SetValue(4, Value, True)
			End Set
		End Property

		''' <summary>Returns true if the current object inherits from another object. Used by serializer.</summary>
		<Browsable(False), XmlIgnoreAttribute()>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' No inheritance hierarchy, which matches LLBLGenProIsSubType returning False.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns true if the current object is a subtype of another object. Used by serializer, concurrency logic and schema information.</summary>
		<Browsable(False), XmlIgnoreAttribute()>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>returns the type value of this entity.</summary>
		<Browsable(False), XmlIgnoreAttribute()>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Int32
			Get
				Return CInt(EntityType.TransactionTypeEntity)
			End Get
		End Property

#End Region

		''' <summary> General class which is used to reference member names (property names) in a type-safe manner</summary>
		''' <remarks>Especially useful for the parameter of GetValue/SetValue and the OnPropertyChanged events.</remarks>
		Public NotInheritable Class MemberNames

			''' <summary>
			''' Private, so MemberNames can never be instantiated.
			''' </summary>
			Private Sub New() ' no instances
			End Sub
		End Class
	End Class
End Namespace
