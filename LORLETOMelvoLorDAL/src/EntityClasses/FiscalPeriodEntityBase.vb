Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	''' <summary>
	''' Base class for the FiscalPeriodEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class FiscalPeriodEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or a derived class is constructed. </summary>
		Shared Sub New()
			' Runs once, before the first instance is built or a shared member is read. This is
			' why the shared dictionaries are never Nothing when CustomProperties or
			' FieldsCustomProperties are read.
			SetupCustomPropertyHashtables
		End Sub
		''' <summary> CTor</summary>
		Public Sub New()

			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal intFiscalYear As Integer, ByVal intFiscalPeriod As Integer)
			Me.InitClassFetch(intFiscalYear, intFiscalPeriod, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal intFiscalYear As Integer, ByVal intFiscalPeriod As Integer, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(intFiscalYear, intFiscalPeriod, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal intFiscalYear As Integer, ByVal intFiscalPeriod As Integer, ByVal validator As IValidator)
			Me.InitClassFetch(intFiscalYear, intFiscalPeriod, validator, Nothing)
		End Sub


		''' <summary> Private CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Must follow the base constructor, which restores the serialized state. The fixup
			' then works on that state using the shared field and persistence info providers.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Performs the desync setup after a change of the field with the index specified.</summary>
		''' <param name="fieldIndex">Index of the field which was changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As FiscalPeriodFieldIndex = CType(fieldIndex, FiscalPeriodFieldIndex)

			' This entity has no foreign-key fields, so nothing is desynced here beyond what the
			' base does.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub


		''' <summary> Creates the IInheritanceInfoProvider instance used with inheritance knowledge, required for refetch of the entity.</summary>
		''' <returns> The IInheritanceInfoProvider instance.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Performs fixups after the entity has been read from XML.</summary>
		Protected Overrides Sub PostReadXmlFixups()
		End Sub


		''' <summary>Retrieves the relations of this entity which represent a foreign key to the field with the name specified. Only the entity which represents the table in which the field with the name specified is defined and all of 
		''' its inheritors will return relations for the specified field. Other entities will return 0 relations. E.g. MyEntity.GetRelationsForFieldOfType("CustomerID") will return a relation for field "Order.CustomerID" mapped onto field "Customer.CustomerID" 
		''' if Order is related to Customer and the field MyEntity.CustomerID maps onto the Customer.CustomerID field. When multiple relations for the same field are found, the first one found is returned.</summary>
		''' <param name="fieldName">Name of the field which represents an FK in this entity.</param>
		''' <returns>Related entity or Nothing if no entity could be resolved which was FK related to the field represented by the name passed.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return FiscalPeriodEntity.GetRelationsForField(fieldName)
		End Function


		''' <summary>Retrieves the relations of this entity which represent a foreign key to the field with the name specified. Only the entity which represents the table in which the field with the name specified is defined and all of 
		''' its inheritors will return relations for the specified field. Other entities will return 0 relations. E.g. MyEntity.GetRelationsForFieldOfType("CustomerID") will return a relation for field "Order.CustomerID" mapped onto field "Customer.CustomerID" 
		''' if Order is related to Customer and the field MyEntity.CustomerID maps onto the Customer.CustomerID field. When multiple relations for the same field are found, the first one found is returned.</summary>
		''' <param name="fieldName">Name of the field which represents an FK in this entity.</param>
		''' <returns>Related entity or Nothing if no entity could be resolved which was FK related to the field represented by the name passed.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection

			Dim toReturn As RelationCollection = new RelationCollection()

			' This entity has no relations, so every field name falls to Case Else. The result is
			' always an empty collection, never Nothing.
			Select Case fieldName

				Case Else 'no direct or indirect related entities found.
					return toReturn
			End Select
		End Function

#Region "ISerializable Members"

		''' <summary>Gets the objectdata of the entity for serialization. It will add the related entity collections and related entities which will also be serialized. </summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The serialization context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public  Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim setOfEntitiesToSerialize As New ArrayList()
			' no other entities to serialize, base call.
			MyBase.GetObjectData(info, context)

		End Sub

#End Region

