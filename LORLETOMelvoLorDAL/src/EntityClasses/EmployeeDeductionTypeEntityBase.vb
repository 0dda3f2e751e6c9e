Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Collections
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Generic base class used for entity 'EmployeeDeductionTypeEntity'. 
	''' <br /><br />
	''' </summary>
	<Serializable()> _
	Public MustInherit Class EmployeeDeductionTypeEntityBase
		Inherits CommonEntityBase

		Private WithEvents _employeeDeduction As EmployeeDeductionCollection
		Private _alwaysFetchEmployeeDeduction, _alreadyFetchedEmployeeDeduction As Boolean
		Private WithEvents _currencyCollectionViaEmployeeDeduction As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaEmployeeDeduction, _alreadyFetchedCurrencyCollectionViaEmployeeDeduction As Boolean
		Private WithEvents _employeeCollectionViaEmployeeDeduction As EmployeeCollection
		Private _alwaysFetchEmployeeCollectionViaEmployeeDeduction, _alreadyFetchedEmployeeCollectionViaEmployeeDeduction As Boolean
		Private WithEvents _account As AccountEntity
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		''' <summary>
		''' These dictionaries are shared by all instances and are built once by the shared
		''' constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor.</summary>
		Public Sub New()
			MyBase.New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strEmployeeDeductionTypeId">PK value for EmployeeDeductionType which data should be fetched into this EmployeeDeductionType object</param>
		Public Sub New(ByVal strEmployeeDeductionTypeId As String)
			MyBase.New()
			InitClassFetch(strEmployeeDeductionTypeId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strEmployeeDeductionTypeId">PK value for EmployeeDeductionType which data should be fetched into this EmployeeDeductionType object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strEmployeeDeductionTypeId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			InitClassFetch(strEmployeeDeductionTypeId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strEmployeeDeductionTypeId">PK value for EmployeeDeductionType which data should be fetched into this EmployeeDeductionType object</param>
		''' <param name="validator">The custom validator object for this EmployeeDeductionTypeEntity</param>
		Public Sub New(ByVal strEmployeeDeductionTypeId As String, ByVal validator As IValidator)
			MyBase.New()
			InitClassFetch(strEmployeeDeductionTypeId, validator, Nothing)
		End Sub

		''' <summary>CTor</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Every key read here must match a key written in GetObjectData. A missing key makes
			' the SerializationInfo getters throw.
			MyBase.New(info, context)
			_employeeDeduction = CType(info.GetValue("_employeeDeduction", GetType(EmployeeDeductionCollection)), EmployeeDeductionCollection)
			_alwaysFetchEmployeeDeduction = info.GetBoolean("_alwaysFetchEmployeeDeduction")
			_alreadyFetchedEmployeeDeduction = info.GetBoolean("_alreadyFetchedEmployeeDeduction")
			_currencyCollectionViaEmployeeDeduction = CType(info.GetValue("_currencyCollectionViaEmployeeDeduction", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeeDeduction = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeDeduction")
			_alreadyFetchedCurrencyCollectionViaEmployeeDeduction = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeDeduction")
			_employeeCollectionViaEmployeeDeduction = CType(info.GetValue("_employeeCollectionViaEmployeeDeduction", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeeDeduction = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeDeduction")
			_alreadyFetchedEmployeeCollectionViaEmployeeDeduction = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeDeduction")
			_account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			' Event handlers are not serialized, so the AfterSave handler on a restored account is
			' attached again here. An account written as Nothing gets no handler.
			If Not _account Is Nothing Then
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")
			' This runs only after every member is restored, so the fixup sees the complete
			' object.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A change to StrAccountId drops the current account and clears the fetched flag, so
			' the next read of Account fetches using the new key. The FK value just set is kept,
			' because resetFKFields is False.
			Select Case CType(fieldIndex, EmployeeDeductionTypeFieldIndex)
				Case EmployeeDeductionTypeFieldIndex.StrAccountId
					DesetupSyncAccount(True, False)
					_alreadyFetchedAccount = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>inheritance info provider.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After ReadXml an empty collection still counts as not fetched, so the next read
			' queries the database. Any non-empty collection is trusted as loaded.
			_alreadyFetchedEmployeeDeduction = (_employeeDeduction.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeeDeduction = (_currencyCollectionViaEmployeeDeduction.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeeDeduction = (_employeeCollectionViaEmployeeDeduction.Count > 0)
			' An account present in the XML counts as fetched. Without one, the next read of
			' Account tries a lookup.
			_alreadyFetchedAccount = Not (_account Is Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				Case "Account"
					toReturn.Add(Relations.AccountEntityUsingStrAccountId)
				Case "EmployeeDeduction"
					toReturn.Add(Relations.EmployeeDeductionEntityUsingStrEmployeeDeductionTypeId)
				Case "CurrencyCollectionViaEmployeeDeduction"
					toReturn.Add(Relations.EmployeeDeductionEntityUsingStrEmployeeDeductionTypeId, "EmployeeDeductionTypeEntity__", "EmployeeDeduction_", JoinHint.None)
					toReturn.Add(EmployeeDeductionEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeDeduction_", String.Empty, JoinHint.None)
				Case "EmployeeCollectionViaEmployeeDeduction"
					toReturn.Add(Relations.EmployeeDeductionEntityUsingStrEmployeeDeductionTypeId, "EmployeeDeductionTypeEntity__", "EmployeeDeduction_", JoinHint.None)
					toReturn.Add(EmployeeDeductionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeDeduction_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' When the entity is marked for deletion, every related member is written as Nothing,
			' while its flags are still written. The keys must match those read in the
			' deserialization constructor.
			Dim toAdd As IEntity = Nothing
			Dim toAddCollection As IEntityCollection = Nothing
			toAddCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toAddCollection = _employeeDeduction
			End If
			info.AddValue("_employeeDeduction", toAddCollection)
			info.AddValue("_alwaysFetchEmployeeDeduction", _alwaysFetchEmployeeDeduction)
			info.AddValue("_alreadyFetchedEmployeeDeduction", _alreadyFetchedEmployeeDeduction)
			toAddCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toAddCollection = _currencyCollectionViaEmployeeDeduction
			End If
			info.AddValue("_currencyCollectionViaEmployeeDeduction", toAddCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeDeduction", _alwaysFetchCurrencyCollectionViaEmployeeDeduction)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeDeduction", _alreadyFetchedCurrencyCollectionViaEmployeeDeduction)
			toAddCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toAddCollection = _employeeCollectionViaEmployeeDeduction
			End If
			info.AddValue("_employeeCollectionViaEmployeeDeduction", toAddCollection)
			info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeDeduction", _alwaysFetchEmployeeCollectionViaEmployeeDeduction)
			info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeDeduction", _alreadyFetchedEmployeeCollectionViaEmployeeDeduction)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _account
			End If
			info.AddValue("_account", toAdd)
			info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)
			' The base data is written last, after this class's own values.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' Each flag is set before the add. Reading the collection property calls GetMulti with
			' forceFetch False, which would otherwise query the database first.
			Select Case propertyName
				Case "Account"
					_alreadyFetchedAccount = True
					Me.Account = CType(entity, AccountEntity)
				Case "EmployeeDeduction"
					_alreadyFetchedEmployeeDeduction = True
					' A Nothing entity still marks the relation as fetched, leaving the collection
					' as it is.
					If Not entity Is Nothing Then
						Me.EmployeeDeduction.Add(CType(entity, EmployeeDeductionEntity))
					End If
				Case "CurrencyCollectionViaEmployeeDeduction"
					_alreadyFetchedCurrencyCollectionViaEmployeeDeduction = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaEmployeeDeduction.Add(CType(entity, CurrencyEntity))
					End If
				Case "EmployeeCollectionViaEmployeeDeduction"
					_alreadyFetchedEmployeeCollectionViaEmployeeDeduction = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaEmployeeDeduction.Add(CType(entity, EmployeeEntity))
					End If
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Only Account and EmployeeDeduction are synchronised. The two collections reached
			' through EmployeeDeduction are read-only views filled by query.
			Select Case fieldName
				Case "Account"
					SetupSyncAccount(relatedEntity)
				Case "EmployeeDeduction"
					_employeeDeduction.Add(CType(relatedEntity, EmployeeDeductionEntity))
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
					' The FK field is reset here but the account is not signalled back, since this
					' call comes from the account's side.
					DesetupSyncAccount(False, True)
				Case "EmployeeDeduction"
					MyBase.PerformRelatedEntityRemoval(_employeeDeduction, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Only the account is listed. When no account is set, the list is empty.
			If Not _account Is Nothing Then
				toReturn.Add(_account)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only EmployeeDeduction is reported. The currency and employee collections are filled
			' by query through it and are not listed.
			toReturn.Add(_employeeDeduction)
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeDeductionTypeId">PK value for EmployeeDeductionType which data should be fetched into this EmployeeDeductionType object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeDeductionTypeId As String) As Boolean
			Return FetchUsingPK(strEmployeeDeductionTypeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeDeductionTypeId">PK value for EmployeeDeductionType which data should be fetched into this EmployeeDeductionType object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeDeductionTypeId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strEmployeeDeductionTypeId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeDeductionTypeId">PK value for EmployeeDeductionType which data should be fetched into this EmployeeDeductionType object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeDeductionTypeId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strEmployeeDeductionTypeId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeDeductionTypeId">PK value for EmployeeDeductionType which data should be fetched into this EmployeeDeductionType object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeDeductionTypeId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strEmployeeDeductionTypeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the key currently in memory. If StrEmployeeDeductionTypeId was changed,
			' it loads that row instead.
			Return Fetch(Me.StrEmployeeDeductionTypeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeeDeductionTypeFieldIndex) As Boolean
			' This reports whether the field was NULL as read from storage, whatever value it
			' holds now.
			Return CType(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeeDeductionTypeFieldIndex) As Boolean
			' This reports whether the field's current in-memory value is null or not yet set.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New EmployeeDeductionTypeRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'EmployeeDeductionEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'EmployeeDeductionEntity'</returns>
		Public Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean) As EmployeeDeductionCollection
			Return GetMultiEmployeeDeduction(forceFetch, _employeeDeduction.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'EmployeeDeductionEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeDeductionCollection
			Return GetMultiEmployeeDeduction(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'EmployeeDeductionEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of type 'EmployeeDeductionEntity'</returns>
		Public Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeDeductionCollection
			Return GetMultiEmployeeDeduction(forceFetch, _employeeDeduction.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'EmployeeDeductionEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeDeductionCollection
			' The query runs when the collection was never fetched, when the caller forces it, or
			' when AlwaysFetch is set. It never runs while serializing, deserializing or in design
			' mode; in those cases the collection is returned exactly as it is.
			If (Not _alreadyFetchedEmployeeDeduction Or forceFetch Or _alwaysFetchEmployeeDeduction) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' The collection joins this entity's transaction so its query sees the same
				' uncommitted data. The check stops it from being enlisted twice.
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeDeduction.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeDeduction)
				End If
				' A plain fetch keeps items already in the collection, including unsaved
				' additions, and merges the query result into them. A forced fetch clears the
				' collection first. The flag is set back to False afterwards, so any later direct
				' GetMulti on the collection clears as normal.
				_employeeDeduction.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeDeduction.EntityFactoryToUse = entityFactoryToUse
				End If
				' The query is restricted to deductions whose type reference is this entity.
				' Filter, when given, narrows that result further.
				_employeeDeduction.GetMultiManyToOne(Nothing, Nothing, Me, Filter)
				_employeeDeduction.SuppressClearInGetMulti = False
				_alreadyFetchedEmployeeDeduction = True
			End If
			Return _employeeDeduction
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeDeduction'. These settings will be taken into account when the property EmployeeDeduction is requested or GetMultiEmployeeDeduction is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersEmployeeDeduction(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The values take effect on the next query, not on items already loaded. A maximum of
			' 0 means no limit.
			_employeeDeduction.SortClauses = sortClauses
			_employeeDeduction.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'CurrencyEntity'</returns>
		Public Function GetMultiCurrencyCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean) As CurrencyCollection
			Return GetMultiCurrencyCollectionViaEmployeeDeduction(forceFetch, _currencyCollectionViaEmployeeDeduction.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			If (Not _alreadyFetchedCurrencyCollectionViaEmployeeDeduction Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeDeduction) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeDeduction.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaEmployeeDeduction)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The filter compares this entity's key through the alias set in
				' GetRelationsForField. For example, for type id "T1" it returns the currencies of
				' all deductions with type "T1".
				filter.Add(New FieldCompareValuePredicate(EmployeeDeductionTypeFields.StrEmployeeDeductionTypeId, ComparisonOperator.Equal, Me.StrEmployeeDeductionTypeId, "EmployeeDeductionTypeEntity__"))
				_currencyCollectionViaEmployeeDeduction.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_currencyCollectionViaEmployeeDeduction.EntityFactoryToUse = entityFactoryToUse
				End If
				_currencyCollectionViaEmployeeDeduction.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeDeduction"))
				_currencyCollectionViaEmployeeDeduction.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaEmployeeDeduction = True
			End If
			Return _currencyCollectionViaEmployeeDeduction
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeDeduction'. These settings will be taken into account when the property CurrencyCollectionViaEmployeeDeduction is requested or GetMultiCurrencyCollectionViaEmployeeDeduction is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeDeduction(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_currencyCollectionViaEmployeeDeduction.SortClauses = sortClauses
			_currencyCollectionViaEmployeeDeduction.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'EmployeeEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'EmployeeEntity'</returns>
		Public Function GetMultiEmployeeCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean) As EmployeeCollection
			Return GetMultiEmployeeCollectionViaEmployeeDeduction(forceFetch, _employeeCollectionViaEmployeeDeduction.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'EmployeeEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			If (Not _alreadyFetchedEmployeeCollectionViaEmployeeDeduction Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeDeduction) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeDeduction.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeeDeduction)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The filter compares this entity's key through the alias set in
				' GetRelationsForField. For example, for type id "T1" it returns the employees of
				' all deductions with type "T1".
				filter.Add(New FieldCompareValuePredicate(EmployeeDeductionTypeFields.StrEmployeeDeductionTypeId, ComparisonOperator.Equal, Me.StrEmployeeDeductionTypeId, "EmployeeDeductionTypeEntity__"))
				_employeeCollectionViaEmployeeDeduction.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeCollectionViaEmployeeDeduction.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeCollectionViaEmployeeDeduction.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeDeduction"))
				_employeeCollectionViaEmployeeDeduction.SuppressClearInGetMulti = False
				_alreadyFetchedEmployeeCollectionViaEmployeeDeduction = True
			End If
			Return _employeeCollectionViaEmployeeDeduction
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeDeduction'. These settings will be taken into account when the property EmployeeCollectionViaEmployeeDeduction is requested or GetMultiEmployeeCollectionViaEmployeeDeduction is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeDeduction(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_employeeCollectionViaEmployeeDeduction.SortClauses = sortClauses
			_employeeCollectionViaEmployeeDeduction.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount() As AccountEntity
			Return GetSingleAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			If (Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Lazy loading may be refused for this relation, for example depending on the FK
				' value. In that case no query runs and fetchResult stays False.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				Dim newEntity As New AccountEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrAccountId)
				End If
				If fetchResult Then
					' With an active context, the instance already cached there replaces the
					' freshly fetched one, so a context holds one object per account row.
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.Account = newEntity
				Else
					' With the default True, a failed lookup yields an empty new AccountEntity.
					' When lazy loading was skipped, an account already assigned in memory is kept
					' and not replaced.
					If _accountReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _account Is Nothing) Then
							Me.Account = newEntity
						End If
					Else
						Me.Account = Nothing
					End If
				End If
				' This runs after the assignments above and overrides any flag they set. A failed
				' lookup is therefore retried on the next read of Account.
				_alreadyFetchedAccount = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _account
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The collections always exist, but the account may be Nothing and is checked first.
			_employeeDeduction.ActiveContext = MyBase.ActiveContext
			_currencyCollectionViaEmployeeDeduction.ActiveContext = MyBase.ActiveContext
			_employeeCollectionViaEmployeeDeduction.ActiveContext = MyBase.ActiveContext
			If Not _account Is Nothing Then
				_account.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As EmployeeDeductionTypeDAO = CType(CreateDAOInstance(), EmployeeDeductionTypeDAO)
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As EmployeeDeductionTypeDAO = CType(CreateDAOInstance(), EmployeeDeductionTypeDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As EmployeeDeductionTypeDAO = CType(CreateDAOInstance(), EmployeeDeductionTypeDAO)
			' updateRestriction is added to the UPDATE, for example a concurrency check. The
			' result is whatever the DAO reports.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' The entity is marked new before its members are created, so saving it follows the
			' insert path.
			OnInitializing()
			MyBase.Fields = CreateFields()
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDeductionTypeEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The keys equal the relation field names. The value for Account may be Nothing.
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("Account", _account)
			toReturn.Add("EmployeeDeduction", _employeeDeduction)
			toReturn.Add("CurrencyCollectionViaEmployeeDeduction", _currencyCollectionViaEmployeeDeduction)
			toReturn.Add("EmployeeCollectionViaEmployeeDeduction", _employeeCollectionViaEmployeeDeduction)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strEmployeeDeductionTypeId">PK value for EmployeeDeductionType which data should be fetched into this EmployeeDeductionType object</param>
		''' <param name="validator">The validator object for this EmployeeDeductionTypeEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strEmployeeDeductionTypeId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' The members are created before the fields here, the reverse of InitClassEmpty. Both
			' must exist before Fetch runs.
			OnInitializing()
			MyBase.Validator = validator
			InitClassMembers()
			MyBase.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strEmployeeDeductionTypeId, prefetchPathToUse, Nothing, Nothing)
			' When no row matches the key, the entity stays flagged as new. A later save then
			' follows the insert path, not the update path.
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' All three collections are created here and are never Nothing after construction.
			' GetMulti and the SetCollectionParameters methods rely on this without checking.
			_employeeDeduction = New EmployeeDeductionCollection(New EmployeeDeductionEntityFactory())
			' "EmployeeDeductionType" must match the member of EmployeeDeductionEntity that points
			' back to this entity.
			_employeeDeduction.SetContainingEntityInfo(Me, "EmployeeDeductionType")
			_alwaysFetchEmployeeDeduction = False
			_alreadyFetchedEmployeeDeduction = False
			_currencyCollectionViaEmployeeDeduction = New CurrencyCollection(New CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaEmployeeDeduction = False
			_alreadyFetchedCurrencyCollectionViaEmployeeDeduction = False
			_employeeCollectionViaEmployeeDeduction = New EmployeeCollection(New EmployeeEntityFactory())
			_alwaysFetchEmployeeCollectionViaEmployeeDeduction = False
			_alreadyFetchedEmployeeCollectionViaEmployeeDeduction = False
			_account = Nothing
			' By default a failed account lookup returns an empty new entity instead of Nothing.
			_accountReturnsNewIfNotFound = True
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"

		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty dictionary, keyed by the field's property name. The
			' same eleven names appear as properties, with indexes 0 to 10.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeDeductionTypeId", fieldHashtable)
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

#End Region

		''' <summary> Will desetup the sync logic for member _account</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' "EmployeeDeductionType" is the name this entity has on the account's side. It must
			' match the name used in the Account setter. The index array lists the FK field to
			' reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "EmployeeDeductionType", resetFKFields, New Integer() {CInt(EmployeeDeductionTypeFieldIndex.StrAccountId)})
			_account = Nothing
		End Sub


		''' <summary> Will setup the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Linking the account already held is a no-op, which avoids tearing down and
			' rebuilding the same link and its change handler.
			If _account Is relatedEntity Then
				Return
			End If
			' The previous account is detached first, with the signal sent and the FK reset,
			' before the new one is attached.
			DesetupSyncAccount(True, True)
			_account = CType(relatedEntity, AccountEntity)
			Me.PerformSetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {})
		End Sub


		''' <summary> Event handler which will be called when the related entity of type Account is changed internally by the sync mechanism and not by a user.</summary>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No account property change needs handling in this entity.
			Select Case e.PropertyName
				Case Else
					' no action required
			End Select
		End Sub


		''' <summary> Method to fetch an Entity from the database. It either uses the passed prefetchPathToUse object or it will fetch all field objects in this entity.</summary>
		''' <param name="strEmployeeDeductionTypeId">The primary key of the entity to fetch from the persistent storage.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch. If not specified, it will use the standard full prefetch path and load all fields. If you want to use a custom prefetch path or fetch only specific fields, pass the prefetch path or excluded included field list to use to this parameter</param>
		''' <param name="contextToUse">The context to use for the fetch, which can contain a transaction</param>
		''' <param name="excludedIncludedFields">The list of field index objects to exclude from the SELECT, or the fields to include in the SELECT exclusively, depending on the setting of ExcludeIncludeFieldsList.Relation  to entities fetched through a path specified using prefetchPathToUse, to which the filter of excludedIncludedFields doesn't apply</param>
		''' <returns>true if the entity could be found and loaded, false otherwise</returns>
		Private Function Fetch(ByVal strEmployeeDeductionTypeId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim success As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				'Optimization because of PK equality is done before the call to the DAO
				CType(Fields(2), IEntityFieldCore).ForcedCurrentValueWrite(strEmployeeDeductionTypeId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row leaves the state short of Fetched and returns False without
				' throwing. An exception from the DAO still propagates, but the Finally block runs
				' OnFetchComplete first.
				success = (Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
			Return success
		End Function


		''' <summary>Creates a new instance of the DAO class for connecting to the database.</summary>
		''' <returns>Ready to use IDao instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateEmployeeDeductionTypeDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>Ready to use IEntityFactory instance</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New EmployeeDeductionTypeEntityFactory()
		End Function

#Region "Class Property Declarations"


		''' <summary> Gets the EmployeeDeductionTypeRelations object</summary>
		Public Shared ReadOnly Property Relations() As EmployeeDeductionTypeRelations
			Get
				Return New EmployeeDeductionTypeRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeeDeduction' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathEmployeeDeduction() As IPrefetchPathElement
			Get
				' The entity type EmployeeDeductionTypeEntity equals LLBLGenProEntityTypeValue, the
				' type of this entity on the parent side of the path.
				Return New PrefetchPathElement(New EmployeeDeductionCollection(), CType(GetRelationsForField("EmployeeDeduction")(0), IEntityRelation), CInt(EntityType.EmployeeDeductionTypeEntity), CInt(EntityType.EmployeeDeductionEntity), 0, Nothing, Nothing, Nothing, "EmployeeDeduction", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Currency' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeDeduction() As IPrefetchPathElement
			Get
				' Relations returns a new object on every read, so SetAliases here changes only
				' this element's relation and not other users of it.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeDeductionEntityUsingStrEmployeeDeductionTypeId
				' This side gets no alias and the intermediate deduction gets
				' "EmployeeDeduction_". The latter matches the alias used by the relations passed
				' in below.
				intermediateRelation.SetAliases(String.Empty, "EmployeeDeduction_")
				Return New PrefetchPathElement(New CurrencyCollection(), intermediateRelation, CInt(EntityType.EmployeeDeductionTypeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeDeduction"), "CurrencyCollectionViaEmployeeDeduction", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Employee' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeDeduction() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeDeductionEntityUsingStrEmployeeDeductionTypeId
				intermediateRelation.SetAliases(String.Empty, "EmployeeDeduction_")
				Return New PrefetchPathElement(New EmployeeCollection(), intermediateRelation, CInt(EntityType.EmployeeDeductionTypeEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeDeduction"), "EmployeeCollectionViaEmployeeDeduction", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Account' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.EmployeeDeductionTypeEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "EmployeeDeductionTypeEntity"
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of the type of this entity instance. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> The CntId property of the Entity EmployeeDeductionType</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' CntId has no setter, so its value comes only from a fetch.
				Return CInt(GetValue(0, True))
			End Get
		End Property

		''' <summary> The IntFiscalYear property of the Entity EmployeeDeductionType</summary>
		Public Overridable Property IntFiscalYear() As Integer
			Get
				Return CInt(GetValue(1, True))
			End Get
			Set(ByVal value As Integer)
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary> The StrEmployeeDeductionTypeId property of the Entity EmployeeDeductionType</summary>
		Public Overridable Property StrEmployeeDeductionTypeId() As String
			Get
				' The index used here is the one Fetch writes the key into.
				Return CStr(GetValue(2, True))
			End Get
			Set(ByVal value As String)
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionEn property of the Entity EmployeeDeductionType</summary>
		Public Overridable Property StrDescriptionEn() As String
			Get
				Return CStr(GetValue(3, True))
			End Get
			Set(ByVal value As String)
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionAr property of the Entity EmployeeDeductionType</summary>
		Public Overridable Property StrDescriptionAr() As String
			Get
				Return CStr(GetValue(4, True))
			End Get
			Set(ByVal value As String)
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary> The StrAccountId property of the Entity EmployeeDeductionType</summary>
		Public Overridable Property StrAccountId() As String
			Get
				Return CStr(GetValue(5, True))
			End Get
			Set(ByVal value As String)
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary> The SintRecVer property of the Entity EmployeeDeductionType</summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CShort(GetValue(6, True))
			End Get
			Set(ByVal value As Short)
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary> The DtmDateEntered property of the Entity EmployeeDeductionType</summary>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CDate(GetValue(7, True))
			End Get
			Set(ByVal value As DateTime)
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary> The StrUserName property of the Entity EmployeeDeductionType</summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CStr(GetValue(8, True))
			End Get
			Set(ByVal value As String)
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary> The StrTerminalName property of the Entity EmployeeDeductionType</summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CStr(GetValue(9, True))
			End Get
			Set(ByVal value As String)
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary> The StrVer property of the Entity EmployeeDeductionType</summary>
		Public Overridable Property StrVer() As String
			Get
				Return CStr(GetValue(10, True))
			End Get
			Set(ByVal value As String)
				SetValue(10, value, True)
			End Set
		End Property


		''' <summary>Retrieves the related entity of type 'EmployeeDeductionEntity'. Will retrieve using the internal caching/fetch strategy, which means it will use the context's cache if the context is available. If not available, it will fetch the information from the persistent storage</summary>
		''' <returns>A collection with the entities of type 'EmployeeDeductionEntity'</returns>
		Public Overridable ReadOnly Property EmployeeDeduction() As EmployeeDeductionCollection
			Get
				Return GetMultiEmployeeDeduction(False)
			End Get
		End Property

		''' <summary>
		''' While this is True, every read of EmployeeDeduction runs the query again.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeDeduction() As Boolean
			Get
				Return Me._alwaysFetchEmployeeDeduction
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchEmployeeDeduction = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeDeduction() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeDeduction
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False empties the collection so the next read
				' starts clean. Setting it to True leaves the contents untouched.
				If Me._alreadyFetchedEmployeeDeduction AndAlso Not value AndAlso Not Me._employeeDeduction Is Nothing Then
					Me._employeeDeduction.Clear()
				End If
				Me._alreadyFetchedEmployeeDeduction = value
			End Set
		End Property


		''' <summary>Retrieves the related entity of type 'CurrencyCollection'. Will retrieve using the internal caching/fetch strategy, which means it will use the context's cache if the context is available. If not available, it will fetch the information from the persistent storage</summary>
		''' <returns>A collection with the entities of type 'CurrencyEntity'</returns>
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeDeduction() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaEmployeeDeduction(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeeDeduction() As Boolean
			Get
				Return Me._alwaysFetchCurrencyCollectionViaEmployeeDeduction
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchCurrencyCollectionViaEmployeeDeduction = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeeDeduction() As Boolean
			Get
				Return Me._alreadyFetchedCurrencyCollectionViaEmployeeDeduction
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False empties the collection so the next read
				' starts clean. Setting it to True leaves the contents untouched.
				If Me._alreadyFetchedCurrencyCollectionViaEmployeeDeduction AndAlso Not value AndAlso Not Me._currencyCollectionViaEmployeeDeduction Is Nothing Then
					Me._currencyCollectionViaEmployeeDeduction.Clear()
				End If
				Me._alreadyFetchedCurrencyCollectionViaEmployeeDeduction = value
			End Set
		End Property


		''' <summary>Retrieves the related entity of type 'EmployeeCollection'. Will retrieve using the internal caching/fetch strategy, which means it will use the context's cache if the context is available. If not available, it will fetch the information from the persistent storage</summary>
		''' <returns>A collection with the entities of type 'EmployeeEntity'</returns>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeDeduction() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaEmployeeDeduction(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeCollectionViaEmployeeDeduction() As Boolean
			Get
				Return Me._alwaysFetchEmployeeCollectionViaEmployeeDeduction
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchEmployeeCollectionViaEmployeeDeduction = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeeDeduction() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeCollectionViaEmployeeDeduction
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False empties the collection so the next read
				' starts clean. Setting it to True leaves the contents untouched.
				If Me._alreadyFetchedEmployeeCollectionViaEmployeeDeduction AndAlso Not value AndAlso Not Me._employeeCollectionViaEmployeeDeduction Is Nothing Then
					Me._employeeCollectionViaEmployeeDeduction.Clear()
				End If
				Me._alreadyFetchedEmployeeCollectionViaEmployeeDeduction = value
			End Set
		End Property

		''' <summary>Retrieves the related entity of type 'AccountEntity'. Will retrieve using the internal caching/fetch strategy, which means it will use the context's cache if the context is available. If not available, it will fetch the information from the persistent storage</summary>
		''' <returns>AccountEntity</returns>
		<Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				' Reading this property can run a database query, depending on the fetched and
				' AlwaysFetch flags.
				Return GetSingleAccount(False)
			End Get
			Set(ByVal value As AccountEntity)
				' During deserialization the link is made directly, without calling into the
				' account, which may not be fully restored yet.
				If Me.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					' Outside deserialization, the change goes through the account's own Set or
					' UnsetRelatedEntity so both sides stay consistent. Assigning the instance
					' already held does nothing.
					If value Is Nothing Then
						If Not Me._account Is Nothing Then
							Me._account.UnsetRelatedEntity(Me, "EmployeeDeductionType")
						End If
					Else
						If Not Me._account Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeeDeductionType")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>
		''' While this is True, every read of Account runs the lookup again.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return Me._alwaysFetchAccount
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchAccount = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return Me._alreadyFetchedAccount
			End Get
			Set(ByVal value As Boolean)
				' Only the reference is cleared, and only on a change from True to False. The next
				' read of Account fetches again.
				If Me._alreadyFetchedAccount AndAlso Not value Then
					Me._account = Nothing
				End If
				Me._alreadyFetchedAccount = value
			End Set
		End Property

		''' <summary> Property to control if when the related entity is tried to be retrieved (property Account) and it's not found
		''' with the current primary key, that the instance populated that is returned in that property should be empty, ready to save.
		''' If property is false, the property Account will be Null, except when the relation isn't mapped on a PK field. Default: true.</summary>
		<Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return Me._accountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._accountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Gets or sets a value indicating whether this entity is a subtype</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Prefetch path elements in this class pass this same value,
				' EmployeeDeductionTypeEntity. The two must stay equal.
				Return CInt(EntityType.EmployeeDeductionTypeEntity)
			End Get
		End Property

#End Region

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names used in GetRelationsForField,
			''' SetRelatedEntityProperty and GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Account As String = "Account"
			Public Shared ReadOnly EmployeeDeduction As String = "EmployeeDeduction"
			Public Shared ReadOnly CurrencyCollectionViaEmployeeDeduction As String = "CurrencyCollectionViaEmployeeDeduction"
			Public Shared ReadOnly EmployeeCollectionViaEmployeeDeduction As String = "EmployeeCollectionViaEmployeeDeduction"

			''' <summary>
			''' The class holds only shared constants and cannot be instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class


#Region "Custom Entity code"

		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END


#End Region


	End Class
End Namespace
