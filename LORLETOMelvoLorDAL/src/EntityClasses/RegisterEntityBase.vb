Imports System
Imports System.Data
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Reflection
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	''' <summary>Base class for the RegisterEntity entity which is mapped onto the 'Register' table.</summary>
	<Serializable()> _
	Public MustInherit Class RegisterEntityBase
		Inherits CommonEntityBase

#Region "Static Class Members"
		Private Shared _customProperties As Generic.Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
#End Region

		''' <summary>CTor</summary>
		Shared Sub New()
			' Runs once, before any instance or shared member is used, so CustomProperties and
			' FieldsCustomProperties are never Nothing.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal name As System.String)
			' Fetches at construction. If the name is not found, no exception is raised; the
			' instance is simply left as a new entity.
			Me.InitClassFetch(name, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal name As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(name, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal name As System.String, ByVal validator As IValidator)
			Me.InitClassFetch(name, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Field info and persistence info are reattached only after the base class has
			' restored the serialized state.
			MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs any additional actions needed to set a related fk field to null for 1:1 relations or m:1 if real relations are used</summary>
		''' <param name="fieldIndex">The field which is being set to null and points to the related entity in the DB</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexTyped As RegisterFieldIndex = CType(fieldIndex, RegisterFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		''' <summary>Performs any actions needed after the entity has been read from XML.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' __LLBLGENPRO_USER_CODE_REGION_START ReadXmlFixups() 
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		''' <summary>Returns an RelationCollection with the relations this Entity has to other entity. Which relations to collect is based on the passed fieldName</summary>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return RegisterEntityBase.GetRelationsForField(fieldName)
		End Function
		''' <summary> Returns an RelationCollection with the relations this Entity has to other entity. Which relations to collect is based on the passed fieldName</summary>
		Public Overloads Shared Function GetRelationsForField(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As New RelationCollection()
			' This entity has no relations, so every field name falls to Case Else and yields an
			' empty collection.
			Select Case fieldName
				Case Else
			End Select
			Return toReturn
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

			Dim entityQueue As IEntity
			Dim collectionsQueue As IEntityCollection = Nothing

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			entityQueue = Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END

			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Sets the related entity property to the passed entity. Used by prefetch path logic.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			' There are no related entity properties, so any property name is ignored.
			Select Case propertyName
				Case Else
			End Select
		End Sub


		''' <summary>Sets the related entity property to the passed entity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String)
			' There are no related entities to attach, so this does nothing for any field name.
			Select Case fieldName
				Case Else
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)
			' There are no related entities to detach, so this does nothing for any field name.
			Select Case fieldName
				Case Else
			End Select
		End Sub


		''' <summary>Gets a list of all entities to which this entity has a pointer to, the entities in this list
		''' have to be saved before this entity is saved.</summary>
		''' <returns>List of IEntity instances</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Empty: nothing needs to be saved before this entity.
			Dim toReturn As New List(Of IEntity)()

			' __LLBLGENPRO_USER_CODE_REGION_START GetDependingRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities that have a pointer to this entity, the entities in this
		''' list have to be saved after this entity is saved. They have a depending relation on this entity.</summary>
		''' <returns>List of IEntity instances</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Empty: nothing needs to be saved after this entity.
			Dim toReturn As New List(Of IEntity)()

			' __LLBLGENPRO_USER_CODE_REGION_START GetDependentRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>Gets a list of all entity collections to which this entity has a relation of any sort, the entities in these
		''' collections have a a depending (1:1 or m:1) or dependent (1:1 or 1:m) relation to this entity.</summary>
		''' <returns>List of IEntityCollection instances</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' Empty: this entity holds no related collections.
			Dim toReturn As New List(Of IEntityCollection)()

			' __LLBLGENPRO_USER_CODE_REGION_START GetMemberEntityCollections
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' No type-level custom properties are defined, so this dictionary stays empty.
			_customProperties = New Dictionary(Of String, String)

			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)
			' One entry per field, keyed by the field name. Dictionary.Add throws on a duplicate
			' key, so each name may appear only once.
			_fieldsCustomProperties.Add("Name", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("Company", fieldHashtable)

			' __LLBLGENPRO_USER_CODE_REGION_START CustomInheritanceInfoStoreSetup
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
#End Region

		''' <summary>
		''' All FetchUsingPK overloads pass Nothing for omitted arguments and end in the private
		''' Fetch. Each returns False when no row is found.
		''' </summary>
		Public Overloads Function FetchUsingPK( _
					ByVal name As System.String) As Boolean
			Return FetchUsingPK(name, Nothing, Nothing, Nothing)
		End Function
		Public Overloads Function FetchUsingPK( _
					ByVal name As System.String, _
					ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(name, prefetchPathToUse, Nothing, Nothing)
		End Function

		Public Overloads Function FetchUsingPK( _
			ByVal name As System.String, _
			ByVal prefetchPathToUse As IPrefetchPath, _
			ByVal contextToUse As Context) As Boolean
			Return Fetch(name, prefetchPathToUse, contextToUse, Nothing)
		End Function

		Public Overloads Function FetchUsingPK( _
			ByVal name As System.String, _
			ByVal prefetchPathToUse As IPrefetchPath, _
			ByVal contextToUse As Context, _
			ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(name, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		Public Overrides Function Refetch() As Boolean
			' Reads the row matching the current Name value. If Name was changed after the last
			' fetch, this loads the row with the new name.
			Return Fetch(Me.Name, Nothing, Nothing, Nothing)
		End Function




		''' <summary> Determines whether the specified field in the original entity fields is NULL</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As RegisterFieldIndex) As Boolean
			' Reads the field object's IsNull flag rather than comparing its current value.
			Return Me.Fields(fieldIndex).IsNull
		End Function
		''' <summary> Determines whether the specified field in the current entity fields is NULL</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As RegisterFieldIndex) As Boolean
			' Checks the current value, which can differ from the result above after the field has
			' been set.
			Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function
		''' <summary> Gets all relations of the RegisterEntity as a list of IEntityRelation objects.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' Returns the relations from a new RegisterRelations container.
			Return New RegisterRelations().GetAllRelations()
		End Function


		''' <summary>Adds the internals (other than FKs) into the context.</summary>
		''' <remarks>Used by the CommonEntityBase.AddToContext for adding objects into the context.</remarks>
		Protected Overrides Sub AddInternalsToContext()
			' __LLBLGENPRO_USER_CODE_REGION_START AddInternalsToContext
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub



		''' <summary>Performs insert of a new entity in the persistent storage. 
		''' Will automatically update any synchronized fields on the entity, like a rowversion/timestamp field.</summary>
		Protected Overrides Function InsertEntity() As Boolean
			' The DAO writes the current field values. Passing Me.Transaction lets the insert take
			' part in a running transaction when one is set.
			Dim toReturn As Boolean = CType(Me.CreateDAOInstance(), RegisterDAO).AddNew(Me.Fields, Me.Transaction)
			' __LLBLGENPRO_USER_CODE_REGION_START InsertEntityMethod
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>Performs an update of the entity in the persistent storage.
		''' Will automatically update any synchronized fields on the entity, like a rowversion/timestamp field.</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			' Updates the row identified by the entity's key fields, inside Me.Transaction when
			' one is set.
			Dim toReturn As Boolean = CType(Me.CreateDAOInstance(), RegisterDAO).UpdateExisting(Me.Fields, Me.Transaction)
			' __LLBLGENPRO_USER_CODE_REGION_START UpdateEntityMethod
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>Updates the entity directly in the persistent storage. It doesn't touch this entity but the row in the persistent storage
		''' defined by updateRestriction. </summary>
		''' <param name="updateRestriction">Predicate expression which defines which row(s) have to be updated in the persistent storage</param>
		''' <remarks>Will automatically update any synchronized fields on the entity, like a rowversion/timestamp field.</remarks>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			' The rows touched are chosen by updateRestriction, not by this entity's key. The
			' field values still come from this entity.
			Dim toReturn As Boolean = CType(Me.CreateDAOInstance(), RegisterDAO).UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
			' __LLBLGENPRO_USER_CODE_REGION_START UpdateEntityUpdateRestrictionMethod
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>CTor which will initialize the entity without initializer data.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' Order matters: OnInitializing first, then fields, IsNew and validator, then members,
			' and OnInitialized only once the entity is fully set up.
			Me.OnInitializing()
			Me.Fields = Me.CreateFields()
			' A new entity is always marked new, so saving it performs an insert.
			Me.IsNew = True
			Me.Validator = validatorToUse


			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.InitClassMembers()
			Me.OnInitialized()
		End Sub


		''' <summary>Creates a new instance of the EntityFields sub-type for this entity, initialized per the IEntityFieldInfo objects provided by the corresponding EntityInfo object.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' A fresh fields object is built for every initialization, so no field state is shared
			' between instances.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RegisterEntity)
		End Function


		''' <summary>Creates a new ITransaction object, using the connection kind specified by the ConnectionKind property.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>A new ITransaction object.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function


		''' <summary>Creates a new instance of the type implementing ITypeDefaultValue to produce default values for fields when IEntityFields.InitClassMembers is called.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets the related data of this entity and its (sub) members as defined in the graph in a flattened dictionary: via the Key of the KeyValuePairs the full path of the related data, via the Value of the KeyValuePairs the related data itself.</summary>
		''' <returns>Dictionary with related data, or empty if no related data was available.</returns>
		''' <remarks>The related data is gathered recursively but not in a polymorphic way. If a property is empty in this entity, it won't be looked for in possible subtypes of this entity.</remarks>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			' Empty: with no relations there is no related data to collect.
			Dim toReturn As New Dictionary(Of String, Object)()

			' __LLBLGENPRO_USER_CODE_REGION_START GetRelatedData
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>CTor which will initialize the entity with a previously created entity.</summary>
		Protected Overridable Sub InitClassFetch(ByVal name As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' Unlike InitClassEmpty, InitClassMembers and dependency injection run here before
			' Fields is created and before the fetch.
			Me.OnInitializing()
			Me.Validator = validator
			Me.InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClass1
			' __LLBLGENPRO_USER_CODE_REGION_END

			'  Me.Fields is filled with default values for the field object. It is then fetched with data.
			Me.Fields = Me.CreateFields()

			Dim fetchSuccessful As Boolean = Me.Fetch(name, prefetchPathToUse, Nothing, Nothing)

			' If no row with this name exists, the entity stays new, so a later save inserts
			' rather than updates.
			Me.IsNew = Not (fetchSuccessful)

			' __LLBLGENPRO_USER_CODE_REGION_START InitClass2
			' __LLBLGENPRO_USER_CODE_REGION_END

			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers

			' __LLBLGENPRO_USER_CODE_REGION_END

			PerformDependencyInjection()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembersComplete

			' __LLBLGENPRO_USER_CODE_REGION_END

			Me.OnInitClassMembersComplete()
		End Sub


		''' <summary>Fetches the entity from the persistent storage. Fetch logic is directly executed on the database.</summary>
		''' <param name="name">PK value for Register which data has to be fetched.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which might contain a set transaction to read inside a transaction.</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude from or include into the fetch.</param>
		''' <returns>TRUE if succeeded, false otherwise</returns>
		Private Overloads Function Fetch( _
					ByVal name As System.String, _
					ByVal prefetchPathToUse As IPrefetchPath, _
					ByVal contextToUse As Context, _
					ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Dim _dao As IDao = Nothing
			Try
				Me.OnFetch()

				' __LLBLGENPRO_USER_CODE_REGION_START CustomDaoFetch
				' __LLBLGENPRO_USER_CODE_REGION_END
				_dao = Me.CreateDAOInstance()
				' The key value is written straight into the Name field, bypassing normal value
				' setting, so that FetchExisting can use it as the row filter. The field keeps
				' this value even if no row matches.
				Me.Fields(RegisterFieldIndex.Name).ForcedCurrentValueWrite(name)

				' __LLBLGENPRO_USER_CODE_REGION_START DaoFetchCall
				' __LLBLGENPRO_USER_CODE_REGION_END
				_dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' __LLBLGENPRO_USER_CODE_REGION_START PostDaoFetchCall
				' __LLBLGENPRO_USER_CODE_REGION_END
				toReturn = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO call throws. The exception still
				' propagates, so the return below is not reached in that case.
				Me.OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <remarks>DAO object generated for this class, but inaccessible by this class due to access modifiers.</remarks>
		Protected Overrides Function CreateDAOInstance() As IDao
			' A new DAO is created on every call. Insert, update and fetch each obtain their own
			' DAO.
			Return DAOFactory.CreateRegisterDAO()
		End Function


		''' <summary>Creates a new instance of the factory related to this entity.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New RegisterEntityFactory()
		End Function


		''' <summary>Gets the singleton instance of the RegisterRelations relations container.</summary>
		''' <returns>Singleton instance of the relations container object.</returns>
		Public Shared ReadOnly Property Relations() As RegisterRelations
			Get
				' Each access builds a new RegisterRelations instance.
				Return New RegisterRelations()
			End Get
		End Property


		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Generic.Dictionary(Of String, String)
			Get
				' Shared across all instances. Changes made through this dictionary affect every
				' Register entity.
				Return _customProperties
			End Get
		End Property

		''' <summary>The name of this entity type.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "RegisterEntity"
			End Get
		End Property

		''' <summary>The custom properties for this entity instance.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Generic.Dictionary(Of String, String)
			Get
				Return RegisterEntityBase.CustomProperties
			End Get
		End Property


		''' <summary>Contains custom properties for the fields.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
			Get
				' Shared across all instances. It holds one inner dictionary per field name.
				Return _fieldsCustomProperties
			End Get
		End Property


		''' <summary>Contains custom properties for the fields.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
			Get
				Return RegisterEntityBase.FieldsCustomProperties
			End Get
		End Property


		''' <summary>
		''' Name is the primary key. Fetch and Refetch filter on its value.
		''' </summary>
		Public Overridable Property Name() As String
			Get
				Return CStr(GetValue(RegisterFieldIndex.Name, True))
			End Get
			Set
				SetValue(RegisterFieldIndex.Name, value, True)
			End Set
		End Property

		Public Overridable Property Company() As String
			Get
				Return CStr(GetValue(RegisterFieldIndex.Company, True))
			End Get
			Set
				SetValue(RegisterFieldIndex.Company, value, True)
			End Set
		End Property





		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' The entity is not part of any inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Never a subtype, consistent with the hierarchy type None above.
				Return False
			End Get
		End Property

		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.RegisterEntity)
			End Get
		End Property


#Region "Included Constants"
		''' <summary>Member name constants per property for class Register</summary>
		Public NotInheritable Class MemberNames
			Private Sub New()
				' no instances
			End Sub

		End Class

#End Region
	End Class
End Namespace