#Region "Custom Entity code"

		''' <summary>
		''' Sets entityproperty with name propertyName to the related entity relatedEntity, managed by the property specified by signalRelatedEntityManyToOne
		''' </summary>
		''' <param name="propertyName">Name of the property to set the related entity to</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public  Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' No cases exist, so any property name is ignored without error.
			Select Case propertyName
			End Select
		End Sub
		
		''' <summary>
		''' Sets the related entity relatedEntity to the property specified by propertyName. Used by fieldname based resolving of related entities. 
		''' Is different from PSetRelatedEntityProperty, as for 1:1 relation entities in some scenario's another entity is used and is therefor
		''' not always the same as PSetRelatedEntityProperty.
		''' </summary>
		''' <param name="relatedEntity">entity to set as an related entity</param>
		''' <param name="fieldName">Name of field mapped onto) the related entity to set the related entity to. </param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public  Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' No cases exist, so any field name is ignored without error.
			Select Case fieldName
			End Select
		End Sub
		
		''' <summary>
		''' Unsets the related entity relatedEntity to the property specified by propertyName. Used by fieldname based resolving of related entities.
		''' </summary>
		''' <param name="relatedEntity">entity to unset as an related entity</param>
		''' <param name="fieldName">Name of field mapped onto) the related entity to unset the related entity for.</param>
		''' <param name="signalRelatedEntityManyToOne">When set to true it will Set properties which will cause a cascaded update is one is defined in the database. When false, it won't do this, it will only unset the member in this entity
		''' so the logic will work without persisting data.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public  Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' No cases exist, so any field name is ignored and nothing is unset.
			Select Case fieldName
			End Select
		End Sub
		
	
		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

		''' <summary> Gets a list of all directly related entities of other types, related to this entity. This are entities in which this entity is referenced by from a field in this entity in a 1:M relation, or
		''' entities referenced in fields of this entity in a M:1 relation. </summary>
		''' <returns>A list of all currently referenced entities by this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always empty, because this entity references no other entities.
			Dim toReturn As New List(Of IEntity)()

			Return toReturn
		End Function
		
		''' <summary> Gets a list of all related entities which are depending on this entity, together with this entity. This are entities in which this entity is referenced by from a field in the other entity in a 1:1 or M:1 relation and 
		''' entities for which this entity is the parent in an inheritance structure with a relation. Inheritors can override this method to add their own 1:1 or M:1 dependent entities</summary>
		''' <returns>A list of all currently referenced entities by this entity.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Always empty, because no entity depends on this one here.
			Dim toReturn As New List(Of IEntity)()


			Return toReturn
		End Function

		''' <summary> Gets a list of all currently referenced entity collections by this entity. </summary>
		''' <returns>A list of all currently referenced entity collections by this entity.</returns>
		''' <remarks>This collection contains all collections which are potentially fetched as well as the fetched collections.</remarks>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' Always empty, because the entity holds no related collections.
			Dim toReturn As New List(Of IEntityCollection)()


			Return toReturn
		End Function


		''' <summary>Routine to fetch an entity of type 'FiscalPeriodEntity' using the PK fields specified. </summary>
		Public Function FetchUsingPK(ByVal intFiscalYear As Integer, ByVal intFiscalPeriod As Integer) As Boolean
			Return Me.FetchUsingPK(intFiscalYear, intFiscalPeriod, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Routine to fetch an entity of type 'FiscalPeriodEntity' using the PK fields specified. </summary>
		''' <param name="prefetchPathToUse">Instance of the prefetch path specified for the fetch operation. If Nothing is specified then an empty Prefetch Path is assumed.</param>
		Public Function FetchUsingPK(ByVal intFiscalYear As Integer, ByVal intFiscalPeriod As Integer, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(intFiscalYear, intFiscalPeriod, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Routine to fetch an entity of type 'FiscalPeriodEntity' using the PK fields specified. </summary>
		''' <param name="prefetchPathToUse">Instance of the prefetch path specified for the fetch operation. If Nothing is specified then an empty Prefetch Path is assumed.</param>
		''' <param name="contextToUse">Context instance. It will be associated with the DataAccessAdapter and the entity.</param>
		Public Function FetchUsingPK(ByVal intFiscalYear As Integer, ByVal intFiscalPeriod As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Me.FetchUsingPK(intFiscalYear, intFiscalPeriod, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Routine to fetch an entity of type 'FiscalPeriodEntity' using the PK fields specified. </summary>
		''' <param name="prefetchPathToUse">Instance of the prefetch path specified for the fetch operation. If Nothing is specified then an empty Prefetch Path is assumed.</param>
		''' <param name="contextToUse">Context instance. It will be associated with the DataAccessAdapter and the entity.</param>
		''' <param name="excludedIncludedFields">Optional list of fields which have to be excluded or included in the fetch, which is depending on the then passed type of list. If not specified, all fields are included</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal intFiscalYear As Integer, ByVal intFiscalPeriod As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' All FetchUsingPK overloads end here. Nothing for the path, context or field list
			' means no prefetch, no context and all fields, as the parameter notes state.
			Return Me.Fetch(intFiscalYear, intFiscalPeriod, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary>Re-fetches the current entity from the persistent storage, using a re-fetch strategy. This is most of the times the PK but can be a different strategy. If the entity is deleted in the meantime, it is marked for deletion as well. </summary>
		''' <returns>True if succeeded, false otherwise. It can return false when the entity is removed, or isn't there anymore, or the fetch query itself failed.</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the key currently held in the properties. If either key property was changed in
			' memory, the row with the new key is loaded, not the one first fetched.
			Return Fetch(Me.IntFiscalYear, Me.IntFiscalPeriod, Nothing, Nothing, Nothing) 
		End Function

		''' <summary>Method to determine if the value of the field with fieldIndex is equal to null. If so, it will return true. If IsNew or IsSavePending is true, it will look for the originalvalue. If it's false, it will return the value in the field itself (
		''' or it's default if no value is set in the field).</summary>
		''' <param name="fieldIndex">Index of the field to test</param>
		''' <returns>True if the specified field equals null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As FiscalPeriodFieldIndex) As Boolean
			' Reads IsNull of the field object itself, whereas TestCurrentFieldValueForNull asks
			' the base class about the current value.
			Return DirectCast(Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Method to determine if the value of the field with fieldIndex is equal to null. If so, it will return true.</summary>
		''' <param name="fieldIndex">Index of the field to test</param>
		''' <returns>True if the specified field equals null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As FiscalPeriodFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Retrieves all related entities of type 'FiscalPeriodEntity' and returns them as a collection</summary>
		''' <returns>List of IRelation instances which specify the relations with other entities which span graphs of entities which
		''' can be reached from the current entity. </returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on every call; nothing is cached.
			Return (New FiscalPeriodRelations).GetAllRelations
		End Function

		''' <summary>
		''' Method added for clarity, so developers will know that this one has to be used to add internal entities to context
		''' and after these are saved, entity sync should be done. Not doing this can lead to issues, however the developer was
		''' warned anyway about that when setting such a related entity.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
		End Sub


		''' <summary> Inserts the current entity into the persistent storage, so performs an INSERT query. </summary>
		Protected Overrides Function InsertEntity() As Boolean
			' Create a new instance of the DAO class and call the AddNew method
			Dim toReturn As Boolean = CType(CreateDAOInstance(), FiscalPeriodDAO).AddNew(Fields, Transaction)


			' A new DAO is created per call, and the entity's Transaction is passed so the insert
			' joins the current transaction when there is one.
			Return toReturn
		End Function


		''' <summary> Updates the current values in the current entity to the persistent storage, using an UPDATE query. </summary>
		Protected Overrides Function UpdateEntity() As Boolean
			' Create a new instance of the DAO class and call the UpdateExisting method
			Dim toReturn As Boolean = CType(CreateDAOInstance(), FiscalPeriodDAO).UpdateExisting(Fields, Transaction)

			' Same as the insert: a fresh DAO per call, sharing the entity's Transaction.
			Return toReturn
		End Function

		''' <summary>Updates the values of the current entity in the persistent storage, using the predicate bucket as a filter to update multiple rows at once.</summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			' Create a new instance of the DAO class and call the UpdateExisting method
			Dim toReturn As Boolean = CType(CreateDAOInstance(), FiscalPeriodDAO).UpdateExisting(Fields, Transaction, updateRestriction)

			' Every row matched by updateRestriction receives this entity's field values, so a
			' loose predicate can change more than one period at once.
			Return toReturn
		End Function

		''' <summary> Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' OnInitializing and OnInitialized bracket the whole setup in both InitClassEmpty and
			' InitClassFetch, so overrides of these hooks see the same order on both paths.
			OnInitializing()

			' A new instance gets freshly created fields with no fetched values, so IsNew is True
			' and a save takes the insert path.
			Me.Fields = CreateFields()
			' set the IsNew flag
			Me.IsNew = True

			' Set the validator if necessary
			Me.Validator = validatorToUse

			' init other members
			InitClassMembers()

			OnInitialized()
		End Sub

		''' <summary> Creates the entityfields object for this entity. </summary>
		''' <returns>Ready to use IEntityFields object</returns>
		''' <remarks>Only used in those Inheritance scenario's with TargetPerEntityHierarchy</remarks>
		Protected Overridable Function CreateFields() As IEntityFields
			' The field set is chosen by EntityType, so the count and order of fields must agree
			' with the indexes 0 to 4 used by the properties and by Fetch.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.FiscalPeriodEntity)
		End Function

		''' <summary> Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates a new instance of the TypeDefaultValue type</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
				''' <summary>Returns the related entities of this entity of type FiscalPeriodEntity</summary>
		''' <returns>Filled collection or empty collection with related data as dictionary containing relations specified in InitClassFetch as hashtable, ready for PersistenceInfo construction.</returns>
		''' <remarks>Used by refetch operation.</remarks>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Always empty. Refetch therefore has no related data to carry over.
			Dim toReturn As New Dictionary(Of String, Object)()

			Return toReturn
		End Function


		''' <summary>Initializes the class with the data of the PK. </summary>
		Protected Overridable Sub InitClassFetch(ByVal intFiscalYear As Integer, ByVal intFiscalPeriod As Integer, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()

			' set validator
			Me.Validator = validator

			InitClassMembers()

			' Fields are created here, after InitClassMembers, whereas InitClassEmpty creates them
			' first. Fetch writes the key into Fields, so this line must stay before the fetch.
			Me.Fields = CreateFields()

			' perform fetch
			Dim success As Boolean = Fetch(intFiscalYear, intFiscalPeriod, prefetchPathToUse, Nothing, Nothing)

			' set IsNew flag
			Me.IsNew = Not(success)

			' IsNew has just been set to the inverse of the fetch result. When no row matched, the
			' entity stays new and a later save takes the insert path.
			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()

			' Injection runs before OnInitClassMembersComplete, so that hook can rely on injected
			' members being in place.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub


		''' <summary>
		''' Private method which initializes the hashtables for custom property hashtables and field custom property hashtables
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries are shared by every instance and handed out directly by the
			' properties below. A change made through one instance is therefore seen by all of
			' them.
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			' Load hashtables with field data, if any.
			fieldHashtable = New Dictionary(Of string, String)()
			' Keys must match the property names exactly. Dictionary.Add throws on a duplicate
			' key, and since this runs from the shared constructor that failure would surface as a
			' TypeInitializationException, leaving the type unusable.
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("IntFiscalPeriod", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("DtmStartDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("DtmEndDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, String)()
			_fieldsCustomProperties.Add("BlnOpen", fieldHashtable)
		End Sub


		''' <summary> Fetches the entity. This entity will be refreshed based on the Fetch using TargetPerEntityHierarchy model.</summary>
		''' <param name="intFiscalYear">PK value for FiscalPeriod which data should be fetched into this FiscalPeriod object</param>
		''' <param name="intFiscalPeriod">PK value for FiscalPeriod which data should be fetched into this FiscalPeriod object</param>
		''' <param name="prefetchPathToUse">Prefetch path value. If non-empty, the related queries will be prefetched.</param>
		''' <param name="contextToUse">Context instance, used to associate the DAO instance with. If not specified (so left Nothing), a new Context instance will be created.</param>
		''' <param name="excludedIncludedFields">List of fields and their include/exclude state(s)</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal intFiscalYear As Integer, ByVal intFiscalPeriod As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim success As Boolean = False
			Try
				OnFetch()

				' Create a new instance of the DAO class and call the FetchExisting method
				Dim dao As IDao = Me.CreateDAOInstance()

				' set current field values as parameters
				DirectCast(Me.Fields(0), IEntityFieldCore).ForcedCurrentValueWrite(intFiscalYear)
				' Indexes 0 and 1 are the key fields, the same indexes IntFiscalYear and
				' IntFiscalPeriod use. The DAO takes its key from these fields, so both writes
				' must come before FetchExisting. The forced write stores the value directly
				' instead of going through SetValue.
				DirectCast(Me.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(intFiscalPeriod)

				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged from the field state, not from FetchExisting's own result.
				' Only a state of Fetched counts, so a key with no matching row gives False rather
				' than an exception.
				success = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)

			Finally
				' Runs even when OnFetch or the query throws. The exception still reaches the
				' caller instead of a False result, and the Try keeps OnFetch and OnFetchComplete
				' paired either way.
				OnFetchComplete()
			End Try

			Return success
		End Function

		''' <summary>Creates a new instance of the DAO class associated with this entity class and returns it</summary>
		''' <returns>ready to use DAO object</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' A new DAO on every call; none is kept on the entity between operations.
			Return DAOFactory.CreateFiscalPeriodDAO()
		End Function

		''' <summary>Creates a new instance of the related EntityFactory class associated with this entity class and returns it</summary>
		''' <returns>The entity factory of the related entity.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New FiscalPeriodEntityFactory()
		End Function


#Region "Class Property Declarations"


		''' <summary>Returns an instance of RelationCollection, with all the possible relations this entity has in it. Just a convenience method.</summary>
		Public Shared ReadOnly Property Relations() As FiscalPeriodRelations
			Get
				' A new instance on every call; nothing is cached.
				Return New FiscalPeriodRelations()
			End Get
		End Property

		''' <summary>Returns a hashtable with the custom properties for this entity.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, not a copy.
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the name of the related entity in the ORM model the LLBLGen Pro designer uses. </summary>
		<XmlIgnore()> _
		<Browsable(false)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String 
			Get
				' Kept in step with the entity name, so renaming the entity needs this literal
				' changed as well.
				Return "FiscalPeriodEntity"
			End Get
		End Property

		''' <summary>Returns a hashtable with the custom properties for this entity.</summary>
		<XmlIgnore()> _
		<Browsable(false)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property


		''' <summary>Returns a hashtable, containing field hashtables with the custom properties of the fields of this entity.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Same as CustomProperties: the shared dictionary is returned as is.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns a hashtable, containing field hashtables with the custom properties of the fields of this entity.</summary>
		<XmlIgnore()> _
		<Browsable(false)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The IntFiscalYear property of the Entity FiscalPeriod<br/><br/></summary>
		''' <remarks>Primary key field.</remarks>
		Public Overridable Property IntFiscalYear() As Integer
			get
				' The True argument asks for the type default instead of null. That default comes
				' from the TypeDefaultValue provider created in CreateTypeDefaultValueProvider, so
				' what a null column reads as depends on it.
				Return CInt(GetValue(0, True))
			End Get
			Set
				' Changing a key value here changes which row Refetch loads and which row an
				' update targets.
				SetValue(0, value, True)
			End Set
		End Property
		''' <summary>The IntFiscalPeriod property of the Entity FiscalPeriod<br/><br/></summary>
		''' <remarks>Primary key field.</remarks>
		Public Overridable Property IntFiscalPeriod() As Integer
			get
				Return CInt(GetValue(1, True))
			End Get
			Set
				SetValue(1, value, True)
			End Set
		End Property
		''' <summary>The DtmStartDate property of the Entity FiscalPeriod<br/><br/></summary>
		Public Overridable Property DtmStartDate() As DateTime
			get
				' Same null handling as the key properties: a null start date comes back as the
				' provider's default for DateTime, not as an error.
				Return CDate(GetValue(2, True))
			End Get
			Set
				SetValue(2, value, True)
			End Set
		End Property
		''' <summary>The DtmEndDate property of the Entity FiscalPeriod<br/><br/></summary>
		Public Overridable Property DtmEndDate() As DateTime
			get
				Return CDate(GetValue(3, True))
			End Get
			Set
				SetValue(3, value, True)
			End Set
		End Property
		''' <summary>The BlnOpen property of the Entity FiscalPeriod<br/><br/></summary>
		Public Overridable Property BlnOpen() As Boolean
			get
				' A null open flag likewise reads as the provider's default for Boolean, so it
				' cannot be told apart from a stored value here.
				Return CBool(GetValue(4, True))
			End Get
			Set
				SetValue(4, value, True)
			End Set
		End Property

			
		
#End Region


		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<XmlIgnore()> _
		<Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' None means this entity is outside any inheritance hierarchy, which matches
				' LLBLGenProIsSubType returning False.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Returns true if this entity is a subtype, otherwise false</summary>
		<XmlIgnore()> _
		<Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property


		''' <summary>Returns the value of the "trigger" field, the field used to read the correct type definition value from. Only used in Inherited entities.</summary>
		<XmlIgnore()> _
		<Browsable(false)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.FiscalPeriodEntity)
			End Get
		End Property


		''' <summary> MemberGroup type for enumerating the member groups defined in this entity </summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps MemberNames from being instantiated; it only groups
			''' names.
			''' </summary>
			Private Sub New()
			End Sub

		End Class
	End Class
End Namespace
