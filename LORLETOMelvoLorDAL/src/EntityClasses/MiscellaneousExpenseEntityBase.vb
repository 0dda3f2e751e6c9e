Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>Base class for the MiscellaneousExpenseEntity class.</summary>
	<Serializable()> _
	Public MustInherit Class MiscellaneousExpenseEntityBase
		Inherits CommonEntityBase
	
#Region "Class Member Declarations"
		''' <summary>
		''' Each related member has an always-fetch flag, which forces a query on every access, and
		''' an already-fetched flag, which suppresses queries once loaded.
		''' </summary>
		Private WithEvents _miscellaneousPaymentDetail As MiscellaneousPaymentDetailCollection
		Private _alwaysFetchMiscellaneousPaymentDetail, _alreadyFetchedMiscellaneousPaymentDetail As Boolean
		Private WithEvents _miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail As MiscellaneousPaymentCollection
		Private _alwaysFetchMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail, _alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail As Boolean
		Private WithEvents _account As AccountEntity
		''' <summary>
		''' The returns-new flag decides whether a failed account lookup yields an empty instance or
		''' Nothing.
		''' </summary>
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		
		''' <summary>
		''' These dictionaries are shared by every instance of this entity type.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances. Only the shared names are used.
			''' </summary>
			Private Sub New()
			End Sub
			''' <summary>Member name Account</summary>
			Public Shared ReadOnly Account As String = "Account"
			''' <summary>Member name MiscellaneousPaymentDetail</summary>
			Public Shared ReadOnly MiscellaneousPaymentDetail As String = "MiscellaneousPaymentDetail"
			''' <summary>Member name MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail</summary>
			Public Shared ReadOnly MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail As String = "MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail"
		End Class

		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' This runs once, before any instance or shared member is used, so CustomProperties
			' and FieldsCustomProperties are never Nothing.
			MiscellaneousExpenseEntityBase.SetupCustomPropertyHashtables()
		End Sub 
		
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strMiscellaneousExpenseId As String)
			MyBase.New()
			Me.InitClassFetch(strMiscellaneousExpenseId, Nothing, Nothing)
		End Sub
		
		''' <summary>CTor</summary>
		Public Sub New(ByVal strMiscellaneousExpenseId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			Me.InitClassFetch(strMiscellaneousExpenseId, Nothing, prefetchPathToUse)			
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strMiscellaneousExpenseId As String, validator As IValidator) 
			MyBase.New()
			Me.InitClassFetch(strMiscellaneousExpenseId, validator, Nothing)
		End Sub
	
 		''' <summary>Protected constructor for deserialization. FOR INTERNAL USE ONLY</summary>
		''' <param name="info">Serialization Info object to read from.</param>
		''' <param name="context">streaming context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			
		  	_miscellaneousPaymentDetail = CType(info.GetValue("_miscellaneousPaymentDetail", GetType(MiscellaneousPaymentDetailCollection)), MiscellaneousPaymentDetailCollection)
		  	_alwaysFetchMiscellaneousPaymentDetail = info.GetBoolean("_alwaysFetchMiscellaneousPaymentDetail")
		  	_alreadyFetchedMiscellaneousPaymentDetail = info.GetBoolean("_alreadyFetchedMiscellaneousPaymentDetail")
		  	_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail = CType(info.GetValue("_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail", GetType(MiscellaneousPaymentCollection)), MiscellaneousPaymentCollection)
		  	_alwaysFetchMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail = info.GetBoolean("_alwaysFetchMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail")
		  	_alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail = info.GetBoolean("_alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail")
		  	_account = CType(info.GetValue("_account", GetType(AccountEntity)),AccountEntity)
			' Only the account read back is subscribed to OnEntityAfterSave. The subscription is
			' skipped when no account was serialized, for example when the entity was marked for
			' deletion.
			If Not _account Is Nothing Then
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
		  	_accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
		  	_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
		  	_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			' This runs after every member of this class has been read back.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Only a change to StrAccountId affects a reference held here. Every other FK index
			' goes to the base implementation.
			Select Case CType(fieldIndex, MiscellaneousExpenseFieldIndex)
				Case MiscellaneousExpenseFieldIndex.StrAccountId
					' The held account is dropped and told about it, but the FK field keeps the
					' value just set. Clearing the fetched flag makes the next access to Account
					' load the account matching the new id.
					DesetupSyncAccount(True, False) 
					_alreadyFetchedAccount = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>returns the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>inheritance info provider singleton instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		
		''' <summary>Performs post-ReadXml updates of fields which are updated with data during the ReadXml. </summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After ReadXml, a collection counts as fetched only if it holds items. An empty
			' collection leaves the flag False, so the first access still queries the database.
			_alreadyFetchedMiscellaneousPaymentDetail = (_miscellaneousPaymentDetail.Count > 0)
			_alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail = (_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.Count > 0)
			' The account counts as fetched only if the XML supplied one.
			_alreadyFetchedAccount = (_account IsNot Nothing)
		End Sub
		
		''' <summary>Gets the relations collection for a field of type entity or entity collection</summary>
		''' <param name="fieldName">name of the field for which to retrieve the relations collection</param>
		''' <returns>relation collection containing relations for field with name fieldName</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return MiscellaneousExpenseEntityBase.GetRelationsForField(fieldName)
		End Function
		
		''' <summary>Gets the relations collection for a field of type entity or entity collection</summary>
		''' <param name="fieldName">name of the field for which to retrieve the relations collection</param>
		''' <returns>relation collection containing relations for field with name fieldName</returns>
		Public Shared Overloads Function GetRelationsForField(ByVal fieldName As String) as RelationCollection			 
			' An unknown field name returns an empty collection rather than throwing.
			Dim toReturn As RelationCollection = new RelationCollection()
			Select Case fieldName			
				Case "Account"
					toReturn.Add(Relations.AccountEntityUsingStrAccountId)
				Case "MiscellaneousPaymentDetail"
					toReturn.Add(Relations.MiscellaneousPaymentDetailEntityUsingStrMiscellaneousExpenseId)
				Case "MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail"
					' The aliases chain the join: this entity as "MiscellaneousExpenseEntity__",
					' the detail as "MiscellaneousPaymentDetail_", and the payment without an
					' alias. The filter in
					' GetMultiMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail and the
					' prefetch path both depend on these exact strings.
					toReturn.Add(Relations.MiscellaneousPaymentDetailEntityUsingStrMiscellaneousExpenseId, "MiscellaneousExpenseEntity__", "MiscellaneousPaymentDetail_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentDetailEntityBase.Relations.MiscellaneousPaymentEntityUsingStrMiscellaneousPaymentId, "MiscellaneousPaymentDetail_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function		

#If Not CF Then
		''' <summary>Adds an entity's info to the SerializationInfo object so it can be properly serialized</summary>
		''' <param name="info">Serialization Info object to read from.</param>
		''' <param name="context">streaming context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim fieldValue As IEntity = Nothing
			Dim fieldCollectionValue As IEntityCollection = Nothing
			fieldValue = Nothing
			fieldCollectionValue = Nothing
		
			' An entity marked for deletion serializes Nothing for each related member, so its
			' graph is not carried along. The fetch flags are still written either way.
			If Not Me.MarkedForDeletion Then
				fieldCollectionValue = _miscellaneousPaymentDetail
			End If
			' Each key written here must match the name read in the deserialization constructor
			' exactly.
			info.AddValue("_miscellaneousPaymentDetail", fieldCollectionValue )
		  	info.AddValue("_alwaysFetchMiscellaneousPaymentDetail", _alwaysFetchMiscellaneousPaymentDetail)
		  	info.AddValue("_alreadyFetchedMiscellaneousPaymentDetail", _alreadyFetchedMiscellaneousPaymentDetail)
			fieldCollectionValue = Nothing
			If Not Me.MarkedForDeletion Then
				fieldCollectionValue = _miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail
			End If
			info.AddValue("_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail", fieldCollectionValue )
		  	info.AddValue("_alwaysFetchMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail", _alwaysFetchMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail)
		  	info.AddValue("_alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail", _alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail)
			fieldValue = Nothing
			If Not Me.MarkedForDeletion Then
				fieldValue = _account
			End If
			info.AddValue("_account", fieldValue)
		  	info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
		  	info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
		  	info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)

			' The base data is added after this class's own members.
			MyBase.GetObjectData(info, context)
		End Sub
