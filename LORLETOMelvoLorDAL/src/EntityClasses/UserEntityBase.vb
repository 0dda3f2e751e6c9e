Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Namespace EntityClasses
''' <summary>
''' Base class for the User Entity, which represents the data stored in the 'User' table. 
''' </summary>
<Serializable()> _
Public MustInherit Class UserEntityBase
    Inherits CommonEntityBase
    
#Region "Class Member Declarations"
    Private Shared _customProperties As Dictionary(Of String, String)
    Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

	''' <summary> CTor</summary>
	Shared Sub New() 
		' Runs once per AppDomain before the first use of the type. The shared dictionaries exist
		' before any instance or shared property reads them.
		SetupCustomPropertyHashtables()
	End Sub
	
	''' <summary> CTor</summary>
	Public Sub New()

		' No validator is given; InitClassEmpty marks the entity new, so the first save inserts.
		InitClassEmpty(Nothing)
	End Sub

	
	''' <summary> CTor </summary>
	''' <param name="strLoginUsername"></param>
	Public Sub New(ByVal strLoginUsername As String)
		' Fetches by login name. Whether a row was found is reported only through IsNew
		' afterwards.
		InitClassFetch(strLoginUsername, Nothing, Nothing)
	End Sub
	
	''' <summary> CTor</summary>
	''' <param name="strLoginUsername"></param>
	''' <param name="prefetchPathToUse">A PrefetchPath object to apply with the fetch operation. This overrules the entity specific instance. Pass null for no prefetch override, use the entity specific prefetch path.</param>
	Public Sub New(ByVal strLoginUsername As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
		InitClassFetch(strLoginUsername, Nothing, prefetchPathToUse)
	End Sub
	
	''' <summary> CTor</summary>
	''' <param name="strLoginUsername"></param>
	''' <param name="validator">The IValidator implementation to use in this entity. Mainly intended for Self Servicing scenarios; for DataAccessAdapter scenarios, the adapter will set the validator, if defined.</param>
	Public Sub New(ByVal strLoginUsername As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
		InitClassFetch(strLoginUsername, validator, Nothing)
	End Sub
	
	''' <summary> Protected CTor for deserialization</summary>
	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
		' The base constructor restores the field values first; only then can the fixup attach the
		' field and persistence info, which are not serialized.
		MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
	End Sub

	''' <summary>Performs the desync setup when an FK field has been changed. The entity has no relations, so only the base implementation is called.</summary>
	''' <param name="fieldIndex">the fieldindex of the changed field</param>
	Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
		Dim fieldIndexEnum As Global.LORLETO.MelvoLor.DAL.UserFieldIndex = CType(fieldIndex, UserFieldIndex)
		MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
	End Sub
		
	''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
    ''' <remarks>Used by the entity factory to produce the entity.</remarks>
	Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
		Return InheritanceInfoProviderSingleton.GetInstance()
	End Function
	
	''' <summary>Performs fixups after the entity has been read from XML.</summary>
	''' <remarks>This entity has nothing to fix up.</remarks>
	Protected Overrides Sub PostReadXmlFixups()
	End Sub
	
	''' <summary>Gets the relations of this type of entity for the field specified.</summary>
    Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
        Return GetRelationsForField(fieldName)
	End Function

    ''' <summary>Gets the relations of this type of entity for the field specified.</summary>
    Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
        ' This entity has no relations, so every field name, known or not, gets a new, empty
        ' collection rather than Nothing.
        Dim toReturn As RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
        Select Case fieldName
            Case Else
        End Select
        Return toReturn
    End Function

    

#Region "Custom Methods"
	''' <summary> Method used by the serialization infrastructure to determine which related entities have to be serialized. </summary>
    ''' <param name="info">Serialization info object</param>
    ''' <param name="context">Streaming context object</param>
    <EditorBrowsable(EditorBrowsableState.Never)> _
	Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		Dim toReturn As IEntity = Nothing
		Dim relationsToSerialize As ArrayList = New ArrayList()
		Dim collectionsQueue As Queue(Of IEntityCollection) = Nothing

		' There are no related entities or collections to add, so only the base field data is
		' serialized.
		MyBase.GetObjectData(info, context)
	End Sub

	''' <summary> Method which is called by the serialization infrastructure with the related entity found in propertyName. Override in derived classes if other than one-on-one related entities are present.</summary>
	''' <param name="entity">Entity to set as a related entity</param>
	''' <param name="propertyName">Name of the property to set the related entity to</param>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
        ' No related-entity properties exist, so every property name is ignored.
        Select Case propertyName
            Case Else
        End Select
	End Sub

	''' <summary> Method which resets the fkfield values bound to the field represented by propertyName, ready for a copy action or so. Override in derived classes if other than one-on-one entity referencing fields are present.</summary>
    ''' <param name="relatedEntity">The object implementing the IEntity interface which has to be unset from this entity. This object is used to discern which entity has to be removed if it's a one-on-many/many-on-many or self-referencing relation.</param>
    ''' <param name="fieldName">Name of field to reset fk field(s) for</param>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)
        Select Case fieldName
            Case Else
        End Select
    End Sub

    ''' <summary> Unsets the related entity filter relation using the property name as the link, and recreates the filter.</summary>
    ''' <param name="relatedEntity">The related entity to unset</param>
    ''' <param name="fieldName">Name of the field the related entity is bound to</param>
    ''' <param name="signalRelatedEntityManyToOne">Whether the related entity should be signaled in a many-to-one relation</param>
	<EditorBrowsable(EditorBrowsableState.Never)> _
	Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
        Select Case fieldName
            Case Else
        End Select
    End Sub

	''' <summary> Method which returns a list of all populated related entities which depend on this entity when changes to it have to be saved (the entity state is dirty).</summary>
	''' <returns>List with entities</returns>
	Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
		' Always empty: nothing has to be saved before this entity.
		Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
		Return toReturn
	End Function
	
	''' <summary> Method which returns a list of all populated related entities which are depending on this entity, when changes to this entity have to be saved (the entity state is dirty).</summary>
	''' <returns>List with entities</returns>
	Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
		' Always empty: nothing has to be saved after this entity.
		Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
		Return toReturn
	End Function
	
	''' <summary> Method which returns a list of all related entity collections which have to be saved along with this entity.</summary>
    ''' <returns>List with entity collections with related entities which have to be saved after this entity is saved.</returns>
    Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
        ' No member collections, so a save never cascades to other entities.
        Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()
        Return toReturn
    End Function

