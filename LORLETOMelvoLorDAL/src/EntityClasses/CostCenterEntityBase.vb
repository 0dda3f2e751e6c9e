Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Data.Common

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the CostCenterEntity class.
	''' </summary>
	<Serializable()>
	Public MustInherit Class CostCenterEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _costCenterAllocation As LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection
		Private _alwaysFetchCostCenterAllocation, _alreadyFetchedCostCenterAllocation As Boolean
		Private WithEvents _accountCollectionViaCostCenterAllocation As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
		Private _alwaysFetchAccountCollectionViaCostCenterAllocation, _alreadyFetchedAccountCollectionViaCostCenterAllocation As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary> CTor</summary>
		Shared Sub New()
			' Runs once per application domain, before the type is first used. The dictionaries it
			' builds are shared by all instances, so a change made through one instance shows in
			' all.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub
		''' <summary> CTor</summary>
		''' <param name="strCostCenterId"></param>
		Public Sub New(ByVal strCostCenterId As String)
			InitClassFetch(strCostCenterId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCostCenterId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strCostCenterId As String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strCostCenterId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCostCenterId"></param>
		''' <param name="validator">The custom validator object for this CostCenterEntity</param>
		Public Sub New(ByVal strCostCenterId As String, ByVal validator As IValidator)
			InitClassFetch(strCostCenterId, validator, Nothing)
		End Sub

		''' <summary> CTor </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' ----- DO NOT PUT CUSTOM CONSTRUCTOR CODE HERE. IT WILL DISAPPEAR AFTER EACH GENERATION, USE A PARTIAL CLASS. -----

			_costCenterAllocation = CType(info.GetValue("_costCenterAllocation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection)
			_alwaysFetchCostCenterAllocation = info.GetBoolean("_alwaysFetchCostCenterAllocation")
			_alreadyFetchedCostCenterAllocation = info.GetBoolean("_alreadyFetchedCostCenterAllocation")

			_accountCollectionViaCostCenterAllocation = CType(info.GetValue("_accountCollectionViaCostCenterAllocation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection)
			_alwaysFetchAccountCollectionViaCostCenterAllocation = info.GetBoolean("_alwaysFetchAccountCollectionViaCostCenterAllocation")
			_alreadyFetchedAccountCollectionViaCostCenterAllocation = info.GetBoolean("_alreadyFetchedAccountCollectionViaCostCenterAllocation")

			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary> Will perform fixups if needed after an FK field has changed </summary>
		''' <param name="fieldIndex">Index of the field which was changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldIndexEnum As CostCenterFieldIndex = CType(fieldIndex, CostCenterFieldIndex)
			' Only Case Else exists: no field of this entity needs its own fixup, so every change
			' goes straight to the base class.
			Select Case fieldIndexEnum
				Case Else
					Exit Select
			End Select

			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)

		End Sub

		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, the flags are derived from the item count. An empty collection
			' counts as not fetched, so the next read of the property queries the database.
			_alreadyFetchedCostCenterAllocation = (Me._costCenterAllocation.Count > 0)
			_alreadyFetchedAccountCollectionViaCostCenterAllocation = (Me._accountCollectionViaCostCenterAllocation.Count > 0)
		End Sub

		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return CostCenterEntityBase.GetRelationsForField(fieldName)
		End Function

		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' An unknown field name returns an empty collection rather than throwing.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "CostCenterAllocation"
					toReturn.Add(Relations.CostCenterAllocationEntityUsingStrCostCenterId)
				Case "AccountCollectionViaCostCenterAllocation"
					' "CostCenterEntity__" aliases this entity and "CostCenterAllocation_" aliases
					' the allocation. The filter in
					' GetMultiAccountCollectionViaCostCenterAllocation and the prefetch path
					' element both depend on these exact alias strings.
					toReturn.Add(Relations.CostCenterAllocationEntityUsingStrCostCenterId, "CostCenterEntity__", "CostCenterAllocation_", JoinHint.None)
					' Account carries no alias because it is the entity fetched into the
					' collection.
					toReturn.Add(CostCenterAllocationEntityBase.Relations.AccountEntityUsingStrAccountId, "CostCenterAllocation_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function

		''' <summary> ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim collectionToAdd As IEntityCollection = Nothing

			' An entity marked for deletion serializes Nothing in place of its related
			' collections. The fetch flags are still written as they are.
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _costCenterAllocation
			End If
			info.AddValue("_costCenterAllocation", collectionToAdd)
			info.AddValue("_alwaysFetchCostCenterAllocation", _alwaysFetchCostCenterAllocation)
			info.AddValue("_alreadyFetchedCostCenterAllocation", _alreadyFetchedCostCenterAllocation)

			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _accountCollectionViaCostCenterAllocation
			End If
			info.AddValue("_accountCollectionViaCostCenterAllocation", collectionToAdd)
			info.AddValue("_alwaysFetchAccountCollectionViaCostCenterAllocation", _alwaysFetchAccountCollectionViaCostCenterAllocation)
			info.AddValue("_alreadyFetchedAccountCollectionViaCostCenterAllocation", _alreadyFetchedAccountCollectionViaCostCenterAllocation)

			' Values are read back by key, so the order of these AddValue calls relative to the
			' base call does not matter.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "CostCenterAllocation"
					' The flag is set before the collection is read through its property. That
					' read then returns the collection as it is, instead of querying the database
					' for every entity a prefetch delivers. With AlwaysFetchCostCenterAllocation
					' on, each read would fetch again.
					_alreadyFetchedCostCenterAllocation = True
					' A Nothing entity still marks the collection as fetched, so an empty prefetch
					' result is not reloaded on the next read.
					If Not entity Is Nothing Then
						Me.CostCenterAllocation.Add(CType(entity, CostCenterAllocationEntity))
					End If
				Case "AccountCollectionViaCostCenterAllocation"
					' Same order as for the allocations: mark the collection fetched first, so the
					' property read below does not start a fetch of its own.
					_alreadyFetchedAccountCollectionViaCostCenterAllocation = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaCostCenterAllocation.Add(CType(entity, AccountEntity))
					End If
			End Select
		End Sub

		''' <summary> Sets the internal parameter related to the fieldname passed to the instance relatedEntity. </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "CostCenterAllocation"
					Me._costCenterAllocation.Add(CType(relatedEntity, CostCenterAllocationEntity))
			End Select
		End Sub

		''' <summary> Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity() </summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "CostCenterAllocation"
					MyBase.PerformRelatedEntityRemoval(Me._costCenterAllocation, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

#If Not CF Then

		''' <summary> Retrieves all related entities having a foreign key to this entity. If deeper traversal was requested through the prefetch path, these entities are fetched as well.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			' Always returns an empty list.
			Return toReturn
		End Function

		''' <summary> Retrieves all related entities this entity has a foreign key to. If deeper traversal was requested through the prefetch path, these entities are fetched as well.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			' Always returns an empty list.
			Return toReturn
		End Function

		''' <summary> Retrieves all related entity collections. If deeper traversal was requested through the prefetch path, these collections are fetched as well </summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()

			toReturn.Add(Me._costCenterAllocation)

			Return toReturn
		End Function

#End If

		''' <summary> Initializes the class for loading the entity's data from persistent storage.</summary>
		''' <param name="strCostCenterId">strCostCenterId</param>
		Public Function FetchUsingPK(ByVal strCostCenterId As String) As Boolean
			Return FetchUsingPK(strCostCenterId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Initializes the class for loading the entity's data from persistent storage.</summary>
		''' <param name="strCostCenterId">strCostCenterId</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Function FetchUsingPK(ByVal strCostCenterId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCostCenterId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Initializes the class for loading the entity's data from persistent storage.</summary>
		''' <param name="strCostCenterId">strCostCenterId</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which can be Nothing</param>
		Public Function FetchUsingPK(ByVal strCostCenterId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' Returns False when no row has this key.
			Return Fetch(strCostCenterId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Initializes the class for loading the entity's data from persistent storage.</summary>
		''' <param name="strCostCenterId">strCostCenterId</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which can be Nothing</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance to skip/include particular fields during fetch</param>
		Public Function FetchUsingPK(ByVal strCostCenterId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCostCenterId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Re-fetches the entity using the current primary key. </summary>
		Public Overloads Overrides Function Refetch() As Boolean
			' Uses the key value currently in the field, so a changed but unsaved key fetches a
			' different row. The related-collection flags are not reset.
			Return Fetch(Me.StrCostCenterId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Tests the original value of the specified field for Null </summary>
		''' <param name="fieldIndex">Index of field to test original value for.</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CostCenterFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Tests the current value of the specified field for Null </summary>
		''' <param name="fieldIndex">Index of field to test current value for.</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CostCenterFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New CostCenterRelations().GetAllRelations()
		End Function

		''' <summary> Retrieves in an CostCenterAllocationCollection all related CostCenterAllocationEntity objects, using the relation the adapter has configured internally.  </summary>
		Public Overloads Function GetMultiCostCenterAllocation(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection
			Return GetMultiCostCenterAllocation(forceFetch, Me._costCenterAllocation.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an CostCenterAllocationCollection all related CostCenterAllocationEntity objects, using the relation the adapter has configured internally.  </summary>
		Public Overloads Function GetMultiCostCenterAllocation(ByVal forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection
			Return GetMultiCostCenterAllocation(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves in an CostCenterAllocationCollection all related CostCenterAllocationEntity objects, using the relation the adapter has configured internally.  </summary>
		''' <remarks>It will execute the related query using the predicate specified</remarks>
		Public Overloads Function GetMultiCostCenterAllocation(ByVal forceFetch As Boolean, Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection
			Return GetMultiCostCenterAllocation(forceFetch, Me._costCenterAllocation.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves in an CostCenterAllocationCollection all related CostCenterAllocationEntity objects, using the relation the adapter has configured internally.  </summary>
		''' <remarks>If empty, no filter is used.</remarks>
		Public Overridable Overloads Function GetMultiCostCenterAllocation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection
			' No database access happens while serializing, deserializing or in design mode; the
			' collection is then returned as it is. forceFetch and AlwaysFetchCostCenterAllocation
			' override the already-fetched flag.
			If (Not _alreadyFetchedCostCenterAllocation Or forceFetch Or _alwaysFetchCostCenterAllocation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins the entity's transaction only once, so the fetch runs
				' inside that transaction.
				If Me.ParticipatesInTransaction AndAlso Not Me._costCenterAllocation.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._costCenterAllocation)
				End If

				' We want all collections to fetch across set transactions.
				' So we will not clear the collection if the collection is already dirty
				Me._costCenterAllocation.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory keeps the factory the collection already has.
				If (Not entityFactoryToUse Is Nothing) Then
					Me._costCenterAllocation.EntityFactoryToUse = entityFactoryToUse

				End If
				' A Nothing filter adds no condition beyond the link to this cost center.
				Me._costCenterAllocation.GetMultiManyToOne(Nothing, Me, Filter)
				' Reset so that later fetches on the same collection clear it as usual.
				Me._costCenterAllocation.SuppressClearInGetMulti = False
				' Set only after the fetch returns. If it throws, the flag stays False and the
				' next read tries again.
				_alreadyFetchedCostCenterAllocation = True
			End If
			Return Me._costCenterAllocation
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CostCenterAllocation' to the long.MaxValue to make sure all entities related will be fetched when using prefetch.</summary>
		Public Overridable Sub SetCollectionParametersCostCenterAllocation(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' Only stores the values on the collection for later fetches; items already loaded
			' stay as they are.
			Me._costCenterAllocation.SortClauses = sortClauses
			Me._costCenterAllocation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in an AccountCollection all related AccountEntity objects, using the relation the adapter has configured internally.  </summary>
		Public Function GetMultiAccountCollectionViaCostCenterAllocation(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			Return GetMultiAccountCollectionViaCostCenterAllocation(forceFetch, _accountCollectionViaCostCenterAllocation.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in an AccountCollection all related AccountEntity objects, using the relation the adapter has configured internally.  </summary>
		Public Overridable Function GetMultiAccountCollectionViaCostCenterAllocation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			' Same guards as in GetMultiCostCenterAllocation.
			If (Not _alreadyFetchedAccountCollectionViaCostCenterAllocation Or forceFetch Or _alwaysFetchAccountCollectionViaCostCenterAllocation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._accountCollectionViaCostCenterAllocation.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._accountCollectionViaCostCenterAllocation)
				End If

				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the start side of the relation built in
				' GetRelationsForField, or the predicate names a table the query does not join. It
				' compares against the current StrCostCenterId, so an unsaved change to the key
				' changes which accounts come back.
				filter.Add(New FieldCompareValuePredicate(CostCenterFields.StrCostCenterId, ComparisonOperator.Equal, Me.StrCostCenterId, "CostCenterEntity__"))


				' We want all collections to fetch across set transactions.
				' So we will not clear the collection if the collection is already dirty
				_accountCollectionViaCostCenterAllocation.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_accountCollectionViaCostCenterAllocation.EntityFactoryToUse = entityFactoryToUse
				End If

				' Unlike the allocation fetch, this one reaches the accounts by joining through
				' the allocations, using the relations from GetRelationsForField.
				_accountCollectionViaCostCenterAllocation.GetMulti(filter, GetRelationsForField("AccountCollectionViaCostCenterAllocation"))
				_accountCollectionViaCostCenterAllocation.SuppressClearInGetMulti = False

				' Set only after GetMulti returns, so a failed fetch is retried on the next read.
				_alreadyFetchedAccountCollectionViaCostCenterAllocation = True
			End If
			Return _accountCollectionViaCostCenterAllocation
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AccountCollectionViaCostCenterAllocation' to the long.MaxValue to make sure all entities related will be fetched when using prefetch.</summary>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaCostCenterAllocation(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' Only stores the values on the collection for later fetches; items already loaded
			' stay as they are.
			Me._accountCollectionViaCostCenterAllocation.SortClauses = sortClauses
			Me._accountCollectionViaCostCenterAllocation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Checks whether the internals contain an Active Context and if so we add it to the Context object of all the sub entities if not already present</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Entities fetched into either collection then belong to the same context as this
			' entity.
			Me._costCenterAllocation.ActiveContext = Me.ActiveContext
			Me._accountCollectionViaCostCenterAllocation.ActiveContext = Me.ActiveContext
		End Sub

		''' <summary> Saves the CostCenterEntity to the database</summary>
		Protected Overrides Function InsertEntity() As Boolean
			' A new DAO is created on every call, and the entity's current transaction is passed
			' through to it.
			Dim dao As CostCenterDAO = DirectCast(Me.CreateDAOInstance(), CostCenterDAO)

			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Saves the CostCenterEntity to the database</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CostCenterDAO = DirectCast(Me.CreateDAOInstance(), CostCenterDAO)

			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function


		''' <summary> Saves the CostCenterEntity to the database</summary>
		''' <param name="updateRestriction">The predicate to use as the 'update restriction', which limits which rows are updated, based on TypedEntity type predicates</param>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CostCenterDAO = DirectCast(Me.CreateDAOInstance(), CostCenterDAO)

			' Only rows for which the restriction holds are updated; the DAO's result is returned
			' unchanged.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()

			Me.Fields = CreateFields()
			' A Save on a new entity inserts a row.
			Me.IsNew = True

			' A Nothing validator is allowed; the parameterless constructor and the keyed
			' constructors without a validator pass Nothing.
			MyBase.Validator = validatorToUse

			InitClassMembers()

			OnInitialized()
		End Sub

		''' <summary> Creates the Fields object related to this entity.</summary>
		''' <returns>IEntityFields instance with the field list of this entity.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CostCenterEntity)
		End Function

#If Not CF Then
		''' <summary> Creates a new Transaction object </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>
		''' Creates a new Type Default Value Provider
		''' </summary>
		''' <returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
#End If

		''' <summary> Gets a dictionary of objects which are related to this entity. Only related entities which are fetched are included.
		''' The key of the dictionary is the MemberName, with as value the referenced entity object.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()

			toReturn.Add("CostCenterAllocation", _costCenterAllocation)

			toReturn.Add("AccountCollectionViaCostCenterAllocation", _accountCollectionViaCostCenterAllocation)

			Return toReturn

		End Function

		''' <summary> Initializes the class for loading the entity's data from persistent storage.</summary>
		''' <param name="strCostCenterId"></param>
		''' <param name="validatorToUse">The custom validator object for this CostCenterEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strCostCenterId As String, ByVal validatorToUse As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validatorToUse
			' The collections must exist before Fetch runs, because a prefetch path fills them
			' through SetRelatedEntityProperty during that fetch.
			InitClassMembers()

			Me.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strCostCenterId, prefetchPathToUse, Nothing, Nothing)
			' When no row matches the key, the entity stays new, so a later Save inserts a row
			' instead of updating one.
			Me.IsNew = Not wasSuccesful

			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			_costCenterAllocation = New LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection(New CostCenterAllocationEntityFactory())
			_costCenterAllocation.SetContainingEntityInfo(Me, "CostCenter")
			_alwaysFetchCostCenterAllocation = False
			_alreadyFetchedCostCenterAllocation = False
			_accountCollectionViaCostCenterAllocation = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(New AccountEntityFactory())
			_alwaysFetchAccountCollectionViaCostCenterAllocation = False
			_alreadyFetchedAccountCollectionViaCostCenterAllocation = False

			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' The type-level dictionary is left empty here.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			' One empty dictionary per field, keyed by the field's property name. Add throws on a
			' repeated name, so each field appears only once.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCostCenterId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntIndent", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrParentCostCenterId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnMain", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnActive", fieldHashtable)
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


		''' <summary> Initializes the class for loading the entity's data from persistent storage.</summary>
		Private Function Fetch(ByVal strCostCenterId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim fetchResult As Boolean = False
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()

				' FetchExisting receives no key argument, so the key has to be in this entity's
				' fields before the DAO call. This overwrites whatever key the entity held before.
				Me.Fields(CInt(CostCenterFieldIndex.StrCostCenterId)).ForcedCurrentValueWrite(strCostCenterId)

				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success is judged by the field state, not by an exception. A key with no
				' matching row returns False.
				fetchResult = (Me.Fields.State = EntityState.Fetched)
			Finally
				' Runs even when the DAO throws; the exception still reaches the caller and no
				' result is returned.
				OnFetchComplete()
			End Try
			Return fetchResult
		End Function


		''' <summary> Creates a new instance of the DAO class for this entity, and returns the DAO as an IDao instance. </summary>
		''' <returns>Ready to use IDao instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCostCenterDAO()
		End Function


#If Not CF Then

		''' <summary> Creates a new instance of the factory related to this entity</summary>
		''' <returns>Ready to use IEntityFactory instance</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CostCenterEntityFactory()
		End Function

#End If

		''' <summary> Returns a new instance of the relations class for this entity. </summary>
		Public Shared ReadOnly Property Relations() As CostCenterRelations
			Get
				' Returns a new instance on every access.
				Return New CostCenterRelations()
			End Get
		End Property


#Region "Custom Property Hashtable"
		''' <summary> Returns the hashtable with the custom properties for this Entity Class. Public Static property</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

#End Region

		''' <summary> Creates a new instance of the PrefetchPathElement used to fetch the 'CostCenterAllocation'.</summary>
		Public Shared ReadOnly Property PrefetchPathCostCenterAllocation() As IPrefetchPathElement
			Get
				' Takes the single relation GetRelationsForField returns for
				' "CostCenterAllocation". If that case name changes, the collection comes back
				' empty and index 0 throws.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection(), CType(GetRelationsForField("CostCenterAllocation")(0), IEntityRelation), CInt(EntityType.CostCenterEntity), CInt(EntityType.CostCenterAllocationEntity), 0, Nothing, Nothing, Nothing, "CostCenterAllocation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Creates a new instance of the PrefetchPathElement used to fetch the 'AccountCollectionViaCostCenterAllocation'.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaCostCenterAllocation() As IPrefetchPathElement
			Get
				Dim relationToAccount As IEntityRelation = Relations.CostCenterAllocationEntityUsingStrCostCenterId
				' The start side stays unaliased. The end side gets "CostCenterAllocation_", the
				' same alias the relations from GetRelationsForField join on.
				relationToAccount.SetAliases(String.Empty, "CostCenterAllocation_")
				' CostCenterEntity is the entity type LLBLGenProEntityTypeValue returns for this entity.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(), relationToAccount, CInt(EntityType.CostCenterEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaCostCenterAllocation"), "AccountCollectionViaCostCenterAllocation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary>The LLBLGenProEntityName property returns the name of the entity in the LLBLGen Pro project. This name is equal to the .NET name except for customer adjusted entities.</summary>
		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CostCenterEntity"
			End Get
		End Property

		''' <summary>Returns the hashtable with custom properties for this Entity object</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with custom entity field related properties for this Entity object</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with custom entity field related properties for this Entity object</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> The CntId property of the Entity CostCenter<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				Return CInt(GetValue(CostCenterFieldIndex.CntId, True))
			End Get
		End Property

		''' <summary> The IntFiscalYear property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property IntFiscalYear() As Integer
			Get
				Return CInt(GetValue(CostCenterFieldIndex.IntFiscalYear, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.IntFiscalYear, value, True)
			End Set
		End Property

		''' <summary> The StrCostCenterId property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property StrCostCenterId() As String
			Get
				Return CStr(GetValue(CostCenterFieldIndex.StrCostCenterId, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.StrCostCenterId, value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionEn property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property StrDescriptionEn() As String
			Get
				Return CStr(GetValue(CostCenterFieldIndex.StrDescriptionEn, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.StrDescriptionEn, value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionAr property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property StrDescriptionAr() As String
			Get
				Return CStr(GetValue(CostCenterFieldIndex.StrDescriptionAr, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.StrDescriptionAr, value, True)
			End Set
		End Property

		''' <summary> The IntIndent property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property IntIndent() As Integer
			Get
				Return CInt(GetValue(CostCenterFieldIndex.IntIndent, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.IntIndent, value, True)
			End Set
		End Property

		''' <summary> The StrParentCostCenterId property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property StrParentCostCenterId() As String
			Get
				Return CStr(GetValue(CostCenterFieldIndex.StrParentCostCenterId, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.StrParentCostCenterId, value, True)
			End Set
		End Property

		''' <summary> The BlnMain property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property BlnMain() As Boolean
			Get
				Return CBool(GetValue(CostCenterFieldIndex.BlnMain, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.BlnMain, value, True)
			End Set
		End Property

		''' <summary> The BlnActive property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property BlnActive() As Boolean
			Get
				Return CBool(GetValue(CostCenterFieldIndex.BlnActive, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.BlnActive, value, True)
			End Set
		End Property

		''' <summary> The SintRecVer property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CShort(GetValue(CostCenterFieldIndex.SintRecVer, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary> The DtmDateEntered property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CDate(GetValue(CostCenterFieldIndex.DtmDateEntered, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary> The StrUserName property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CStr(GetValue(CostCenterFieldIndex.StrUserName, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary> The StrTerminalName property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CStr(GetValue(CostCenterFieldIndex.StrTerminalName, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary> The StrVer property of the Entity CostCenter<br/><br/></summary>
		Public Overridable Property StrVer() As String
			Get
				Return CStr(GetValue(CostCenterFieldIndex.StrVer, True))
			End Get
			Set
				SetValue(CostCenterFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary> Gets the CostCenterAllocationCollection object which was fetched by this entity and which is related to this entity. If it wasn't fetched yet, it will return an empty collection.</summary>
		Public Overridable ReadOnly Property CostCenterAllocation() As LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection
			Get
				' Reading this property can query the database; GetMultiCostCenterAllocation
				' decides when.
				Return GetMultiCostCenterAllocation(False)
			End Get
		End Property

		''' <summary>
		''' When True, every read of CostCenterAllocation queries the database again.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCostCenterAllocation() As Boolean
			Get
				Return Me._alwaysFetchCostCenterAllocation
			End Get
			Set
				Me._alwaysFetchCostCenterAllocation = value
			End Set
		End Property


		''' <summary>Returns an indication if the related entities referenced by the CostCenterAllocation collection is alraedy fetched.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCostCenterAllocation() As Boolean
			Get
				Return Me._alreadyFetchedCostCenterAllocation
			End Get
			Set(ByVal value As Boolean)
				' Switching the flag from True to False empties the collection, so the next read
				' reloads it. Setting it to True fetches nothing.
				If Me._alreadyFetchedCostCenterAllocation AndAlso Not value AndAlso (Not Me._costCenterAllocation Is Nothing) Then
					Me._costCenterAllocation.Clear()
				End If

				Me._alreadyFetchedCostCenterAllocation = value
			End Set
		End Property


		''' <summary> Gets the AccountCollection collection related to this entity through AccountCollectionViaCostCenterAllocation. If the collection wasn't fetched yet, it will return an empty collection.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaCostCenterAllocation() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			Get
				' Reading this property can query the database;
				' GetMultiAccountCollectionViaCostCenterAllocation decides when.
				Return GetMultiAccountCollectionViaCostCenterAllocation(False)
			End Get
		End Property

		''' <summary>
		''' When True, every read of AccountCollectionViaCostCenterAllocation queries the database
		''' again.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaCostCenterAllocation() As Boolean
			Get
				Return Me._alwaysFetchAccountCollectionViaCostCenterAllocation
			End Get
			Set
				Me._alwaysFetchAccountCollectionViaCostCenterAllocation = value
			End Set
		End Property


		''' <summary>Returns an indication if the related entities referenced by the AccountCollectionViaCostCenterAllocation collection is alraedy fetched.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaCostCenterAllocation() As Boolean
			Get
				Return Me._alreadyFetchedAccountCollectionViaCostCenterAllocation
			End Get
			Set(ByVal value As Boolean)
				' Same rule for the account collection: going from True to False clears it, and
				' setting True fetches nothing.
				If Me._alreadyFetchedAccountCollectionViaCostCenterAllocation AndAlso Not value AndAlso (Not Me._accountCollectionViaCostCenterAllocation Is Nothing) Then
					Me._accountCollectionViaCostCenterAllocation.Clear()
				End If

				Me._alreadyFetchedAccountCollectionViaCostCenterAllocation = value
			End Set
		End Property


		''' <summary>Gets the type of the hierarchy this entity is in. The type of the hierarchy defines what type of inheritance this is, and which entity is the root of the hierarchy.</summary>
		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns true if this entity is a subtype, false otherwise.</summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the numeric value of the entity's type, if the enclosing project has a type definition for this entity.</summary>
		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.CostCenterEntity)
			End Get
		End Property


		''' <summary>Member names class for this entity. Can be used for exclude fields lists or sort expressions for example and is a convenient way to specify member names usable runtime.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name CostCenterAllocation</summary>
			Public Shared ReadOnly CostCenterAllocation As String = "CostCenterAllocation"
			''' <summary>Member name AccountCollectionViaCostCenterAllocation</summary>
			Public Shared ReadOnly AccountCollectionViaCostCenterAllocation As String = "AccountCollectionViaCostCenterAllocation"

			''' <summary>
			''' Private, so the class serves only as a holder for the shared name constants.
			''' </summary>
			Private Sub New()
				' /no instances
			End Sub
		End Class

	End Class
End Namespace