#End If
		
		''' <summary>Sets the related entity property to the passed entity, which may be nothing. Uses propertyName as property name to set.</summary>
		''' <param name="propertyName">Property name to set.</param>
		''' <param name="entity">Entity to set as a related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Account"
					' The flag is set before the assignment. Any setup the Account setter triggers
					' then already sees the account as fetched, and the getter does not start a
					' lazy load.
					_alreadyFetchedAccount = True
					Me.Account = CType(entity, AccountEntity)
				Case "MiscellaneousPaymentDetail"
					' The flag goes to True first. Reading MiscellaneousPaymentDetail below then
					' returns the in-memory collection instead of querying, unless always-fetch is
					' on.
					_alreadyFetchedMiscellaneousPaymentDetail = True
					' A Nothing entity only marks the collection as fetched and adds nothing.
					If entity IsNot Nothing Then
						Me.MiscellaneousPaymentDetail.Add(CType(entity, MiscellaneousPaymentDetailEntity))
					End If
				Case "MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail"
					_alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail = True
					If entity IsNot Nothing Then
						Me.MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.Add(CType(entity, MiscellaneousPaymentEntity))
					End If
			End Select
		End Sub

		''' <summary>Sets the related entity property to the passed entity, which may be nothing. Will set this entity in the related entity as well</summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of field mapping onto a relation to set it for. </param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)		
		  	' Only the account and the 1:n detail collection are handled here. Any other name,
		  	' including the m:n collection, is ignored.
		  	Select Case fieldName
			  Case "Account"
				SetupSyncAccount(relatedEntity)
				Exit Select
			  Case "MiscellaneousPaymentDetail"
			    ' The field is used directly, which avoids the lazy load that the public property
			    ' would trigger.
			    _miscellaneousPaymentDetail.Add(CType(relatedEntity, MiscellaneousPaymentDetailEntity))
				Exit Select
			End Select
		End Sub
		
		''' <summary>Unsets the related entity property. Will remove this entity in the related entity as well.</summary>
		''' <param name="relatedEntity">Entity which points to this entity, thus forming the 1:1/m:1  relation set </param>
		''' <param name="fieldName">Name of field mapping onto a relation to un set it for.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)		 
			Select Case fieldName
			  Case "Account"
				' The related account started this unset, so it is not signalled back. The FK
				' field pointing to it is reset here.
				DesetupSyncAccount(False, True)
				Exit Select
			  Case "MiscellaneousPaymentDetail"
			    MyBase.PerformRelatedEntityRemoval(_miscellaneousPaymentDetail, relatedEntity, signalRelatedEntityManyToOne)
				Exit Select
			End Select
		End Sub

		''' <summary>Gets the collection of depending new entities on this entity. The returned collection contains any new related entity which is referenced
		''' (via its PK fields) by a field in this entity. For example an OrderRow in which a FK field points to a new (unsaved) Order entity.</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by PK</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always empty: this entity keeps no new related entity that it references by PK.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function
		
		''' <summary>Gets the collection of related entities which points to this entity with their FK fields.
		''' </summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by entities which have a reference to this entity.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' The account is listed only once it has been loaded or set.
			If _account IsNot Nothing Then
				toReturn.Add(_account)
			End If
			Return toReturn
		End Function


		''' <summary>Gets all related data objects, hence all referenced entities and all entity collections (1:n) related to this entity.
		''' Lazy loading is not considered for this method</summary>
		''' <returns>A Dictionary with per entry a key (the field name of the entity or entity collection) and the related entity/entitycollection object</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("Account", _account)
			toReturn.Add("MiscellaneousPaymentDetail", _miscellaneousPaymentDetail)
			toReturn.Add("MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail", _miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail)
			return toReturn
		End Function
 
		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>List of the entity collections held by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the 1:n detail collection is listed; the m:n payment collection is not
			' included.
			toReturn.Add(_miscellaneousPaymentDetail)
			Return toReturn
		End Function

		''' <summary>Retrieves the entity using a person provided primary key.</summary>
		''' <param name="strMiscellaneousExpenseId">PK value for MiscellaneousExpense which data should be fetched into this MiscellaneousExpense object</param>
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousExpenseId As String) As Boolean
			Return Me.FetchUsingPK(strMiscellaneousExpenseId, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves the entity using a person provided primary key.</summary>
		''' <param name="strMiscellaneousExpenseId">PK value for MiscellaneousExpense which data should be fetched into this MiscellaneousExpense object</param>
		''' <param name="prefetchPathToUse">The prefetch path elements under which related entities have to be eager loaded.</param>
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousExpenseId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strMiscellaneousExpenseId, prefetchPathToUse, Nothing, Nothing)
		End Function 

		''' <summary>Retrieves the entity using a person provided primary key.</summary>
		''' <param name="strMiscellaneousExpenseId">PK value for MiscellaneousExpense which data should be fetched into this MiscellaneousExpense object</param>
		''' <param name="prefetchPathToUse">The prefetch path elements under which related entities have to be eager loaded.</param>
		''' <param name="contextToUse">The context instance to use. Entities fetched will also be stored in the context. Pass Nothing to have no context be used</param>
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousExpenseId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Me.Fetch(strMiscellaneousExpenseId, prefetchPathToUse, contextToUse, Nothing)
		End Function 

		''' <summary>Retrieves the entity using a person provided primary key.</summary>
		''' <param name="strMiscellaneousExpenseId">PK value for MiscellaneousExpense which data should be fetched into this MiscellaneousExpense object</param>
		''' <param name="prefetchPathToUse">The prefetch path elements under which related entities have to be eager loaded.</param>
		''' <param name="contextToUse">The context instance to use. Entities fetched will also be stored in the context. Pass Nothing to have no context be used</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object specifying which fields to exclude or include from the fetch</param>
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousExpenseId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strMiscellaneousExpenseId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function 

		''' <summary>Refetches this entity from the persistent storage</summary>
		Public Overrides Function Refetch() As Boolean
			' The refetch uses the current value of the key property. Changing that property first
			' fetches a different row.
			Return Fetch(Me.StrMiscellaneousExpenseId, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Tests the original fieldvalue for the field specified to see if it's NULL</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's original value is NULL</param>
		''' <returns>true if the field's original value is NULL, false if not</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As MiscellaneousExpenseFieldIndex) As Boolean
			' This reads the field's IsNull flag, while TestCurrentFieldValueForNull checks the
			' current value.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests the current fieldvalue for the field specified to see if it's NULL</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's current value is NULL</param>
		''' <returns>true if the field's current value is NULL, false if not</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As MiscellaneousExpenseFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
 
		''' <summary>Creates the relations tree to use to save.</summary>
		''' <returns>The relations tree to use to save.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (new MiscellaneousExpenseRelations()).GetAllRelations()
		End Function
		
		''' <summary>Retrieves in a CollectionClass which contains MiscellaneousPaymentDetailEntity objects. If the collection wasn't fetched before, the collection will be fetched from the persistent storage. If the collection was fetched before, the collection will be returned without further action, unless forceFetch is true, when the collection is refetched from the database.</summary>
		''' <param name="forceFetch">if true, a refetch is done from the persistent storage, even if the collection was already retrieved. Otherwise, if the collection was retrieved it will be returned from memory, assumed that it is still valid.</param>
		''' <returns>a CollectionClass of the type MiscellaneousPaymentDetailEntity</returns>
		Public Function GetMultiMiscellaneousPaymentDetail(ByVal forceFetch As Boolean) As MiscellaneousPaymentDetailCollection
			' The collection's current factory is passed along, so this overload leaves the
			' factory unchanged.
			Return GetMultiMiscellaneousPaymentDetail(forceFetch, _miscellaneousPaymentDetail.EntityFactoryToUse, Nothing)
		End Function 
			
		''' <summary>Retrieves in a CollectionClass which contains MiscellaneousPaymentDetailEntity objects. If the collection wasn't fetched before, the collection will be fetched from the persistent storage. If the collection was fetched before, the collection will be returned without further action, unless forceFetch is true, when the collection is refetched from the database.</summary>
		''' <param name="forceFetch">if true, a refetch is done from the persistent storage, even if the collection was already retrieved. Otherwise, if the collection was retrieved it will be returned from memory, assumed that it is still valid.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of Entities in the collection to return. When set, it will override the EntityFactory set on the retrieved collection.</param>
		''' <returns>a CollectionClass of the type MiscellaneousPaymentDetailEntity</returns>
		Public Function GetMultiMiscellaneousPaymentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As MiscellaneousPaymentDetailCollection
			Return GetMultiMiscellaneousPaymentDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function 
			
		''' <summary>Retrieves in a CollectionClass which contains MiscellaneousPaymentDetailEntity objects. If the collection wasn't fetched before, the collection will be fetched from the persistent storage. If the collection was fetched before, the collection will be returned without further action, unless forceFetch is true, when the collection is refetched from the database.</summary>
		''' <param name="forceFetch">if true, a refetch is done from the persistent storage, even if the collection was already retrieved. Otherwise, if the collection was retrieved it will be returned from memory, assumed that it is still valid.</param>
		''' <param name="filter">Extra filter to limit the objects to return</param>
		''' <returns>a CollectionClass of the type MiscellaneousPaymentDetailEntity</returns>
		Public Function GetMultiMiscellaneousPaymentDetail(ByVal forceFetch As Boolean, ByVal filter As IPredicateExpression) As MiscellaneousPaymentDetailCollection
			Return GetMultiMiscellaneousPaymentDetail(forceFetch, _miscellaneousPaymentDetail.EntityFactoryToUse, filter)
		End Function 

		''' <summary>Retrieves in a CollectionClass which contains MiscellaneousPaymentDetailEntity objects. If the collection wasn't fetched before, the collection will be fetched from the persistent storage. If the collection was fetched before, the collection will be returned without further action, unless forceFetch is true, when the collection is refetched from the database.</summary>
		''' <param name="forceFetch">if true, a refetch is done from the persistent storage, even if the collection was already retrieved. Otherwise, if the collection was retrieved it will be returned from memory, assumed that it is still valid.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of Entities in the collection to return. When set, it will override the EntityFactory set on the retrieved collection.</param>
		''' <param name="filter">Extra filter to limit the objects to return</param>
		''' <returns>a CollectionClass of the type MiscellaneousPaymentDetailEntity</returns>
		Public Overridable Function GetMultiMiscellaneousPaymentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As MiscellaneousPaymentDetailCollection
			' Plain Or evaluates all three terms. Loading happens when the collection was never
			' fetched, a fetch is forced, or always-fetch is on. It never happens while
			' serializing, deserializing or in design mode, so those phases cause no database
			' query.
			If (Not _alreadyFetchedMiscellaneousPaymentDetail Or forceFetch Or _alwaysFetchMiscellaneousPaymentDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' The collection is enlisted in this entity's transaction first, so its query runs
				' on the same connection and transaction as the entity.
				If Me.ParticipatesInTransaction AndAlso Not _miscellaneousPaymentDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_miscellaneousPaymentDetail)
				End If
				' When the fetch is not forced, items already in the collection are kept and the
				' fetched rows are merged into them. A forced fetch clears the collection first.
				' The flag is reset to False after GetMultiManyToOne so later GetMulti calls on
				' the same collection clear as usual.
				_miscellaneousPaymentDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					' A factory passed in stays on the collection and is used by later fetches as
					' well.
					_miscellaneousPaymentDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The rows are limited to those whose FK points at this entity, and then narrowed
				' further by the optional filter.
				_miscellaneousPaymentDetail.GetMultiManyToOne(Me, Nothing, filter)
				_miscellaneousPaymentDetail.SuppressClearInGetMulti = False
				_alreadyFetchedMiscellaneousPaymentDetail = True
			End If
			Return _miscellaneousPaymentDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'MiscellaneousPaymentDetail'. These settings will be taken into account
		''' when the property MiscellaneousPaymentDetail is requested or GetMultiMiscellaneousPaymentDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersMiscellaneousPaymentDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_miscellaneousPaymentDetail.SortClauses = sortClauses
			' set the max number of items to return
			_miscellaneousPaymentDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub 
		
		''' <summary>Retrieves in a CollectionClass which contains MiscellaneousPaymentEntity objects. If the collection wasn't fetched before, the collection will be fetched from the persistent storage. If the collection was fetched before, the collection will be returned without further action, unless forceFetch is true, when the collection is refetched from the database.</summary>
		''' <param name="forceFetch">if true, a refetch is done from the persistent storage, even if the collection was already retrieved. Otherwise, if the collection was retrieved it will be returned from memory, assumed that it is still valid.</param>
		''' <returns>a CollectionClass of the type MiscellaneousPaymentEntity</returns>
		Public Function GetMultiMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(ByVal forceFetch As Boolean) As MiscellaneousPaymentCollection
			Return GetMultiMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(forceFetch, _miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.EntityFactoryToUse)
		End Function 
			
		''' <summary>Retrieves in a CollectionClass which contains MiscellaneousPaymentEntity objects. If the collection wasn't fetched before, the collection will be fetched from the persistent storage. If the collection was fetched before, the collection will be returned without further action, unless forceFetch is true, when the collection is refetched from the database.</summary>
		''' <param name="forceFetch">if true, a refetch is done from the persistent storage, even if the collection was already retrieved. Otherwise, if the collection was retrieved it will be returned from memory, assumed that it is still valid.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating instances of Entities in the collection to return. When set, it will override the EntityFactory set on the retrieved collection.</param>
		''' <returns>a CollectionClass of the type MiscellaneousPaymentEntity</returns>
		Public Overridable Function GetMultiMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As MiscellaneousPaymentCollection
			' Same load rule as the 1:n collection: load when not fetched, forced or always-fetch,
			' and never while serializing, deserializing or in design mode.
			If (Not _alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail Or forceFetch Or _alwaysFetchMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' The collection is enlisted in this entity's transaction first, so the join query
				' runs inside the same transaction.
				If Me.ParticipatesInTransaction AndAlso Not _miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression
				' The alias "MiscellaneousExpenseEntity__" has to match the alias given to this
				' entity in the m:n relation chain in GetRelationsForField. If either is renamed
				' alone, the filter no longer binds to the joined table.
				filter.Add(New FieldCompareValuePredicate(MiscellaneousExpenseFields.StrMiscellaneousExpenseId, ComparisonOperator.Equal, Me.StrMiscellaneousExpenseId, "MiscellaneousExpenseEntity__"))
				' Same rule as the 1:n getter: clearing is suppressed unless forceFetch is set,
				' and the flag is set back to False once GetMulti returns.
				_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relations join through the detail table, so only payments linked to this
				' expense by a detail row are returned.
				_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.GetMulti(filter, GetRelationsForField("MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail"))
				_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.SuppressClearInGetMulti = false
				_alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail = True
			End If
			Return _miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail'. These settings will be taken into account
		''' when the property MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail is requested or GetMultiMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.SortClauses = sortClauses
			' set the max number of items to return
			_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub 
		
		''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'm:1'. If the instance was already retrieved, the instance will be returned, otherwise it will be fetched from the persistent storage.</summary>
		''' <returns>Fetched instance</returns>
		Public Overridable Function GetSingleAccount() As AccountEntity
			Return GetSingleAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'm:1'. If the instance was already retrieved, the instance will be returned, otherwise it will be fetched from the persistent storage.</summary>
		''' <param name="forceFetch">if true, a refetch is done from the persistent storage, even if the entity was already retrieved. Otherwise, if the entity was retrieved it will be returned.</param>
		''' <returns>Fetched instance</returns>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			' Same load rule as the collections, applied to the single related account.
			If (Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				Dim newEntity As AccountEntity = New AccountEntity()
				' The new instance joins this entity's transaction before FetchUsingPK, so the
				' lookup runs inside that transaction. When nothing is found it is removed again
				' further down.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrAccountId)
				End If
				If fetchResult Then
					' With an active context, the fetched instance is swapped for the one the
					' context returns. Code holding the context's instance then sees the same
					' object as this entity.
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), AccountEntity)			
					End If
					Me.Account = newEntity					
				Else
					If _accountReturnsNewIfNotFound Then
						' The condition reduces to "performLazyLoading OrElse _account Is
						' Nothing". If the lookup ran and found nothing, an empty new
						' AccountEntity replaces whatever was held. If lazy loading was skipped,
						' an account already held is kept, and a new one is assigned only when
						' none is held. Example: lazy loading off and an account already set means
						' the account stays as it is.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _account Is Nothing) Then
							Me.Account = newEntity
						End If
					Else
						Me.Account = Nothing
					End If
				End If
				' A miss leaves the account marked as not fetched, so the next access to Account
				' runs the lookup again, even when an empty new instance was assigned above.
				_alreadyFetchedAccount = fetchResult
				' The instance created for a failed lookup is taken out of the transaction again.
				' The comment below gives the reason.
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					' Remove it again from the transaction, it's no use to keep it enlisted and it also can't be because of possible risk on circular references in the graph.
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _account
		End Function		

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			_miscellaneousPaymentDetail.ActiveContext = MyBase.ActiveContext
			_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.ActiveContext = MyBase.ActiveContext
			' The account gets the context only if it has been loaded or set.
			If _account IsNot Nothing Then
				_account.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert of the entity in the persistent storage.</summary>
		''' <returns>true if Insert succeeded or if this entity is contained in a typed collection and the insert is deferred, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean		
			Dim dao As MiscellaneousExpenseDAO = DirectCast(Me.CreateDAOInstance(), MiscellaneousExpenseDAO)
			return dao.AddNew(MyBase.Fields, Me.Transaction)	
		End Function

		''' <summary>Performs the update of the entity in the persistent storage.</summary>
		''' <returns>true if Update succeeded or if this entity is contained in a typed collection and the update is deferred, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As MiscellaneousExpenseDAO = DirectCast(Me.CreateDAOInstance(), MiscellaneousExpenseDAO)		
			return dao.UpdateExisting(MyBase.Fields, Me.Transaction)
		End Function

		''' <summary>Performs the update of the entity in the persistent storage, restricted by the predicate passed in.</summary>
		''' <returns>true if Update succeeded or if this entity is contained in a typed collection and the update is deferred, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As MiscellaneousExpenseDAO = DirectCast(Me.CreateDAOInstance(), MiscellaneousExpenseDAO)		
			return dao.UpdateExisting(MyBase.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>CTor for empty class. Only for internal use, use the overloads without validator</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
		    OnInitializing()
			MyBase.Fields = Me.CreateFields()
			' An empty entity always starts as new, so saving it performs an insert.
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates the Fields object for this type. Used in deserialization and initialization.</summary>
		''' <returns>Fully set up IEntityFields object.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousExpenseEntity)
		End Function


		''' <summary>Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
				
		''' <summary>Creates a new ITypeDefaultValue instance which is capable of generating default values for known .NET types</summary>
		''' <returns>TypeDefaultValue object</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return new TypeDefaultValue()
		End Function


		''' <summary>Initializes the class and fetches the entity with the primary key passed in.</summary>
		''' <param name="strMiscellaneousExpenseId">PK value for MiscellaneousExpense which data should be fetched into this MiscellaneousExpense object</param>
		''' <param name="validator">The validator object for this MiscellaneousExpenseEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strMiscellaneousExpenseId As String, validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
            OnInitializing()
			MyBase.Validator = validator
			' Here the members are set up before the fields are created. InitClassEmpty does it
			' the other way round.
			InitClassMembers()
			MyBase.Fields = CreateFields()
			
			' Fetch
			Dim isFound As Boolean = Fetch(strMiscellaneousExpenseId, prefetchPathToUse, Nothing, Nothing)
			' A key that is not found leaves the entity marked as new, so a later save inserts
			' rather than updates.
			MyBase.IsNew = Not(isFound)

			OnInitialized()
		End Sub	
		

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' collections
			_miscellaneousPaymentDetail = New MiscellaneousPaymentDetailCollection(DirectCast(New MiscellaneousPaymentDetailEntityFactory(), IEntityFactory))
			_miscellaneousPaymentDetail.SetContainingEntityInfo(Me, "MiscellaneousExpense")
			_alwaysFetchMiscellaneousPaymentDetail = false
			_alreadyFetchedMiscellaneousPaymentDetail = false
			_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail = New MiscellaneousPaymentCollection(DirectCast(New MiscellaneousPaymentEntityFactory(), IEntityFactory))
			_alwaysFetchMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail = false
			_alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail = false
			' references
			_account = Nothing
			' By default a failed account lookup yields an empty new AccountEntity rather than
			' Nothing.
			_accountReturnsNewIfNotFound = True
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False

			' Dependency injection runs only after every member has its default, so injected
			' values are not overwritten by them.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty dictionary. Sharing one instance would make custom
			' properties set on one field appear on all of them. Dictionary.Add throws on a
			' repeated key, so each field name may be listed only once.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMiscellaneousExpenseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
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
		
		''' <summary>Removes the sync logic for member _account</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			PerformDesetupSyncRelatedEntity( _account, new PropertyChangedEventHandler( AddressOf OnAccountPropertyChanged ), "Account", MiscellaneousExpenseEntityBase.Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "MiscellaneousExpense", resetFKFields, New Integer() { CInt(MiscellaneousExpenseFieldIndex.StrAccountId) } ) 
			' The reference is cleared only after PerformDesetupSyncRelatedEntity has used it to
			' unhook the handler and the relation.
			_account = Nothing
		End Sub
	
		''' <summary>setups the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			If _account IsNot relatedEntity Then
				' The old account is detached first, with a signal and an FK reset, and only then
				' is the new one attached. Passing the same instance again does nothing.
				DesetupSyncAccount(True, True)
				_account = DirectCast(relatedEntity, AccountEntity)
				' The current fetched flag is passed on. This is why SetRelatedEntityProperty sets
				' that flag before it assigns Account.
				PerformSetupSyncRelatedEntity( _account, new PropertyChangedEventHandler( AddressOf OnAccountPropertyChanged ), "Account", MiscellaneousExpenseEntityBase.Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() { }  )
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by related entities.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance containing the event data.</param>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No account property change is acted on; the handler exists only so it can be hooked
			' and unhooked.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub 	

		''' <summary>Retrieves the entity using a person provided primary key.</summary>
		''' <param name="strMiscellaneousExpenseId">PK value for MiscellaneousExpense which data should be fetched into this MiscellaneousExpense object</param>
		''' <param name="prefetchPathToUse">The prefetch path elements under which related entities have to be eager loaded.</param>
		''' <param name="contextToUse">The context instance to use. Entities fetched will also be stored in the context. Pass Nothing to have no context be used</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object specifying which fields to exclude or include from the fetch</param>
		Private Function Fetch(ByVal strMiscellaneousExpenseId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' Finally guarantees OnFetchComplete runs even when the DAO throws.
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' Field index 2 receives the primary key value. It is written before FetchExisting
				' so the DAO call runs with that key in place.
				DirectCast(MyBase.Fields(2), IEntityFieldCore).ForcedCurrentValueWrite(strMiscellaneousExpenseId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' True only when the DAO left the fields in the Fetched state. A missing row gives
				' False, and InitClassFetch then keeps the entity as new.
				Return (MyBase.Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
		End Function


		''' <summary>Creates a DAO instance so code can request to fetch a field or run another query without going through the Entity's methods</summary> 
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateMiscellaneousExpenseDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New MiscellaneousExpenseEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns the RelationCollection with all relations this entity has with other entities</summary>
		Public Shared ReadOnly Property Relations() As MiscellaneousExpenseRelations
			get	
				' Each access returns a new instance.
				return new MiscellaneousExpenseRelations()
			End Get
		End Property		

	
		''' <summary>Returns the custom properties hashtable which is related to this entity</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property 

		''' <summary>Returns the prefetch path for the 'MiscellaneousPaymentDetail' navigator</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousPaymentDetail() As IPrefetchPathElement
			Get
				' GetRelationsForField returns exactly one relation for this name, so element 0 is
				' that relation.
				Return New PrefetchPathElement(New MiscellaneousPaymentDetailCollection(), CType(GetRelationsForField("MiscellaneousPaymentDetail")(0), IEntityRelation), CInt(EntityType.MiscellaneousExpenseEntity), CInt(EntityType.MiscellaneousPaymentDetailEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousPaymentDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Returns the prefetch path for the 'MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail' navigator</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = MiscellaneousExpenseEntityBase.Relations.MiscellaneousPaymentDetailEntityUsingStrMiscellaneousExpenseId
				' The aliases set here match the detail alias used in GetRelationsForField for the
				' m:n field. Relations builds a new MiscellaneousExpenseRelations on each access.
				relationToUse.SetAliases(string.Empty, "MiscellaneousPaymentDetail_")
				return New PrefetchPathElement(New MiscellaneousPaymentCollection(), relationToUse, CInt(EntityType.MiscellaneousExpenseEntity), CInt(EntityType.MiscellaneousPaymentEntity), 0, Nothing, Nothing, GetRelationsForField("MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail"), "MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns the prefetch path for the 'Account' navigator</summary>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' GetRelationsForField returns exactly one relation for "Account", so element 0 is
				' that relation.
				Return New PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.MiscellaneousExpenseEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
#End Region

		''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "MiscellaneousExpenseEntity"
			End Get
		End Property

		''' <summary>Will return the inheritance hierarchy type of this entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property
	
		''' <summary>Determines whether this entity is a subtype or not.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property
	
		''' <summary>Gets the type code indicating the actual type of the entity in a type hierarchy tree.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.MiscellaneousExpenseEntity)
			End Get
		End Property

#Region "Custom Property Hashtable Setup"
		''' <summary>all custom properties as FieldName/Value pairs for all fields.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property	

		''' <summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>all field custom properties as nested hashtable per field, with in the outer hashtable the field name as the key
		''' and the field's custom properties as the value.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
#End Region

		''' <summary>Gets the CntId field. Mapped on field: MiscellaneousExpense.cntId.</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' CntId has no setter, so it can only be read.
				Return CType(Me.GetValue(CInt(MiscellaneousExpenseFieldIndex.CntId), True), Integer)
			End Get
		End Property

		''' <summary>Gets and sets the IntFiscalYear field. Mapped on field: MiscellaneousExpense.intFiscalYear.</summary>
		Public Overridable Property IntFiscalYear() As Integer
			Get
				Return CType(Me.GetValue(CInt(MiscellaneousExpenseFieldIndex.IntFiscalYear), True), Integer)
			End Get
			Set(ByVal value As Integer)
				Me.SetValue(CInt(MiscellaneousExpenseFieldIndex.IntFiscalYear), value, True)
			End Set
		End Property

		''' <summary>Gets and sets the StrMiscellaneousExpenseId field. Mapped on field: MiscellaneousExpense.strMiscellaneousExpenseId.</summary>
		Public Overridable Property StrMiscellaneousExpenseId() As String
			Get
				Return CType(Me.GetValue(CInt(MiscellaneousExpenseFieldIndex.StrMiscellaneousExpenseId), True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(CInt(MiscellaneousExpenseFieldIndex.StrMiscellaneousExpenseId), value, True)
			End Set
		End Property

		''' <summary>Gets and sets the StrDescriptionEn field. Mapped on field: MiscellaneousExpense.strDescriptionEn.</summary>
		Public Overridable Property StrDescriptionEn() As String
			Get
				Return CType(Me.GetValue(CInt(MiscellaneousExpenseFieldIndex.StrDescriptionEn), True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(CInt(MiscellaneousExpenseFieldIndex.StrDescriptionEn), value, True)
			End Set
		End Property

		''' <summary>Gets and sets the StrDescriptionAr field. Mapped on field: MiscellaneousExpense.strDescriptionAr.</summary>
		Public Overridable Property StrDescriptionAr() As String
			Get
				Return CType(Me.GetValue(CInt(MiscellaneousExpenseFieldIndex.StrDescriptionAr), True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(CInt(MiscellaneousExpenseFieldIndex.StrDescriptionAr), value, True)
			End Set
		End Property

		''' <summary>Gets and sets the StrAccountId field. Mapped on field: MiscellaneousExpense.strAccountId.</summary>
		Public Overridable Property StrAccountId() As String
			Get
				Return CType(Me.GetValue(CInt(MiscellaneousExpenseFieldIndex.StrAccountId), True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(CInt(MiscellaneousExpenseFieldIndex.StrAccountId), value, True)
			End Set
		End Property

		''' <summary>Gets and sets the SintRecVer field. Mapped on field: MiscellaneousExpense.sintRecVer.</summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(Me.GetValue(CInt(MiscellaneousExpenseFieldIndex.SintRecVer), True), Short)
			End Get
			Set(ByVal value As Short)
				Me.SetValue(CInt(MiscellaneousExpenseFieldIndex.SintRecVer), value, True)
			End Set
		End Property

		''' <summary>Gets and sets the DtmDateEntered field. Mapped on field: MiscellaneousExpense.dtmDateEntered.</summary>
		Public Overridable Property DtmDateEntered() As Date
			Get
				Return CType(Me.GetValue(CInt(MiscellaneousExpenseFieldIndex.DtmDateEntered), True), Date)
			End Get
			Set(ByVal value As Date)
				Me.SetValue(CInt(MiscellaneousExpenseFieldIndex.DtmDateEntered), value, True)
			End Set
		End Property

		''' <summary>Gets and sets the StrUserName field. Mapped on field: MiscellaneousExpense.strUserName.</summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(Me.GetValue(CInt(MiscellaneousExpenseFieldIndex.StrUserName), True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(CInt(MiscellaneousExpenseFieldIndex.StrUserName), value, True)
			End Set
		End Property

		''' <summary>Gets and sets the StrTerminalName field. Mapped on field: MiscellaneousExpense.strTerminalName.</summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(Me.GetValue(CInt(MiscellaneousExpenseFieldIndex.StrTerminalName), True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(CInt(MiscellaneousExpenseFieldIndex.StrTerminalName), value, True)
			End Set
		End Property

		''' <summary>Gets and sets the StrVer field. Mapped on field: MiscellaneousExpense.strVer.</summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(Me.GetValue(CInt(MiscellaneousExpenseFieldIndex.StrVer), True), String)
			End Get
			Set(ByVal value As String)
				Me.SetValue(CInt(MiscellaneousExpenseFieldIndex.StrVer), value, True)
			End Set
		End Property


		''' <summary>Retrieves all related entities of type 'MiscellaneousPaymentDetailEntity' using a relation of type '1:n'.</summary>
		''' <remarks>Related Entity: MiscellaneousPaymentDetailCollection</remarks>
		Public Overridable ReadOnly Property MiscellaneousPaymentDetail() As MiscellaneousPaymentDetailCollection
			Get
				Return GetMultiMiscellaneousPaymentDetail(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for MiscellaneousPaymentDetail. When set to true, MiscellaneousPaymentDetail is always refetched from the
		''' persistent storage. When set to false, the data is only fetched the first time MiscellaneousPaymentDetail is accessed.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousPaymentDetail() As Boolean
			Get
				Return _alwaysFetchMiscellaneousPaymentDetail
			End Get
			Set
				_alwaysFetchMiscellaneousPaymentDetail = value
			End Set
		End Property
		
		
		''' <summary>Gets / Sets the lazy loading flag if the property MiscellaneousPaymentDetail already has been fetched. Setting this property to false when MiscellaneousPaymentDetail has been fetched
		''' will clear the MiscellaneousPaymentDetail collection well. Setting this property to true while MiscellaneousPaymentDetail hasn't been fetched disables lazy loading for MiscellaneousPaymentDetail</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousPaymentDetail() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousPaymentDetail
			End Get
			Set
				' The collection is cleared only on a change from True to False. Setting True on a
				' collection that was never fetched leaves it empty and stops lazy loading.
				If _alreadyFetchedMiscellaneousPaymentDetail AndAlso Not value AndAlso (_miscellaneousPaymentDetail IsNot Nothing) Then
					_miscellaneousPaymentDetail.Clear()
				End If
				_alreadyFetchedMiscellaneousPaymentDetail = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'MiscellaneousPaymentEntity' using a relation of type 'm:n' via MiscellaneousPaymentDetail.</summary>
		''' <remarks>Related Entity: MiscellaneousPaymentCollection</remarks>
		Public Overridable ReadOnly Property MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail() As MiscellaneousPaymentCollection
			Get
				Return GetMultiMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail. When set to true, MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail is always refetched from the
		''' persistent storage. When set to false, the data is only fetched the first time MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail is accessed.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail() As Boolean
			Get
				Return _alwaysFetchMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail
			End Get
			Set
				_alwaysFetchMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail = value
			End Set
		End Property
		
		
		''' <summary>Gets / Sets the lazy loading flag if the property MiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail already has been fetched. Setting this property to false when it has been fetched
		''' will clear the collection well. Setting this property to true while it hasn't been fetched disables lazy loading for it</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail
			End Get
			Set
				' As for the detail collection, only a change from True to False clears the
				' collection. Setting True leaves the current contents and stops lazy loading.
				If _alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail AndAlso Not value AndAlso (_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail IsNot Nothing) Then
					_miscellaneousPaymentCollectionViaMiscellaneousPaymentDetail.Clear()
				End If
				_alreadyFetchedMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'AccountEntity', using a relation of type 'm:1'.</summary>
		''' <remarks>Related Entity: AccountEntity</remarks>
		<Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				Return GetSingleAccount(False)
			End Get
			Set
				' While deserializing, the account is attached directly without calling into it,
				' because the graph is still being rebuilt.
				If Me.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					' Outside deserialization, the change goes through the related entity. Nothing
					' asks the current account to unset this entity, and a different instance is
					' asked to set it. The same instance again is a no-op.
					If value Is Nothing Then
						If _account IsNot Nothing Then
							_account.UnsetRelatedEntity(Me, "MiscellaneousExpense")
						End If
					Else
						If _account IsNot value Then
							value.SetRelatedEntity(Me, "MiscellaneousExpense")
						End If
					End If
				End If
			End Set		
		End Property

		''' <summary>Gets / sets the lazy loading flag for Account. When set to true, Account is always refetched from the
		''' persistent storage. When set to false, the data is only fetched the first time Account is accessed.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return _alwaysFetchAccount
			End Get
			Set
				_alwaysFetchAccount = value
			End Set
		End Property
			
		''' <summary>Gets / Sets the lazy loading flag if the property Account already has been fetched. Setting this property to false when Account has been fetched
		''' will set Account to Nothing as well. Setting this property to true while Account hasn't been fetched disables lazy loading for Account</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return _alreadyFetchedAccount
			End Get
			Set
				' Changing the flag from True to False drops the held account directly, without
				' the desync that DesetupSyncAccount performs.
				If _alreadyFetchedAccount AndAlso Not value Then
					_account = Nothing
				End If
				_alreadyFetchedAccount = value
			End Set
		End Property

		''' <summary>Gets / sets a value indicating whether the Account property should return a new instance of the entity instead of Nothing, when the m:1 related entity
		''' was queried but not found in the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return _accountReturnsNewIfNotFound 
			End Get
			Set
				_accountReturnsNewIfNotFound = value
			End Set
		End Property
		
	End Class
End Namespace