#Region "Custom Functions"
    ''' <summary> Fetches the contents of this Entity from the persistent storage, using the primary key</summary>
    ''' <param name="strLoginUsername"></param>
    ''' <returns>True if succeeded, false otherwise</returns>
    Public Function FetchUsingPK(ByVal strLoginUsername As String) As Boolean
        ' Every FetchUsingPK overload ends in the private Fetch. Arguments left out are passed as
        ' Nothing, meaning the entity's default prefetch path, no context and no field exclusion.
        Return FetchUsingPK(strLoginUsername, Nothing, Nothing, Nothing)
    End Function


    ''' <summary> Fetches the contents of this Entity from the persistent storage, using the primary key. Prefetch path is used to eagerly fetch entity collections which are related to this entity. When the fetch succeeds, the entity is either synched with the existing Entity in the database or with the entity found in the context, if contextToUse was specified.</summary>
    ''' <param name="strLoginUsername"></param>
    ''' <param name="prefetchPathToUse">The prefetch path to use, overruling the default one (if assigned) for this entity.</param>
    ''' <returns>True if succeeded, false otherwise</returns>
    Public Function FetchUsingPK(ByVal strLoginUsername As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        Return FetchUsingPK(strLoginUsername, prefetchPathToUse, Nothing, Nothing)
    End Function


    ''' <summary>Fetches the contents of this Entity from the persistent storage, using the primary key. The Entity returned will always be synced with the latest data in the persistent storage, unless the Entity's transaction was rolled back. When the fetch succeeds, the entity is either synched with the existing Entity in the database or with the entity found in the context, if contextToUse was specified.</summary>
    ''' <param name="strLoginUsername"></param>
    ''' <param name="prefetchPathToUse">The prefetch path to use, overruling the default one (if assigned) for this entity.</param>
    ''' <param name="contextToUse">the context to fetch the entity's contents in. In general, this objects is instantiated by a LLBLGen Pro generated add-on module so there should be no need to pass a context object to this method.</param>
    ''' <returns>True if succeeded, false otherwise</returns>
    Public Function FetchUsingPK(ByVal strLoginUsername As String,
                                    ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, _
                                    ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
        ' Passing a context makes the entity sync with the instance already held in that context
        ' when the fetch succeeds.
        Return Fetch(strLoginUsername, prefetchPathToUse, contextToUse, Nothing)
    End Function


    ''' <summary>Fetches the contents of this Entity from the persistent storage, using the primary key. The Entity returned will always be synced with the latest data in the persistent storage, unless the Entity's transaction was rolled back. When the fetch succeeds, the entity is either synched with the existing Entity in the database or with the entity found in the context, if contextToUse was specified. When excludedIncludedFields is not Nothing, its excluded/included state will be used instead of the prefetch path level setting</summary>
    ''' <param name="strLoginUsername"></param>
    ''' <param name="prefetchPathToUse">The prefetch path to use, overruling the default one (if assigned) for this entity.</param>
    ''' <param name="contextToUse">the context to fetch the entity's contents in. In general, this objects is instantiated by a LLBLGen Pro generated add-on module so there should be no need to pass a context object to this method.</param>
    ''' <param name="excludedIncludedFields">If not Nothing, this ExcludeIncludeFieldsList will be applied, overruling the default one (if assigned) in the prefetchPathToUse object.</param>
    ''' <returns>True if succeeded, false otherwise</returns>
    Public Function FetchUsingPK(ByVal strLoginUsername As String,
                                        ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, _
                                        ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, _
                                        ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
        ' When excludedIncludedFields is not Nothing it overrides the field selection of the
        ' prefetch path.
        Return Fetch(strLoginUsername, prefetchPathToUse, contextToUse, excludedIncludedFields)
    End Function


    ''' <summary> Refetches this entity from the persistent storage. Will reset any property changes made.</summary>
    ''' <returns>true if succeeded, false otherwise</returns>
    Public Overrides Function Refetch() As Boolean
        ' The refetch keys on the current in-memory login name. If StrLoginUsername was changed
        ' and not saved, the row for the new name is loaded instead, or none.
        Return Fetch(Me.StrLoginUsername, Nothing, Nothing, Nothing)
    End Function

    

    ''' <summary>Tests the original value of a field in the containing Fields collection for NULL. It returns true if the field's current value is null, false otherwise. If the field is undefined (not existent in the Fields collection) the method will return false as well. It will not cause an exception to be thrown. </summary>
    ''' <param name="fieldIndex">Index of the field of which the current value should be checked for NULL.</param>
    Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As Global.LORLETO.MelvoLor.DAL.UserFieldIndex) As Boolean
        Return Me.Fields(fieldIndex).IsNull()
    End Function


    ''' <summary>Tests the current value of a field in the containing Fields collection for NULL. It returns true if the field's current value is null, false otherwise. If the field is undefined (not existent in the Fields collection) the method will return false as well. It will not cause an exception to be thrown. </summary>
    ''' <param name="fieldIndex">Index of the field of which the current value should be checked for NULL.</param>
    Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As Global.LORLETO.MelvoLor.DAL.UserFieldIndex) As Boolean
        Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
    End Function


    ''' <summary>Returns every object of EntityRelation type, which embodies a whole relation in the database between this entity and other entities.</summary>
    ''' <returns>A List of IEntityRelation objects</returns>
    Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) 
        ' A new UserRelations object is created on each call.
        Return New UserRelations().GetAllRelations()
   End Function

