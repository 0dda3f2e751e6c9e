Imports System.ComponentModel
Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace EntityClasses
	'''<summary>
	''' Entity base class which represents the base class for the entity 'FiscalYear'. Does NOT take into account inheritance of any sort (so if this entity is in an inheritance hierarchy, it's base class has to be specified using a custom template)<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class FiscalYearEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' The shared constructor runs once, before the first instance or shared member is
			' used. The dictionaries it builds are shared by every FiscalYear entity, so a change
			' made through CustomProperties or FieldsCustomProperties is seen by all instances.
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New()
			' No validator is attached, so no custom validation runs until Validator is assigned.
			Me.InitClassEmpty(Nothing)
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="intFiscalYear">PK value for FiscalYear which data should be fetched into this FiscalYear object</param>
		Public Sub New(ByVal intFiscalYear As System.Int32)
			' A missing row does not make this constructor fail. Check IsNew or the field state
			' afterwards to tell a loaded year from an empty one.
			Me.InitClassFetch(intFiscalYear, Nothing, Nothing)
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="intFiscalYear">PK value for FiscalYear which data should be fetched into this FiscalYear object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		Public Sub New(ByVal intFiscalYear As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(intFiscalYear, Nothing, prefetchPathToUse)
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="intFiscalYear">PK value for FiscalYear which data should be fetched into this FiscalYear object</param>
		''' <param name="validator">The custom validator object for this FiscalYearEntity</param>
		Public Sub New(ByVal intFiscalYear As System.Int32, ByVal validator As IValidator)
			Me.InitClassFetch(intFiscalYear, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' This must follow MyBase.New, which restores the serialized state first. The fixup
			' then binds the restored fields to this project's field and persistence info.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs a desync setup of the passed fieldIndex. Assumes a setter was called before for a field which is in a db-relation. This routine will make sure that the fields in the opposite entity are also set</summary>
		''' <param name="fieldIndex">Index of the field to set up for desync</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexAsEnum As FiscalYearFieldIndex = CType(fieldIndex, FiscalYearFieldIndex)
			' The base desync handling always runs. This entity has no FK fields, so no extra case
			' follows.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			Select Case fieldIndexAsEnum
				Case Else
			End Select
		End Sub

		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in, or Nothing if not available.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		
		''' <summary> Performs post-deserialization XML fixups, when member xml fields were present.</summary>
		Protected Overrides Sub PostReadXmlFixups()
		End Sub

		''' <summary> This method will return the Relations this entity has for the field specified, so if a field of type attribute has to return Relations, they will be fetched using this method.</summary>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return FiscalYearEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary> This method will return the Relations this entity has for the field specified, so if a field of type attribute has to return Relations, they will be fetched using this method.</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' A new, empty collection is returned for every field name, never Nothing, so callers
			' can enumerate it without a null check.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case Else
					' no relations.
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName

				Case Else

			End Select
		End Sub
		
		''' <summary>Set the related entity property to the passed entity</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of the field according to which the relation was resolved to a property</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName

				Case Else

			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified. The reverse relation of the related entity will also be broken.</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity</param>
		''' <param name="fieldName">Name of the field according to which the relation is currently resolved to a property</param>
		''' <param name="signalRelatedEntityManyToOne">If set to TRUE then the other entity assigned made with this entity (1:1) will be signaled for being unset as well (when applicable). Otherwise that assignment will be made but the other related entity is not informed</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName

				Case Else

			End Select
		End Sub

		''' <summary>Gets all related data objects based on this data object.</summary>
		''' <returns>A list of all related IEntity objects based on the current entity (one level deep)</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This is always a new, empty list, because the entity has no related entities to
			' collect.
			Dim toReturn As New List(Of IEntity)()

			Return toReturn
		End Function


		''' <summary>Gets all directly related entities of this entity, which are entities this entity has a many-to-one, one-to-one or one-to-zero-one relation with. All entities are added to the list specified. If an entity is already in the list it won't be added again. </summary>
		''' <remarks>The relations collected are based on the current case field information, using the logic whether a field is used, or a related entity is used, depending on the state of the entity.</remarks>
		''' <returns>A list of all directly related IEntity objects based on the current entity (one level deep)</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' This is always a new, empty list. There are no many-to-one or one-to-one relations
			' to walk.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets all related data objects of this object. For fetched elements it will silently skip relations which could not be recursed into due to a not-active session or context</summary>
		''' <returns>A list of all related IEntity objects (one level deep). If there are no references, the list will be empty (Count = 0)</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This is always a new, empty list. The entity holds no member collections.
			Dim toReturn As New List(Of IEntityCollection)()

			Return toReturn
		End Function
			
		''' <summary> Retrieves, using the PK values passed, a single Entity out of the database</summary>
		''' <param name="intFiscalYear">PK value for FiscalYear which data should be fetched into this FiscalYear object</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal intFiscalYear As System.Int32) As Boolean

			' No prefetch path, context or field list is used, so only this entity's own fields
			' are loaded.
			Return Me.FetchUsingPK(intFiscalYear, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary> Retrieves, using the PK values passed, a single Entity out of the database</summary>
		''' <param name="intFiscalYear">PK value for FiscalYear which data should be fetched into this FiscalYear object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal intFiscalYear As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return Me.FetchUsingPK(intFiscalYear, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Retrieves, using the PK values passed, a single Entity out of the database</summary>
		''' <param name="intFiscalYear">PK value for FiscalYear which data should be fetched into this FiscalYear object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal intFiscalYear As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean

			' Passing Nothing for excludedIncludedFields fetches all fields.
			Return Me.Fetch(intFiscalYear, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Retrieves, using the PK values passed, a single Entity out of the database</summary>
		''' <param name="intFiscalYear">PK value for FiscalYear which data should be fetched into this FiscalYear object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <param name="excludedIncludedFields">The list of fields to skip, or to only include during this fetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal intFiscalYear As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

			Return Me.Fetch(intFiscalYear, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches this entity from the persistent storage. Will reset any made changes. </summary>
		Public Overrides Function Refetch() As Boolean
			' The refetch uses the key currently in memory. If IntFiscalYear was changed since the
			' fetch, the row for the new key is loaded instead, and all unsaved changes are lost
			' either way. IsNew is not updated here when nothing is found.
			Return Me.Fetch(Me.IntFiscalYear, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>  Checks whether the original value in the field with fieldIndex specified is NULL</summary>
		''' <param name="fieldIndex">Index of the field</param>
		''' <returns>true if the value in the original values buffer is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As FiscalYearFieldIndex) As Boolean
			' This reads the field's IsNull flag rather than its current value, so assigning a
			' value in memory does not change the result. Use TestCurrentFieldValueForNull for the
			' value as it stands now.
			Return DirectCast(Fields.Item(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>  Checks whether the value in the field with fieldIndex specified is deemed to be NULL. This is true when a) the value is null or b) when the field is of type string and the value is string.Empty</summary>
		''' <param name="fieldIndex">Index of the field</param>
		''' <returns>true if the value in the field is NULL, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As FiscalYearFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
		
		''' <summary>Gets all available relations of this entity</summary>
		''' <returns>List of available relations</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New RelationClasses.FiscalYearRelations()).GetAllRelations()
		End Function

		''' <summary>Adds all the entities which were unsaved from this root entity downward to this entity's fields so they can be saved normally by using a DAO.</summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub

		''' <summary>Saves the current entity. If the current entity is new, it will add the entity, otherwise it will update the entity in the persistent storage. Prefetch path information is forwarded to the called insert or update routine for retrieval of concurrent modified data, if applicable</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The insert joins Me.Transaction when one is assigned, so it commits or rolls back
			' with the other work in that transaction.
			Return CType(Me.CreateDAOInstance(), FiscalYearDAO).AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Saves the current modifications to this Entity to the persistent storage. </summary>
		''' <returns>true if the update succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Return CType(Me.CreateDAOInstance(), FiscalYearDAO).UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Saves the current modifications to this Entity to the persistent storage using a predicate expression </summary>
		''' <returns>true if the update succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			' The restriction is applied together with the entity's key when the row is updated.
			' If the stored row does not satisfy it, no update takes place.
			Return CType(Me.CreateDAOInstance(), FiscalYearDAO).UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the object to empty, non set, with the default values specified in the template or if the field is an FK the value in the related entity's PK field.</summary>
		''' <param name="validatorToUse">The validator to use for the new entity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' OnInitializing runs before any fields exist, and OnInitialized runs only after
			' fields, validator and members are all set.
			Me.OnInitializing()

			Me.Fields = Me.CreateFields()
			' Marking the entity new sends its first save to InsertEntity.
			Me.IsNew = True
			
			Me.Validator = validatorToUse
			Me.InitClassMembers()
			
			Me.OnInitialized()
		End Sub

		''' <summary>Creates the fields list used by this entity. </summary>
		''' <returns>Ready to use IEntityFields object</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			' Field order comes from the factory for EntityType.FiscalYearEntity, and Fetch relies
			' on that order for index 0.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.FiscalYearEntity)
		End Function

		''' <summary> Creates a new Transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name to give to this new transaction. Can be used for debugging purposes or transaction logging.</param>
		''' <returns>A new Transaction object.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction 
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary> Creates a new ITypeDefaultValue object.</summary>
		''' <returns>A new instance implementing ITypeDefaultValue.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all the enums which were mapped onto a SelectList.DisplayEnum property of this entity's properties and related entity's properties recursively</summary>
		''' <returns>Dictionary with per object full name (Entity.FieldName format) the related enum value</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' This is always a new, empty dictionary. No enums are mapped for this entity.
			Dim toReturn As Dictionary(Of System.String, Object) = New Dictionary(Of System.String, Object)()
			Return toReturn
		End Function

		''' <summary> Initializes the class with the passed PK values, with an optional prefetch path</summary>
		''' <param name="intFiscalYear">PK value for FiscalYear which data should be fetched into this FiscalYear object</param>
		''' <param name="validator">The validator object for this FiscalYearEntity</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal intFiscalYear As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			Me.OnInitializing()
			Me.Validator = validator
			Me.InitClassMembers()

			' Fields must be created before Fetch, because Fetch writes the key into
			' Fields.Item(0). Unlike InitClassEmpty, this path assigns Fields after
			' InitClassMembers. Code run from OnInitClassMembersComplete here should therefore not
			' rely on this entity's field values.
			Me.Fields = Me.CreateFields()
			Dim success As Boolean = Me.Fetch(intFiscalYear, prefetchPathToUse, Nothing, Nothing)
			' When no row is found, the entity stays new, with IntFiscalYear already set to the
			' requested key by Fetch. A later save then goes through InsertEntity, not
			' UpdateEntity. For example, New FiscalYearEntity(2030) with no such row gives IsNew =
			' True and IntFiscalYear = 2030.
			Me.IsNew = (success = False)
			
			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			Me.PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary> Initializes the custom property hashtables for use by the DataBinding support </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each key must match the property name exactly, because data binding looks fields up
			' by name. Dictionary.Add throws on a duplicate key, so each field may be listed only
			' once.
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmStartDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmEndDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmOpenDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmCloseDate", fieldHashtable)

		End Sub

		''' <summary>Retrieves from the persistent storage the Entity fetched using the PK specified</summary>
		''' <param name="intFiscalYear">PK value for FiscalYear which data should be fetched into this FiscalYear object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The Context instance to use for this fetch. Leave to Nothing to not use a context</param>
		''' <param name="excludedIncludedFields">Optional list of fields which have to be omitted from the fetch, or represent the only fields to fetch. If Nothing, all fields are fetched.</param>
		''' <returns>true if the entity was found in the database, false otherwise</returns>
		Private Function Fetch(ByVal intFiscalYear As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				' OnFetch runs before the DAO is created, so a handler can still adjust the entity
				' before the key is written.
				Me.OnFetch()
				Dim toReturn As Boolean
				Dim dao As IDao = Me.CreateDAOInstance()
				' Index 0 is taken to be the IntFiscalYear key field, so it must stay first in the
				' list CreateFields returns. The key is written straight into the field's current
				' value so that FetchExisting has it to look the row up by.
				DirectCast(Me.Fields.Item(0), IEntityFieldCore).ForcedCurrentValueWrite(intFiscalYear)

				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged only by the fields ending in the Fetched state. A key with no
				' matching row returns False rather than throwing.
				toReturn = (Me.Fields.State = EntityState.Fetched)

				Return toReturn
			Finally
				' This runs in Finally, so OnFetchComplete is always paired with OnFetch, even
				' when the DAO call throws. The exception still reaches the caller.
				Me.OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates a new instance of the DAO class for connecting to the Entity specified</summary>
		''' <returns>A new instance of a DAO</returns>
		Protected Overrides Function CreateDAOInstance() As IDao 
			Return DAOFactory.CreateFiscalYearDAO()
		End Function

		''' <summary> Creates a new instance of the EntityFactory related to the Entity of this DAO</summary>
		''' <returns>EntityFactory to create entities with</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory 
			Return New FiscalYearEntityFactory()
		End Function
		
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.FiscalYearRelations
			Get
				' A new FiscalYearRelations object is built on every access, not cached.
				Return New RelationClasses.FiscalYearRelations()
			End Get
		End Property


		''' <summary>Returns the custom properties hashtable, used by the IDataBindingsCustomPropertyProvider to resolve databinding properties at runtime. </summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' This returns the shared dictionary itself, not a copy.
				Return FiscalYearEntityBase._customProperties
			End Get
		End Property

		''' <summary>The LLBLGen Pro runtime environment which was used to generate this code is targeted to a specific O/R mapper. This property returns the name of it. </summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()>  _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "FiscalYearEntity"
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable, used by the IDataBindingsCustomPropertyProvider to resolve databinding properties at runtime. </summary>
		<System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)>  _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' This is the same shared dictionary as CustomProperties, so edits through either
				' property affect both.
				Return FiscalYearEntityBase.CustomProperties
			End Get
		End Property

		''' <summary>Returns the field custom properties hashtable, used by the IDataBindingsCustomPropertyProvider to resolve databinding properties at runtime. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This returns the shared per-field dictionary itself. Its keys are the five
				' property names added in SetupCustomPropertyHashtables.
				Return FiscalYearEntityBase._fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the field custom properties hashtable, used by the IDataBindingsCustomPropertyProvider to resolve databinding properties at runtime. </summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()>  _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FiscalYearEntityBase.FieldsCustomProperties
			End Get
		End Property


		''' <summary>Represents the integer value which is the field of the same name in the contained entities in his collection.</summary>
		Public Overridable Property IntFiscalYear() As System.Int32
			Get
				' GetValue is asked for a default when the value is null, and CInt of Nothing is 0
				' anyway, so an unset key reads as 0 rather than throwing.
				Return CInt(GetValue(CInt(FiscalYearFieldIndex.IntFiscalYear), True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(FiscalYearFieldIndex.IntFiscalYear), value, True)
			End Set
		End Property
		''' <summary>Represents the DateTime value which is the field of the same name in the contained entities in his collection.</summary>
		Public Overridable Property DtmStartDate() As System.Nullable(Of System.DateTime)
			Get
				' GetValue is called with False, so a database null comes back as Nothing. It is
				' returned as an empty Nullable, which keeps a missing date distinct from any real
				' date.
				Dim fieldValue As Object = GetValue(CInt(FiscalYearFieldIndex.DtmStartDate), False)
				If fieldValue Is Nothing Then
					Return CType(Nothing, System.Nullable(Of System.DateTime))
				Else
					Return CType(fieldValue, System.Nullable(Of System.DateTime))
				End If
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				SetValue(CInt(FiscalYearFieldIndex.DtmStartDate), value, True)
			End Set
		End Property
		''' <summary>Represents the DateTime value which is the field of the same name in the contained entities in his collection.</summary>
		Public Overridable Property DtmEndDate() As System.Nullable(Of System.DateTime)
			Get
				' This follows the same null handling as DtmStartDate. A missing end date reads as
				' an empty Nullable.
				Dim fieldValue As Object = GetValue(CInt(FiscalYearFieldIndex.DtmEndDate), False)
				If fieldValue Is Nothing Then
					Return CType(Nothing, System.Nullable(Of System.DateTime))
				Else
					Return CType(fieldValue, System.Nullable(Of System.DateTime))
				End If
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				SetValue(CInt(FiscalYearFieldIndex.DtmEndDate), value, True)
			End Set
		End Property
		''' <summary>Represents the DateTime value which is the field of the same name in the contained entities in his collection.</summary>
		Public Overridable Property DtmOpenDate() As System.Nullable(Of System.DateTime)
			Get
				' This follows the same null handling as DtmStartDate. A missing open date reads
				' as an empty Nullable.
				Dim fieldValue As Object = GetValue(CInt(FiscalYearFieldIndex.DtmOpenDate), False)
				If fieldValue Is Nothing Then
					Return CType(Nothing, System.Nullable(Of System.DateTime))
				Else
					Return CType(fieldValue, System.Nullable(Of System.DateTime))
				End If
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				SetValue(CInt(FiscalYearFieldIndex.DtmOpenDate), value, True)
			End Set
		End Property
		''' <summary>Represents the DateTime value which is the field of the same name in the contained entities in his collection.</summary>
		Public Overridable Property DtmCloseDate() As System.Nullable(Of System.DateTime)
			Get
				' This follows the same null handling as DtmStartDate. A missing close date reads
				' as an empty Nullable.
				Dim fieldValue As Object = GetValue(CInt(FiscalYearFieldIndex.DtmCloseDate), False)
				If fieldValue Is Nothing Then
					Return CType(Nothing, System.Nullable(Of System.DateTime))
				Else
					Return CType(fieldValue, System.Nullable(Of System.DateTime))
				End If
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				SetValue(CInt(FiscalYearFieldIndex.DtmCloseDate), value, True)
			End Set
		End Property

		''' <summary>The LLBLGen Pro runtime enviroment which was used to generate this code is targeted to a specific O/R mapper. This property returns the enum value of it. </summary>
		<System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False), System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1020")>  _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType 
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns true if the current object is a subtype of another type. When this property returns true, the property 'LLBLGenProRootEntityName' is filled with a valid value and points to the name of the root entity in the inheritance hierarchy.</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore(), System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1020")>  _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the type number stored in the field which stored the type in the database.</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore(), System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1020")>  _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.FiscalYearEntity)
			End Get
		End Property

		''' <summary> Summary of all the Member Names of fields and relations of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor stops MemberNames from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub


		End Class
		
	End Class
End Namespace
