Option Strict Off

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
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity <b>FinalAccount</b>.<br/><br/>
	''' </summary>
    <Serializable()> _
	Public MustInherit Class FinalAccountEntityBase
		Inherits CommonEntityBase


#Region "Class Member Declarations"
		Private WithEvents _account As AccountCollection

		Private _alwaysFetchAccount As Boolean
		
		Private _alreadyFetchedAccount As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


#End Region

        ''' <summary>
        ''' Builds the shared custom-property dictionaries once, before any shared member of the
        ''' type is used.
        ''' </summary>
        Shared Sub New()
            SetupCustomPropertyHashtables()
        End Sub

		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared Shadows ReadOnly Property Relations() As RelationClasses.FinalAccountRelations
			Get
				' A new relations object is returned on every call.
				Return New RelationClasses.FinalAccountRelations()
			End Get
		End Property

		''' <summary> The custom properties for this entity type.</summary>
		Public Shared Shadows ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		
#Region "Class Property Declarations"
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' Takes the first and only relation returned for "Account". If that case is
				' removed from GetRelationsForField, the empty collection makes this index throw.
				' The entity type FinalAccountEntity matches LLBLGenProEntityTypeValue.
				return new PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.FinalAccountEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

#End Region

		
		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal intFinalAccountId As Int32)
			InitClassFetch(intFinalAccountId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal intFinalAccountId As Int32, prefetchPathToUse As IPrefetchPath)
			InitClassFetch(intFinalAccountId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal intFinalAccountId As Int32, validator As IValidator)
			InitClassFetch(intFinalAccountId, validator, Nothing)
		End Sub


		''' <summary> Protected constructor, for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		
			' Reads the values written by GetObjectData under the same keys. The stored value is
			' Nothing when the entity was marked for deletion at serialization time.
			_account = CType(info.GetValue("_account", GetType(AccountCollection)), AccountCollection)
			_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")

			_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")
			

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when a FK field value is set.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			' This entity has no FK fields of its own, so every index goes to the base class.
			Dim _fieldIndex As FinalAccountFieldIndex = CType(fieldIndex, FinalAccountFieldIndex)
			Select Case _fieldIndex

				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
		

		''' <summary>Gets the inheritance info provider instance of the project this entity instance belongs to</summary>
		''' <returns>Inheritance info provider instance</returns>
		''' <remarks>Only useful for entities which are in an inheritance hierarchy, always returns an instance but it will be empty if 
		''' the entity isn't in a hierarchy.</remarks>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START PostDeserializationMethods
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary>Will be called when the entity collection properties are set from ReadXml.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, an empty collection counts as not fetched, so the next access to
			' Account queries the database. A non-empty one is taken as loaded.
			_alreadyFetchedAccount = (_account.Count > 0)
			

			' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixups
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		Public Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				' An unknown field name yields an empty RelationCollection, never Nothing.
				Case "Account" : toReturn.Add(Relations.AccountEntityUsingIntFinalAccount())
				Case Else
			End Select
            
			Return toReturn
		End Function

		    <EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim fieldInfoProvider As IFieldInfoProvider = FieldInfoProviderSingleton.GetInstance()
			Dim entity As IEntity
			Dim collection As IEntityCollection = Nothing
			Dim index As Integer
			entity=Nothing
			collection=Nothing
			' An entity marked for deletion serializes Nothing for its accounts. The
			' deserialization constructor then reads Nothing into _account.
			If Not Me.MarkedForDeletion Then
				collection = _account
			end if
			' These three key names must match the ones read back in the deserialization
			' constructor.
			info.AddValue("_account", collection)
			info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)
			' The base data is added after this entity's own values.
			MyBase.GetObjectData(info, context)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectData
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName"></param>
		''' <param name="entity"></param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName as String, ByVal entity as IEntity)
			Select Case propertyName
				Case "Account"
					' The flag is set before Me.Account is read on the next line, so that read
					' does not start a database fetch while related entities are being filled in.
					' AlwaysFetchAccount being True would still trigger one. A Nothing entity
					' still marks the collection as fetched.
					_alreadyFetchedAccount = true
					If Not entity Is Nothing Then
						Me.Account.Add(DirectCast(entity, AccountEntity))
					End If


				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity"></param>
		''' <param name="fieldName"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			
			Select Case fieldName
				Case "Account"
					' Adds straight to the field and bypasses the lazy load. Unlike
					' SetRelatedEntityProperty, it leaves the already-fetched flag untouched.
					_account.Add(DirectCast(relatedEntity, AccountEntity))
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity"></param>
		''' <param name="fieldName"></param>
		''' <param name="signalRelatedEntityManyToOne">Set to true in case of Many-to-One situations. Forwarded to POCO's oldFKValueMapperChanged method in case of POCO entity.</param>
		''' <remarks>when using cascading deletes in an SQL server backend it can happen that a relatedEntity is already deleted in the db. Therefore when signalRelatedEntityManyToOne is set to false the check
        ''' is skipped if the related entity should be deleted. Only set this to false if cascading deletes is used and the related entity of this entity is already deleted in the db.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
					' Removal, including the many-to-one signalling, is handled by the base class.
					MyBase.PerformRelatedEntityRemoval(_account, relatedEntity, signalRelatedEntityManyToOne)
					Exit Select
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Gets a List of all entity references to other entities of the same type, which are also member of the member collections.</summary>
		''' <returns>List of IEntity references to entities of the same type.</returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Always returns an empty list.
			Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity references to other entities of the same type, which are in the current members of the member collections.</summary>
		''' <returns>List of IEntity references to entities of the same type.</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Always returns an empty list.
			Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			
			Return toReturn
		End Function
			
		''' <summary>Gets a List of all member entity collections, including those in the inheritance tree in case the type is in a hierarchy.</summary>
		''' <returns>List of IEntityCollection instances</returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection) = New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()
			' The account collection is the only member collection.
			toReturn.Add(_account)

			Return toReturn
		End Function

		''' <summary> Retrieves in this FinalAccountEntity object all entities which have a one-to-one relation with this entity without excluding any fields.</summary>
		Public Function FetchUsingPK(ByVal intFinalAccountId As Int32) As Boolean
  			Return FetchUsingPK(intFinalAccountId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Retrieves in this FinalAccountEntity object all entities which have a one-to-one relation with this entity.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to use, overruling any set prefetch path</param>
		Public Function FetchUsingPK(ByVal intFinalAccountId As Int32, prefetchPathToUse as IPrefetchPath) As Boolean
  			Return FetchUsingPK(intFinalAccountId, prefetchPathToUse, Nothing, Nothing)
		End Function 

		''' <summary> Retrieves in this FinalAccountEntity object all entities which have a one-to-one relation with this entity.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to use, overruling any set prefetch path</param>
		''' <param name="contextToUse"></param>
		Public Function FetchUsingPK(ByVal intFinalAccountId As Int32, prefetchPathToUse as IPrefetchPath, contextToUse As Context) As Boolean
  			Return Fetch(intFinalAccountId, prefetchPathToUse, contextToUse, Nothing)
		End Function 

		''' <summary> Retrieves in this FinalAccountEntity object all entities which have a one-to-one relation with this entity.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to use, overruling any set prefetch path</param>
		''' <param name="contextToUse"></param>
		''' <param name="excludedIncludedFields"></param>
		Public Function FetchUsingPK(ByVal intFinalAccountId As Int32, prefetchPathToUse as IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
  			Return Fetch(intFinalAccountId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function 

		''' <summary>Refetches this entity from the persistent storage.</summary>
		''' <returns></returns>
		Public Overrides Function Refetch() as Boolean
			' Uses the current IntFinalAccountId value, so a PK changed in memory fetches that row
			' instead.
			Return Fetch(IntFinalAccountId, Nothing, Nothing, Nothing)
		End Function

			
		''' <summary>Tests the original field value for the field, which index is passed in</summary>
		''' <param name="fieldIndex">Index of the field to test ofr null</param>
		Public Function TestOriginalFieldValueForNull(fieldIndex As FinalAccountFieldIndex) As Boolean
			' Reads the field's null flag directly, without consulting a current value as
			' TestCurrentFieldValueForNull does.
			Return Fields(CInt(fieldIndex)).IsNull
		end function

					
		''' <summary>Tests the current field value for the field, which index is passed in. If the field doesn't have a current value it will test the original field
		''' value instead.</summary>
		''' <param name="fieldIndex">Index of the field to test ofr null</param>
		Public Function TestCurrentFieldValueForNull(fieldIndex As FinalAccountFieldIndex) As Boolean
			' Falls back to the original value when the field has no current value, per the
			' summary above.
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Gets all the available relations which are between the current entity and other entities.</summary>
		''' <returns>List of relation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			return (New FinalAccountRelations).GetAllRelations()
		End Function

		''' <summary>
        ''' Retrieves in this entity all entities which are related via a particular relation passed. Uses no predicate object nor predicate expression.
        ''' </summary>
        ''' <param name="forceFetch">Optional parameter which can be used to force fetching the collection accessed from the database again, even if already retrieved.</param>
        ''' <returns>Collection with the related entities</returns>
		''' <remarks>The amount of entities fetched is set by the maximum amount of items to return for this collection, which is by default 0: all.</remarks> 
		Public Function GetMultiAccount(ByVal forceFetch As Boolean) As AccountCollection
			Return GetMultiAccount(forceFetch, _account.EntityFactoryToUse, Nothing)
		End Function
		
		''' <summary>
        ''' Retrieves in this entity all entities which are related via a particular relation passed. Uses no predicate object nor predicate expression. Applies an entity factory for the entities in the collection.
        ''' </summary>
        ''' <param name="forceFetch">Optional parameter which can be used to force fetching the collection accessed from the database again, even if already retrieved.</param>
        ''' <param name="entityFactoryToUse">The entity factory which should be used when instantiating the entities returned inside the collection.</param>
        ''' <returns>Collection with the related entities</returns>
		''' <remarks>The amount of entities fetched is set by the maximum amount of items to return for this collection, which is by default 0: all.</remarks> 
		Public Function GetMultiAccount(ByVal forceFetch As Boolean, Byval entityFactoryToUse as IEntityFactory) As AccountCollection
			Return GetMultiAccount(forceFetch, entityFactoryToUse, Nothing)
		End Function 

		''' <summary>
        ''' Retrieves in this entity all entities which are related via a particular relation passed. Uses a filter object to only match entities satisfying the expressions in the filter object, exclusive static filters.
        ''' </summary>
        ''' <param name="forceFetch">Optional parameter which can be used to force fetching the collection accessed from the database again, even if already retrieved.</param>
        ''' <param name="Filter">The Predicate Expression object containing the filter predicates to apply</param>
        ''' <returns>Collection with the related entities</returns>
		''' <remarks>The amount of entities fetched is set by the maximum amount of items to return for this collection, which is by default 0: all.</remarks> 
		Public Function GetMultiAccount(ByVal forceFetch As Boolean, Filter As IPredicateExpression) As AccountCollection
			Return GetMultiAccount(forceFetch, _account.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>
        ''' Retrieves in this entity all entities which are related via a particular relation passed. Uses a filter object to only match entities satisfying the expressions in the filter object, exclusive static filters. Applies an entity factory for the entities in the collection.
        ''' </summary>
        ''' <param name="forceFetch">Optional parameter which can be used to force fetching the collection accessed from the database again, even if already retrieved.</param>
        ''' <param name="entityFactoryToUse">The entity factory which should be used when instantiating the entities returned inside the collection.</param>
        ''' <param name="Filter">The Predicate Expression object containing the filter predicates to apply</param>
        ''' <returns>Collection with the related entities</returns>
		''' <remarks>The amount of entities fetched is set by the maximum amount of items to return for this collection, which is by default 0: all.</remarks> 
		Public overridable Function GetMultiAccount(ByVal forceFetch As Boolean, Byval entityFactoryToUse as IEntityFactory, Filter As IPredicateExpression) As AccountCollection
			' Fetches only if the collection was never loaded, or the caller forces it, or
			' AlwaysFetchAccount is set, and never while serializing, deserializing or in design
			' mode. Either way the same collection instance is returned, which may be empty or
			' stale when no fetch ran.
			If ((Not _alreadyFetchedAccount) Or forceFetch Or _alwaysFetchAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not InDesignMode Then
				' Enlists the collection in this entity's transaction so the related read runs
				' inside that transaction.
				If Me.ParticipatesInTransaction AndAlso Not _account.ParticipatesInTransaction Then
					Me.Transaction.Add(_account)
				End If
				' A fetch that is not forced keeps the entries already in the collection and adds
				' the fetched ones to them; only forceFetch clears the collection first. This is
				' also the case when AlwaysFetchAccount triggered the fetch.
				_account.SuppressClearInGetMulti = Not forceFetch
				if Not entityFactoryToUse is Nothing Then
					_account.EntityFactoryToUse = entityFactoryToUse
				End If
				' Loads the accounts related to this entity through its PK. A Nothing filter adds
				' no extra restriction.
				_account.GetMultiManyToOne(Me, Filter)
				' Reset so that a GetMulti called directly on the collection later clears it as
				' usual, instead of inheriting the suppression set above.
				_account.SuppressClearInGetMulti=False
				' Set even when zero rows come back, so an account-less category is not queried
				' again on every access to Account.
				_alreadyFetchedAccount = True
			End If
			Return _account
		End Function

		''' <summary>Sets the collection parameters for the collection for 'Account'. These settings will be taken into account
		''' when the property Account is requested or GetMultiAccount is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items to return with the next GetMultiAccount() or property get</param>
		''' <param name="sortClauses">Sort clauses to use for sorting the returned items with the next GetMultiAccount or property get</param>
		Public Overridable Sub SetCollectionParametersAccount(ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses as ISortExpression)
			' set the collection parameters
			_account.SortClauses = sortClauses
			' Takes effect only on the next fetch and does not reload an already-fetched
			' collection. Per the method remarks, 0 returns all rows.
			_account.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		Protected Overrides Sub AddInternalsToContext() 
			' The collection shares this entity's context, so entities fetched into it are
			' resolved through that context.
			_account.ActiveContext=Me.ActiveContext
		End Sub
		
		''' <summary>Saves the entity by creating it in the database (INSERT-ing). </summary>
		''' <returns>Returns true if succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The cast holds because CreateDAOInstance returns the FinalAccount DAO.
			Dim dao As FinalAccountDAO = CType(CreateDAOInstance(), FinalAccountDAO)
			Return dao.AddNew(Fields, Transaction)
		End Function

		''' <summary>Updates the entity in the database by applying the changes in this entity to the row in the database (UPDATE-ing).</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As FinalAccountDAO = CType(CreateDAOInstance(), FinalAccountDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>Updates a set of entities in the database based on the changes in this entity, using the predicate expression to determine which rows will be affected.</summary>
		''' <param name="updateRestriction">Predicate expression which determines the rows to update</param>
		''' <returns>Returns true if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As FinalAccountDAO = CType(CreateDAOInstance(), FinalAccountDAO)
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		''' <summary>Initializes this instance and sets initial values for properties</summary>
		''' <param name="validatorToUse">Validator object to set in the Validator property</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			' A new entity is saved by InsertEntity.
			Me.IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			

			OnInitialized()
		End Sub

		''' <summary>
		''' Creates the instance for the Fields collection property. So without member variables and/or initial values set.
		''' </summary>		
		''' <returns>a new IEntityFields instance.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.FinalAccountEntity)
		End Function


		''' <summary>Creates a new Transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns><br/></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>
		''' Creates the type default value provider instance to provide default values for the type of this entity.
		''' </summary>		
		''' <returns>a new ITypeDefaultValue instance.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
		' __LLBLGENPRO_USER_CODE_REGION_START CustomInitClassEmpty
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary>
		''' Returns in a Dictionary(of string,object) instance all related entity members and their values.
		''' </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = new Dictionary(Of String, Object)()
			toReturn.Add("Account", _account)

			return toReturn
		End Function
		
		''' <summary>Initializes this instance and fetches this instance using the PK specified</summary>
		''' <param name="intFinalAccountId">PK value for FinalAccount which data should be fetched into this FinalAccount object</param>
		''' <param name="validator">Validator object to set in the Validator property</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Protected Overridable Sub InitClassFetch(ByVal intFinalAccountId As Int32, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' The members, including the account collection, must exist before the fetch. A
			' prefetch path fills that collection during Fetch.
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START CustomInitClassFetchStart
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			Me.Fields = CreateFields()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim wasSuccesful As Boolean = Fetch(intFinalAccountId, prefetchPathToUse, Nothing, Nothing)

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetchEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.IsNew = (Not wasSuccesful)
			OnInitialized()
		End Sub


		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START CustomInitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			_account = New AccountCollection(New AccountEntityFactory())
			' Registers this entity as the owner of the collection.
			_account.SetContainingEntityInfo(Me, "FinalAccount")
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False

			
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembersComplete
			' __LLBLGENPRO_USER_CODE_REGION_END

			PerformDependencyInjection()
			OnInitClassMembersComplete()

		End Sub
		

		''' <summary>Setup all custom property hashtables / dictionaries. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Keys are the property names. Each field gets its own empty dictionary, and a lookup
			' under any other name is not found.
			_fieldsCustomProperties.Add("IntFinalAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrFinalAccountEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrFinalAccountAr", fieldHashtable)
		End Sub
					
		''' <summary>Fetches this instance using the PK specified</summary>
		''' <param name="intFinalAccountId">PK value for FinalAccount which data should be fetched into this FinalAccount object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <param name="excludedIncludedFields">The fields to exclude or include from fetching</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Private Function Fetch(ByVal intFinalAccountId As Int32, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' Field 0 receives the PK value before the fetch, so FetchExisting can locate the
				' row by it.
				Fields(0).ForcedCurrentValueWrite(intFinalAccountId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Returns False when no row matches, because the fields then do not reach the
				' Fetched state.
				Return (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' Runs even when FetchExisting throws. The exception itself still propagates to
				' the caller.
				OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates the instance of the DAO class to use for this entity.</summary>
		''' <returns>the Dao to use for fetch/save/delete actions for this entity.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateFinalAccountDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>		
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return new FinalAccountEntityFactory()
		End Function

		''' <summary>The name of the entity type.</summary>
		<Browsable(false), XmlIgnore>
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "FinalAccountEntity"
			End Get
		End Property	

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(false), XmlIgnore>
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom field properties for the type of this entity instance. A hashtable of [key: field name, value: hashtable with key: custom property name, value: property value]</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<Browsable(false), XmlIgnore>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
		
		''' <summary>The IntFinalAccountId property of the Entity FinalAccount<br/><br/></summary>
		''' <remarks>Mapped on  table field: "FinalAccount"."intFinalAccountId".<br/>Table field type characteristics (type, precision, scale, length): INTEGER, 10, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, true</remarks>
		Public Overridable Property IntFinalAccountId() As System.Int32
			Get
				Return CType(GetValue(FinalAccountFieldIndex.IntFinalAccountId, True), Int32)
			End Get
			Set
				SetValue(FinalAccountFieldIndex.IntFinalAccountId, value, True)
			End Set
		End Property
		''' <summary>The StrFinalAccountEn property of the Entity FinalAccount<br/><br/></summary>
		''' <remarks>Mapped on  table field: "FinalAccount"."strFinalAccountEn".<br/>Table field type characteristics (type, precision, scale, length): VARCHAR, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property StrFinalAccountEn() As System.String
			Get
				Return CType(GetValue(FinalAccountFieldIndex.StrFinalAccountEn, True), String)
			End Get
			Set
				SetValue(FinalAccountFieldIndex.StrFinalAccountEn, value, True)
			End Set
		End Property
		''' <summary>The StrFinalAccountAr property of the Entity FinalAccount<br/><br/></summary>
		''' <remarks>Mapped on  table field: "FinalAccount"."strFinalAccountAr".<br/>Table field type characteristics (type, precision, scale, length): VARCHAR, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property StrFinalAccountAr() As System.String
			Get
				Return CType(GetValue(FinalAccountFieldIndex.StrFinalAccountAr, True), String)
			End Get
			Set
				SetValue(FinalAccountFieldIndex.StrFinalAccountAr, value, True)
			End Set
		End Property

	
		''' <summary> Gets the AccountCollection collection</summary>
		Public Overridable ReadOnly Property Account() As AccountCollection
			Get
				' The first read may query the database, and so does every read while
				' AlwaysFetchAccount is True.
				Return GetMultiAccount(False)
			End Get
		End Property


		<Browsable(False)>
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return _alwaysFetchAccount
			End Get
			Set(value As Boolean)
				' When True, every read of Account queries the database.
				_alwaysFetchAccount = value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return _alreadyFetchedAccount
			End Get
			Set(value As Boolean)
				' Non-forced fetches do not clear the collection, so it is emptied here when the
				' flag is turned off. The next access then reloads it from scratch instead of
				' adding to the old entries.
				If _alreadyFetchedAccount AndAlso Not value AndAlso _account IsNot Nothing Then
					_account.Clear()
				End If
				_alreadyFetchedAccount = value
			End Set
		End Property
		
		''' <summary>Returns the value of the inheritance type in the field mapped onto the inheritance column. Always returns None as this type is 
	    ''' not in a hierarchy.</summary>										
		<Browsable(False), XmlIgnore>
		protected overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property
		
		''' <summary>Returns true if the type is a subtype, false otherwise</summary>
		<Browsable(False), XmlIgnore>
		protected overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				return False
			End Get
		End Property
		
		<Browsable(False), XmlIgnore>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer 
			Get
				' Must stay equal to the type value used in PrefetchPathAccount.
				return CInt(EntityType.FinalAccountEntity)
			End Get
		End Property

		Public NotInheritable Class MemberNames
			Private Sub New()
			end Sub
			
			''' <summary>
			''' Must match the "Account" string used in the Select Case blocks above.
			''' </summary>
			Public Shared ReadOnly Account as String = "Account"
		End Class

		#Region "Included code"

        #End Region
		
	End Class
End Namespace