#End Region

    

	''' <summary> Adds as internals all related data objects, if not already added. Is used before a save action is performed.</summary>
    Protected Overrides Sub AddInternalsToContext() 
    End Sub
	

    #Region "Custom Entity base Code"



    #End Region

#End Region
	
#Region "DAO Class Cache access to DAO classes"
	

#End Region

#Region "Transaction Cache"

    ''' <summary>
    ''' Insert Entity Data
    ''' </summary>
	Protected Overrides Function InsertEntity() As Boolean
		Dim toReturn As Boolean
		' The cast only holds because CreateDAOInstance returns a user DAO. A subclass that
		' overrides it to return another DAO type makes this throw InvalidCastException.
		Dim dao As UserDAO = CType(CreateDAOInstance(),UserDAO)
		' The DAO receives this entity's own Fields collection, not a copy, together with the
		' transaction the entity is enrolled in.
		toReturn = dao.AddNew(Me.Fields, MyBase.Transaction)

		Return toReturn
	End Function
	
     ''' <summary>
     ''' Update Entity Data
     ''' </summary>
	Protected Overrides Function UpdateEntity() As Boolean
		Dim toReturn As Boolean
		' As with insert, the DAO works on this entity's own Fields collection inside the entity's
		' current transaction.
		Dim dao As UserDAO = CType(CreateDAOInstance(),UserDAO)
		toReturn = dao.UpdateExisting(Me.Fields, MyBase.Transaction)

		Return toReturn
	End Function


    ''' <summary>
    ''' The restriction predicate is passed through to the DAO together with the fields, so the
    ''' update is narrowed by that predicate in addition to the key.
    ''' </summary>
    Protected Overrides Function UpdateEntity(ByVal updateRestriction As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
        Dim toReturn As Boolean
        Dim dao As UserDAO = CType(CreateDAOInstance(), UserDAO)
        toReturn = dao.UpdateExisting(Me.Fields, MyBase.Transaction, updateRestriction)
        Return toReturn
    End Function

#End Region

#Region "Custom Entity Methods"

    ''' <summary>
    ''' Inits this entity with empty field values. This init performs mainly dependency injection and additional custom actions. Caller Should Call ValueInit Fields for particular field assignment.
    ''' </summary>
    ''' <param name="validatorToUse">The validator to initialize the entity with. Can be empty.</param>
    Protected Overridable Sub InitClassEmpty(ByVal validatorToUse as SD.LLBLGen.Pro.ORMSupportClasses.IValidator)

        ' OnInitializing runs before the fields exist, and OnInitialized runs last. Hooks must not
        ' expect field values at the first point.
        OnInitializing()

        ' The new fields hold no values, so every property getter returns its type default until
        ' something is set or fetched.
        Me.Fields = Me.CreateFields() ' create empty fields collection

        ' A new entity is saved through InsertEntity.
        Me.IsNew = True

        ' The validator is set before InitClassMembers, so dependency injection and the completion
        ' hook see it already in place.
        Me.Validator=validatorToUse
        InitClassMembers()

        ' ----- CUSTOM CODE BELOW THIS LINE -----

        OnInitialized()

    End Sub

    ''' <summary>
    ''' Creates the fields for this Entity object
    ''' </summary>
	Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
		'Simply create a new set of fields. No properties have to be coupled to these fields.
        Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.UserEntity)
	End Function
    
    ''' <summary>
    ''' Create a new instance of Transaction with the given isolation level. Name parameter is used to identify the transaction.
    ''' </summary>
    ''' <param name="levelOfIsolation"></param>
    ''' <param name="name"></param>
    Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
        ' Transactions made by this entity are plain Transaction objects with the requested
        ' isolation level and name.
        Return New Transaction(levelOfIsolation, name)
    End Function

    ''' <summary>
    ''' Creates the provider of the default values for the types of the fields.
    ''' </summary>
	Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
	    ' This provider supplies the defaults the property getters return for null fields.
	    Return New TypeDefaultValue()
	End Function

    ''' <summary > Retrieves the related data related to this entity </summary>
    ''' <returns>Dictionary with related data</returns>
    Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
        ' The dictionary is always new and empty; there is no related data to return.
        Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
        Return toReturn
    End Function


    ''' <summary>
    ''' Inits this entity by fetching the data from the entity table, using the optinal validator object.
    ''' </summary>
    ''' <param name="strLoginUsername"></param>
    ''' <param name="validator"></param>
    ''' <param name="prefetchPathToUse"></param>
    Protected Overridable Sub InitClassFetch(ByVal strLoginUsername as String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
        ' In this path the validator and members are set before the fields are created, the
        ' reverse of InitClassEmpty. Hooks in OnInitClassMembersComplete cannot rely on Fields
        ' here.
        OnInitializing()
        Me.Validator = validator
        InitClassMembers()
        ' Fetch writes into Fields(1), so the fields collection has to exist before the fetch
        ' call. Moving this line after the fetch would fail on a missing collection.
        Me.Fields = CreateFields() ' create empty field, they will be replaced with the fcore object.

        Dim fetchSucceeded As Boolean = Fetch(strLoginUsername, prefetchPathToUse, Nothing, Nothing)
        ' A missing row leaves the entity marked new, so a later save goes through InsertEntity
        ' rather than UpdateEntity. Callers of the key constructors must check IsNew to tell
        ' "loaded" from "not found".
        Me.IsNew = Not fetchSucceeded

        ' ----- CUSTOM CODE BELOW THIS LINE -----
        OnInitialized()
    End Sub

    ''' <summary>Initializes the class members</summary>
    Private Sub InitClassMembers()  
        ' Injection runs before OnInitClassMembersComplete, so custom code in that hook sees
        ' injected members.
        PerformDependencyInjection()      
        ' ----- CUSTOM CODE BELOW THIS LINE -----
        OnInitClassMembersComplete()
    End Sub


    ''' <summary>
    ''' Creates the field custom property hashtables. Is called by shared ctor.
    ''' </summary>
	Private Shared Sub SetupCustomPropertyHashtables()
	    ' Each key must be unique. A duplicate Add throws ArgumentException, which inside the
	    ' shared constructor surfaces as a TypeInitializationException and makes the whole type
	    ' unusable.
	    _customProperties = New Dictionary(Of String, String)()
	    _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		Dim fieldHashtable As Dictionary(Of String, String) = Nothing
		fieldHashtable = New Dictionary(Of String, String)()
		' Keys use the property names, not the table column names, so FieldsCustomProperties is
		' looked up by names such as "StrLoginUsername".
		_fieldsCustomProperties.Add("CntId", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrLoginUsername", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrFullName", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrLoginPassword", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("BlnLoginActive", fieldHashtable)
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
	
	''' <summary>Fetches the contents of this Entity from the persistent storage. When the fetch succeeds, the entity is either synched with the existing Entity in the database or with the entity found in the context, if contextToUse was specified. </summary>
    ''' <param name="strLoginUsername"></param>
	''' <param name="prefetchPathToUse">The prefetch path to use, overruling the default one (if assigned) for this entity.</param>
	''' <param name="contextToUse">the context to fetch the entity's contents in.</param>
	''' <returns>True if succeeded, false otherwise</returns>
	Private Function Fetch(ByVal strLoginUsername As String,
								     ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, _
								     ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, _
								     ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean

		Try
            ' OnFetch runs before the key is written, so a hook here sees the fields as they were
            ' before the fetch.
            OnFetch()

			' A new DAO instance is created for every fetch; no DAO is cached on the entity.
			Dim dao As IDao = CreateDAOInstance()
			' Index 1 is the login-name field, the second entry in the field list. The key is
			' written straight into the fields so FetchExisting has a primary key value to look up
			' by. If the field order changes, this index must change with it, or the fetch will
			' key on a different column.
			Me.Fields(1).ForcedCurrentValueWrite(strLoginUsername)
			
			' MyBase.Transaction is passed through, so a fetch made while the entity is part of a
			' transaction reads within that transaction.
			dao.FetchExisting(Me, MyBase.Transaction , prefetchPathToUse, contextToUse, excludedIncludedFields)
			' Success is judged by the resulting field state, not by an exception. When no row
			' matches the login name, the state is not Fetched and False is returned. Database
			' errors still propagate, but the Finally block below runs OnFetchComplete first.
			return (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
		Finally
            OnFetchComplete()
		End Try	
	End Function

	''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
	''' <returns>the DAO to use for this class</returns>
	Protected Overrides Function CreateDAOInstance() As IDao
		' A new DAO per call; overrides must return a user DAO, because InsertEntity and
		' UpdateEntity cast to UserDAO.
		Return DAOFactory.CreateUserDAO()
	End Function


	''' <summary>Creates a new entity collection factory instance so code which is in the base class can still create the collection factory for the controlled type. Is overridden in every concrete entity class.</summary>
    ''' <returns>A new collection instance of the type the entity is in</returns>
	Protected Overrides Function CreateEntityFactory() As IEntityFactory
		' The factory produces UserEntity instances, so base-class code that creates new entities
		' gets this type.
		Return New UserEntityFactory()
	End Function
#End Region
#Region "Property Accessors"
    ''' <summary> Creates a new relations object which is the factory for relations to related entities of this entity of target type: UserEntity</summary>
    Public Overloads Shared ReadOnly Property Relations() As UserRelations
	    Get
		    ' Creates a new relations object on every access; nothing is cached.
		    Return New UserRelations()
        End get
    End Property
    ''' <summary>Gives access to the custom properties which were defined for the entity of type 'User'.</summary>
    Public Overloads Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
	    Get
            ' The shared dictionary itself is returned, so any change a caller makes is seen by
            ' every UserEntity.
            Return _customProperties
        End Get
    End Property
    ''' <summary> Gets the name of the entity this entity instance is representing in the persistent storage.</summary>
    <XmlIgnore(), Browsable(False)> _
    Public Overrides ReadOnly Property LLBLGenProEntityName() As String
		Get
			Return "UserEntity"
		End Get
    End Property
    ''' <summary>Gives access to the custom properties which were defined for the entity of type 'User'. </summary>
    <XmlIgnore(), Browsable(False)> _
    Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
		Get
			Return CustomProperties
		End Get
	End Property
	''' <summary>Gives access to the static custom properties hashtable specific per field in the Fields collection of the entity of type 'User' .</summary>
    Public Overloads Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
	    Get
            ' Like CustomProperties, this hands out the single shared instance; per-field entries
            ' changed here affect all instances.
            Return _fieldsCustomProperties
        End Get
    End Property
    ''' <summary>Gives access to the instance based custom properties hashtable for the field with name referenced by parameter 'fieldName'. Use the VarName name of the field for parameter 'fieldName' </summary>
    <XmlIgnore(), Browsable(False)> _
    Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
        Get
            Return FieldsCustomProperties
        End Get
    End Property

    ''' <summary>Gets the value of the CntId field.<br/><br/>Table field name: CntId<br/>Table field type: int<br/>Table field behavior: identity</summary>
    Public Overridable ReadOnly Property CntId() As Integer

        Get
            ' Identity column, assigned by the database on insert. Before the entity is saved the
            ' value is null and reads as 0, because GetValue is asked for the type default.
            Return CType(GetValue(UserFieldIndex.CntId, True), Integer)
        End Get
    End Property

    ''' <summary>Gets / sets the value of the strLoginUsername field.<br/><br/>Table field name: strLoginUsername<br/>Table field type: varchar</summary>
    Public Overridable Property StrLoginUsername() As String

        Get
            ' The login name is the key Fetch uses. Changing it and then calling Refetch loads a
            ' different row.
            Return CType(GetValue(UserFieldIndex.StrLoginUsername, True), String)
        End Get

        Set(ByVal value As String)
            SetValue(UserFieldIndex.StrLoginUsername, value, True)
        End Set
    End Property

    ''' <summary>Gets / sets the value of the strFullName field.<br/><br/>Table field name: strFullName<br/>Table field type: varchar</summary>
    Public Overridable Property StrFullName() As String

        Get
            Return CType(GetValue(UserFieldIndex.StrFullName, True), String)
        End Get

        Set(ByVal value As String)
            SetValue(UserFieldIndex.StrFullName, value, True)
        End Set
    End Property

    ''' <summary>Gets / sets the value of the strLoginPassword field.<br/><br/>Table field name: strLoginPassword<br/>Table field type: varchar</summary>
    Public Overridable Property StrLoginPassword() As String

        Get
            Return CType(GetValue(UserFieldIndex.StrLoginPassword, True), String)
        End Get

        Set(ByVal value As String)
            SetValue(UserFieldIndex.StrLoginPassword, value, True)
        End Set
    End Property

    ''' <summary>Gets / sets the value of the blnLoginActive field.<br/><br/>Table field name: blnLoginActive<br/>Table field type: bit</summary>
    Public Overridable Property BlnLoginActive() As Boolean

        Get
            ' A null bit column reads back as the type default instead of throwing.
            Return CType(GetValue(UserFieldIndex.BlnLoginActive, True), Boolean)
        End Get

        Set(ByVal value As Boolean)
            SetValue(UserFieldIndex.BlnLoginActive, value, True)
        End Set
    End Property

    ''' <summary>Gets / sets the value of the sintRecVer field.<br/><br/>Table field name: sintRecVer<br/>Table field type: smallint<br/>Table field behavior: concurrency check field</summary>
    Public Overridable Property SintRecVer() As Short

        Get
            ' smallint maps to Short, range -32768 to 32767. This is the concurrency check field,
            ' so the value held here is the one an update is compared against.
            Return CType(GetValue(UserFieldIndex.SintRecVer, True), Short)
        End Get

        Set(ByVal value As Short)
            SetValue(UserFieldIndex.SintRecVer, value, True)
        End Set
    End Property

    ''' <summary>Gets / sets the value of the dtmDateEntered field.<br/><br/>Table field name: dtmDateEntered<br/>Table field type: datetime</summary>
    Public Overridable Property DtmDateEntered() As Date

        Get
            ' A null datetime reads back as the type default rather than Nothing, because GetValue
            ' is told to return defaults for nulls.
            Return CType(GetValue(UserFieldIndex.DtmDateEntered, True), Date)
        End Get

        Set(ByVal value As Date)
            SetValue(UserFieldIndex.DtmDateEntered, value, True)
        End Set
    End Property

    ''' <summary>Gets / sets the value of the strUserName field.<br/><br/>Table field name: strUserName<br/>Table field type: varchar</summary>
    Public Overridable Property StrUserName() As String

        Get
            Return CType(GetValue(UserFieldIndex.StrUserName, True), String)
        End Get

        Set(ByVal value As String)
            SetValue(UserFieldIndex.StrUserName, value, True)
        End Set
    End Property

    ''' <summary>Gets / sets the value of the strTerminalName field.<br/><br/>Table field name: strTerminalName<br/>Table field type: varchar</summary>
    Public Overridable Property StrTerminalName() As String

        Get
            Return CType(GetValue(UserFieldIndex.StrTerminalName, True), String)
        End Get

        Set(ByVal value As String)
            SetValue(UserFieldIndex.StrTerminalName, value, True)
        End Set
    End Property

    ''' <summary>Gets / sets the value of the strVer field.<br/><br/>Table field name: strVer<br/>Table field type: varchar</summary>
    Public Overridable Property StrVer() As String

        Get
            Return CType(GetValue(UserFieldIndex.StrVer, True), String)
        End Get

        Set(ByVal value As String)
            SetValue(UserFieldIndex.StrVer, value, True)
        End Set
    End Property



    ''' <summary> Represents the enum value for the entity of type 'User', which describes the enum value of the entity in the inheritance hierarchy.</summary>
    <Browsable(False), XmlIgnore()> _
    Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
        Get
            ' Not part of any inheritance hierarchy, so no type discriminator is involved when
            ' rows are read.
            Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
        End Get
    End Property
    ''' <summary> Determines whether this entity is a subtype or not.</summary>
    <Browsable(False), XmlIgnore()> _
    Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
        Get
            ' Always False, because the entity has no supertype.
            Return False
        End Get
    End Property
    ''' <summary>Represents the enum value of the entity in the inheritance hierarchy. </summary>
    <XmlIgnore(), Browsable(False)> _
    Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
        Get
            Return CInt(EntityType.UserEntity)
        End Get
    End Property

#End Region

    #Region "Included Code"

    #End Region

    ''' <summary>Member names of the entity.</summary>
    Public NotInheritable Class MemberNames
        ''' <summary>
        ''' The private constructor keeps the class from being instantiated; it only serves as a
        ''' name container.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

End Class

End Namespace
