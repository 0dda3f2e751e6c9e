Option Strict Off
Option Explicit On
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'MiscellaneousRevenueDetail'.<br/><br/>
	''' </summary>
	<System.Serializable()> _
	Public MustInherit Class MiscellaneousRevenueDetailEntityBase
		Inherits CommonEntityBase
		
#Region "Class Member Declarations"
		Private WithEvents _miscellaneousIncome As MiscellaneousIncomeEntity
		Private _alwaysFetchMiscellaneousIncome, _alreadyFetchedMiscellaneousIncome, _miscellaneousIncomeReturnsNewIfNotFound As Boolean
		Private WithEvents _miscellaneousRevenue As MiscellaneousRevenueEntity
		Private _alwaysFetchMiscellaneousRevenue, _alreadyFetchedMiscellaneousRevenue, _miscellaneousRevenueReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()

		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32)
			' Constructing with a key queries the database at once. Check IsNew afterwards to know
			' whether the row existed.
			Me.InitClassFetch(strMiscellaneousRevenueId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			Me.InitClassFetch(strMiscellaneousRevenueId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="validator">The custom validator object for this MiscellaneousRevenueDetailEntity</param>
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			Me.InitClassFetch(strMiscellaneousRevenueId, intLineNo, validator, Nothing)
		End Sub
		
		''' <summary> CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Key names must match those written in GetObjectData exactly. The AfterSave handler
			' is attached again because event subscriptions are not restored by deserialization
			' here.
			_miscellaneousIncome = CType(info.GetValue("_miscellaneousIncome", GetType(MiscellaneousIncomeEntity)), MiscellaneousIncomeEntity)
			If Not _miscellaneousIncome Is Nothing Then
				AddHandler _miscellaneousIncome.AfterSave, AddressOf OnEntityAfterSave
			End If
			_miscellaneousIncomeReturnsNewIfNotFound = info.GetBoolean("_miscellaneousIncomeReturnsNewIfNotFound")
			_alwaysFetchMiscellaneousIncome = info.GetBoolean("_alwaysFetchMiscellaneousIncome")
			_alreadyFetchedMiscellaneousIncome = info.GetBoolean("_alreadyFetchedMiscellaneousIncome")
			_miscellaneousRevenue = CType(info.GetValue("_miscellaneousRevenue", GetType(MiscellaneousRevenueEntity)), MiscellaneousRevenueEntity)
			If Not _miscellaneousRevenue Is Nothing Then
				AddHandler _miscellaneousRevenue.AfterSave, AddressOf OnEntityAfterSave
			End If
			_miscellaneousRevenueReturnsNewIfNotFound = info.GetBoolean("_miscellaneousRevenueReturnsNewIfNotFound")
			_alwaysFetchMiscellaneousRevenue = info.GetBoolean("_alwaysFetchMiscellaneousRevenue")
			_alreadyFetchedMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedMiscellaneousRevenue")
			' Runs last, after all related members and flags are restored.
			MyBase.FixupDeserialization(LORLETO.MelvoLor.DAL.HelperClasses.FieldInfoProviderSingleton.GetInstance(), LORLETO.MelvoLor.DAL.HelperClasses.PersistenceInfoProviderSingleton.GetInstance())
			
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			
		End Sub
		

		''' <summary>Performs the desync setup when a FK field is changed.</summary>
		''' <param name="fieldIndex">The field index.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)

			Select Case fieldIndex
				Case CInt(MiscellaneousRevenueDetailFieldIndex.StrMiscellaneousRevenueId)
					' The FK value has just changed, so the old MiscellaneousRevenue is unlinked
					' and told about it, but the FK fields are not reset, which would wipe the new
					' value. The flag is cleared so the next read fetches the entity for the new
					' key.
					Me.DesetupSyncMiscellaneousRevenue(True, False)
					Me._alreadyFetchedMiscellaneousRevenue = False
				Case CInt(MiscellaneousRevenueDetailFieldIndex.StrMiscellaneousIncomeId)
					' Same as the revenue case: unlink without resetting StrMiscellaneousIncomeId,
					' then force a fetch on the next read.
					Me.DesetupSyncMiscellaneousIncome(True, False)
					Me._alreadyFetchedMiscellaneousIncome = False
				Case Else
					' Only the two FK fields need unlinking here; any other field goes to the base
					' class.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
			
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Post read XML fixups so related entities are properly set.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a related entity that came with the XML counts as fetched so it
			' is not reloaded; an absent one is fetched lazily on first read.
			Me._alreadyFetchedMiscellaneousIncome = (Not Me._miscellaneousIncome Is Nothing)
			Me._alreadyFetchedMiscellaneousRevenue = (Not Me._miscellaneousRevenue Is Nothing)

		End Sub

		''' <summary> Gets the relations collection for a field which is of type EntityRelation.</summary>
		''' <param name="fieldName">The field name</param>
		''' <returns>The relations collection for the field.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return MiscellaneousRevenueDetailEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary> Gets the relations collection for a field which is of type EntityRelation.</summary>
		''' <param name="fieldName">The field name</param>
		''' <returns>The relations collection for the field.</returns>
		Public Overloads Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Names outside the two cases return an empty collection, not an error. The names must
			' match MemberNames and the field names used in SetRelatedEntity.
			Select Case fieldName
				Case "MiscellaneousIncome"
					toReturn.Add(MiscellaneousRevenueDetailEntity.Relations.MiscellaneousIncomeEntityUsingStrMiscellaneousIncomeId)
				Case "MiscellaneousRevenue"
					toReturn.Add(MiscellaneousRevenueDetailEntity.Relations.MiscellaneousRevenueEntityUsingStrMiscellaneousRevenueId)
			End Select
			Return toReturn
		End Function


#If Not CF Then
		''' <summary>Method which will construct the data structure with all meta-data on the members of this entity and related entities.</summary>
		''' <remarks>Used by code which uses reflection over the members of the object. Also used for (de)serialization. </remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim entityToSerialize As SD.LLBLGen.Pro.ORMSupportClasses.IEntity
			Dim collectionToSerialize As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection
			collectionToSerialize = Nothing
			entityToSerialize = Nothing

			' Reset before each relation so one relation's value never leaks into the next key.
			entityToSerialize = Nothing
			' A deleted entity serializes both related entities as Nothing. The flags are still
			' written, because the deserialization constructor reads every key and
			' SerializationInfo throws on a missing one.
			If Not Me.MarkedForDeletion Then
				entityToSerialize = _miscellaneousIncome
			End If
			info.AddValue("_miscellaneousIncome", entityToSerialize)
			info.AddValue("_miscellaneousIncomeReturnsNewIfNotFound", _miscellaneousIncomeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchMiscellaneousIncome", _alwaysFetchMiscellaneousIncome)
			info.AddValue("_alreadyFetchedMiscellaneousIncome", _alreadyFetchedMiscellaneousIncome)
			entityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				entityToSerialize = _miscellaneousRevenue
			End If
			info.AddValue("_miscellaneousRevenue", entityToSerialize)
			info.AddValue("_miscellaneousRevenueReturnsNewIfNotFound", _miscellaneousRevenueReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchMiscellaneousRevenue", _alwaysFetchMiscellaneousRevenue)
			info.AddValue("_alreadyFetchedMiscellaneousRevenue", _alreadyFetchedMiscellaneousRevenue)

			MyBase.GetObjectData(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfoEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
#End If

		''' <summary>Sets the related entity property to the entity specified. Used by the DataAccessAdapter with prefetch path fetches.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Select Case propertyName
				Case "MiscellaneousIncome"
					' The flag is set before the assignment so it is already True when the link is
					' set up and passed to PerformSetupSyncRelatedEntity.
					Me._alreadyFetchedMiscellaneousIncome = True
					Me.MiscellaneousIncome = CType(entity, MiscellaneousIncomeEntity)
				Case "MiscellaneousRevenue"
					Me._alreadyFetchedMiscellaneousRevenue = True
					Me.MiscellaneousRevenue = CType(entity, MiscellaneousRevenueEntity)
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. Used by the DataAccessAdapter with related entity fetches.</summary>
		''' <param name="fieldName">Name of the field mapped onto the related entity.</param>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "MiscellaneousIncome"
					SetupSyncMiscellaneousIncome(relatedEntity)
				Case "MiscellaneousRevenue"
					SetupSyncMiscellaneousRevenue(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified. Used by the DataAccessAdapter and entities</summary>
		''' <param name="relatedEntity">Entity which is currently set on fieldName, to unset.</param>
		''' <param name="fieldName">Name of the field mapped onto the related entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "MiscellaneousIncome"
					' The related entity started this unlink, so it is not signalled back (False),
					' which keeps the two sides from calling each other in a loop. The FK field is
					' reset (True).
					DesetupSyncMiscellaneousIncome(False, True)
				Case "MiscellaneousRevenue"
					DesetupSyncMiscellaneousRevenue(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entities where this entity has a relation to. These entities should be persisted before this entity.</summary>
		''' <returns>List with references to the entities this entity depends on.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()

			Return toReturn
		End Function

		''' <summary>Gets a list of all entities where this entity has a relation to. These entities have a depending relationship on this entity, their persistence depends on this entity.</summary>
		''' <returns>List with references to the entities that depend on this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()

			' Only relations that are set are returned; Nothing references are skipped.
			If Not Me._miscellaneousIncome Is Nothing Then
				toReturn.Add(Me._miscellaneousIncome)
			End If
			If Not Me._miscellaneousRevenue Is Nothing Then
				toReturn.Add(Me._miscellaneousRevenue)
			End If

			Return toReturn
		End Function


		''' <summary>Gets a list of all entity collections where this entity has a relation to.</summary>
		''' <returns>List with references to the entity collections this entity has a relation to.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()

			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32) As Boolean
			Return Me.FetchUsingPK(strMiscellaneousRevenueId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strMiscellaneousRevenueId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
			Return Fetch(strMiscellaneousRevenueId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludedFields object to use for the exclusion or inclusion of fields.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strMiscellaneousRevenueId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the key properties as they are now, so a key changed in memory fetches that
			' other row.
			Return Fetch(Me.StrMiscellaneousRevenueId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests the original value of a field for null</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As MiscellaneousRevenueDetailFieldIndex) As Boolean
			' Reads the field's IsNull flag. TestCurrentFieldValueForNull checks the current
			' value, which may have been set since the fetch.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Tests the current value of a field for null</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As MiscellaneousRevenueDetailFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the MiscellaneousRevenueDetailEntity as a list with relation objects</summary>
		''' <returns>List with all relations of this entity. Also recursive relations are in it.</returns>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New MiscellaneousRevenueDetailRelations().GetAllRelations()
		End Function


		''' <summary> Retrieves the related entity of type 'MiscellaneousIncomeEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'MiscellaneousIncomeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleMiscellaneousIncome() As MiscellaneousIncomeEntity
			Return GetSingleMiscellaneousIncome(False)
		End Function

		''' <summary> Retrieves the related entity of type 'MiscellaneousIncomeEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">Optional boolean which, when set to true, discards any already fetched version and will always result in a new fetch of the related entity. Default: false</param>
		''' <returns>A fetched entity of type 'MiscellaneousIncomeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleMiscellaneousIncome(ByVal forceFetch As Boolean) As MiscellaneousIncomeEntity
			' Reading the MiscellaneousIncome property runs this method, so a plain property read
			' can query the database. It fetches when the entity was not fetched yet, when
			' forceFetch or AlwaysFetchMiscellaneousIncome is set, and never while serializing,
			' deserializing or in design mode.
			If ( (Not _alreadyFetchedMiscellaneousIncome) Or forceFetch Or _alwaysFetchMiscellaneousIncome) AndAlso (Not Me.IsSerializing AndAlso Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				Dim shouldFetch As Boolean
				Dim relatedEntityRelationToFetch As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = MiscellaneousRevenueDetailEntity.Relations.MiscellaneousIncomeEntityUsingStrMiscellaneousIncomeId
				Dim shouldDoLazyLoadingCheck As Boolean = Me.CheckIfLazyLoadingShouldOccur(relatedEntityRelationToFetch)
				Dim relatedEntityToFetch As New MiscellaneousIncomeEntity()
				' The blank entity joins this entity's transaction so its fetch runs inside the
				' same transaction as this entity.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(relatedEntityToFetch)
				End If
				shouldFetch = False
				
				If (shouldDoLazyLoadingCheck) Then
					shouldFetch = relatedEntityToFetch.FetchUsingPK(Me.StrMiscellaneousIncomeId)
				End If
				
				If shouldFetch Then
					If Not Me.ActiveContext Is Nothing Then
						' Context.Get gives back the instance the active context already tracks
						' for the same key, so one in-memory object stands for each
						' MiscellaneousIncome row within that context.
						relatedEntityToFetch = CType(Me.ActiveContext.Get(CType(relatedEntityToFetch, IEntity)), MiscellaneousIncomeEntity)
					End If
					Me.MiscellaneousIncome = relatedEntityToFetch
				Else
					If (_miscellaneousIncomeReturnsNewIfNotFound) Then
						' A missing related row yields a new empty entity when
						' ReturnsNewIfNotFound is True, the default from InitClassMembers. If lazy
						' loading was skipped and an entity is already set in memory, that entity
						' is kept, not replaced.
						If (shouldDoLazyLoadingCheck OrElse (Not shouldDoLazyLoadingCheck AndAlso Me._miscellaneousIncome Is Nothing)) Then
							Me.MiscellaneousIncome = relatedEntityToFetch
						End If
					Else
						Me.MiscellaneousIncome = Nothing
					End If
				End If
				' Left False when nothing was fetched, including when a placeholder was assigned,
				' so the next read tries the database again.
				_alreadyFetchedMiscellaneousIncome = shouldFetch
				If Me.ParticipatesInTransaction AndAlso (Not shouldFetch) Then
					Me.Transaction.Remove(relatedEntityToFetch) ' remove so we don't get stale info
				End If
			End If
			Return _miscellaneousIncome
		End Function

		''' <summary> Retrieves the related entity of type 'MiscellaneousRevenueEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'MiscellaneousRevenueEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleMiscellaneousRevenue() As MiscellaneousRevenueEntity
			Return GetSingleMiscellaneousRevenue(False)
		End Function

		''' <summary> Retrieves the related entity of type 'MiscellaneousRevenueEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">Optional boolean which, when set to true, discards any already fetched version and will always result in a new fetch of the related entity. Default: false</param>
		''' <returns>A fetched entity of type 'MiscellaneousRevenueEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleMiscellaneousRevenue(ByVal forceFetch As Boolean) As MiscellaneousRevenueEntity
			' Same flow as GetSingleMiscellaneousIncome, keyed on StrMiscellaneousRevenueId.
			' Reading MiscellaneousRevenue can also query the database.
			If ( (Not _alreadyFetchedMiscellaneousRevenue) Or forceFetch Or _alwaysFetchMiscellaneousRevenue) AndAlso (Not Me.IsSerializing AndAlso Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				Dim shouldFetch As Boolean
				Dim relatedEntityRelationToFetch As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = MiscellaneousRevenueDetailEntity.Relations.MiscellaneousRevenueEntityUsingStrMiscellaneousRevenueId
				Dim shouldDoLazyLoadingCheck As Boolean = Me.CheckIfLazyLoadingShouldOccur(relatedEntityRelationToFetch)
				Dim relatedEntityToFetch As New MiscellaneousRevenueEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(relatedEntityToFetch)
				End If
				shouldFetch = False
				
				If (shouldDoLazyLoadingCheck) Then
					shouldFetch = relatedEntityToFetch.FetchUsingPK(Me.StrMiscellaneousRevenueId)
				End If
				
				If shouldFetch Then
					If Not Me.ActiveContext Is Nothing Then
						relatedEntityToFetch = CType(Me.ActiveContext.Get(CType(relatedEntityToFetch, IEntity)), MiscellaneousRevenueEntity)
					End If
					Me.MiscellaneousRevenue = relatedEntityToFetch
				Else
					If (_miscellaneousRevenueReturnsNewIfNotFound) Then
						' An in-memory MiscellaneousRevenue set earlier survives when lazy loading
						' is skipped; a placeholder is only assigned when nothing is set.
						If (shouldDoLazyLoadingCheck OrElse (Not shouldDoLazyLoadingCheck AndAlso Me._miscellaneousRevenue Is Nothing)) Then
							Me.MiscellaneousRevenue = relatedEntityToFetch
						End If
					Else
						Me.MiscellaneousRevenue = Nothing
					End If
				End If
				_alreadyFetchedMiscellaneousRevenue = shouldFetch
				If Me.ParticipatesInTransaction AndAlso (Not shouldFetch) Then
					Me.Transaction.Remove(relatedEntityToFetch) ' remove so we don't get stale info
				End If
			End If
			Return _miscellaneousRevenue
		End Function


		

		''' <summary>Adds entity to the active context, if one is set. </summary>
		Protected Overrides Sub AddInternalsToContext()

			' Passes this entity's context on to the related entities it already holds, so both
			' are tracked by the same context.
			If Not _miscellaneousIncome Is Nothing Then
				Me._miscellaneousIncome.ActiveContext = Me.ActiveContext
			End If
			If Not _miscellaneousRevenue Is Nothing Then
				Me._miscellaneousRevenue.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Saves the entity to the persistent storage using an INSERT query</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' CType throws InvalidCastException if an override of CreateDAOInstance returns
			' anything other than a MiscellaneousRevenueDetailDAO.
			Dim dao As MiscellaneousRevenueDetailDAO = CType(Me.CreateDAOInstance(), MiscellaneousRevenueDetailDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Saves the entity to the persistent storage using an UPDATE query</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As MiscellaneousRevenueDetailDAO = CType(Me.CreateDAOInstance(), MiscellaneousRevenueDetailDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Saves the entity to the persistent storage using an UPDATE query with the predicate expression passed in as a parameter.</summary>
		''' <param name="updateRestriction">Predicate expression for the UPDATE query.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
			Dim dao As MiscellaneousRevenueDetailDAO = CType(Me.CreateDAOInstance(), MiscellaneousRevenueDetailDAO)
			' The update is limited to rows that also match updateRestriction; the result is
			' passed back from the DAO as is.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			OnInitializing()
			' Fields must exist before InitClassMembers runs its hooks, and IsNew marks the entity
			' for INSERT on save.
			Me.Fields = CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()

			OnInitialized()
		End Sub
		
		''' <summary>Initializes the Fields collection</summary>
		''' <returns>Ready to use IEntityFields implementation.</returns>
		Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			Return LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousRevenueDetailEntity)
		End Function

		''' <summary>Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>A new transaction object.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates a new TypeDefaultValue provider instance to use </summary>
		''' <returns>A new  SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue instance to use</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
		End Function
		
		''' <summary>
		''' Gets the related entities of this entity, keyed by member name.
		''' </summary>
		''' <returns>Dictionary with the related entities of this entity</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			Dim toReturn As Generic.Dictionary(Of String, Object) = New Generic.Dictionary(Of String, Object)()
			' Unset relations are included with a Nothing value, so both keys are always present.
			toReturn.Add("MiscellaneousIncome", _miscellaneousIncome)
			toReturn.Add("MiscellaneousRevenue", _miscellaneousRevenue)

			Return toReturn
		End Function

		''' <summary>Initializes the class during construction with a fetch.</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="validator">The custom validator object for this MiscellaneousRevenueDetailEntity</param>
		Protected Overridable Sub InitClassFetch(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' Here members are set up before Fields is created, and the fetch comes after both.
			InitClassMembers()
			Me.Fields = CreateFields()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim wasSuccesful As Boolean = Fetch(strMiscellaneousRevenueId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' A missing row does not throw. The entity comes back as new, holding the key values
			' passed in.
			Me.IsNew = (Not wasSuccesful)

			OnInitialized()
		End Sub


		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_miscellaneousIncome = Nothing
			' True by default, so reading MiscellaneousIncome returns an empty entity, not
			' Nothing, when no row is found.
			_miscellaneousIncomeReturnsNewIfNotFound = True
			_alwaysFetchMiscellaneousIncome = False
			_alreadyFetchedMiscellaneousIncome = False

			_miscellaneousRevenue = Nothing
			' True by default, so reading MiscellaneousRevenue returns an empty entity, not
			' Nothing, when no row is found.
			_miscellaneousRevenueReturnsNewIfNotFound = True
			_alwaysFetchMiscellaneousRevenue = False
			_alreadyFetchedMiscellaneousRevenue = False
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub
		
	
		''' <summary>Initializes all HashTables used for the Custom Property functionality.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Shared by all instances and filled once by the static constructor. Every per-field
			' dictionary starts empty, and keys are the field property names.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMiscellaneousRevenueId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMiscellaneousIncomeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDetail", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
		End Sub
		
		''' <summary> Removes the sync logic for member _miscellaneousIncome</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncMiscellaneousIncome(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' A new delegate is built on each call. .NET removes a handler whose target and method
			' match, so this unhooks the handler added in SetupSync.
			Me.PerformDesetupSyncRelatedEntity( _miscellaneousIncome, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnMiscellaneousIncomePropertyChanged), "MiscellaneousIncome", MiscellaneousRevenueDetailEntity.Relations.MiscellaneousIncomeEntityUsingStrMiscellaneousIncomeId, True, signalRelatedEntity, "MiscellaneousRevenueDetail", resetFKFields, New Integer() { CInt(MiscellaneousRevenueDetailFieldIndex.StrMiscellaneousIncomeId) } )		
			_miscellaneousIncome = Nothing
		End Sub
		
		''' <summary> setups the sync logic for member _miscellaneousIncome</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncMiscellaneousIncome(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' The same instance returns early. Going on would run DesetupSync with resetFKFields
			' True and clear StrMiscellaneousIncomeId before relinking.
			If _miscellaneousIncome Is relatedEntity Then
				Return
			End If
			' The old link is removed, with signal and FK reset, before the new entity is stored,
			' so the old entity stops feeding events into this one.
			DesetupSyncMiscellaneousIncome(True, True)
			_miscellaneousIncome = CType(relatedEntity, MiscellaneousIncomeEntity)
			' Passes _alreadyFetchedMiscellaneousIncome as it stands now, so callers that need it
			' True must set it before linking, as SetRelatedEntityProperty does.
			Me.PerformSetupSyncRelatedEntity( _miscellaneousIncome, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnMiscellaneousIncomePropertyChanged), "MiscellaneousIncome", MiscellaneousRevenueDetailEntity.Relations.MiscellaneousIncomeEntityUsingStrMiscellaneousIncomeId, True, _alreadyFetchedMiscellaneousIncome, New String() { } )

		End Sub
		
		''' <summary> Handles property changed events of related entity of type 'MiscellaneousIncomeEntity'. These events are propagated to the containing entity for Auditing </summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">property changed event arguments instance</param>
		Private Sub OnMiscellaneousIncomePropertyChanged(ByVal sender As Object,  ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' Changes on the related entity are received but cause no action here.
			Select Case e.PropertyName
				Case Else
					' No action
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _miscellaneousRevenue</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncMiscellaneousRevenue(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _miscellaneousRevenue, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnMiscellaneousRevenuePropertyChanged), "MiscellaneousRevenue", MiscellaneousRevenueDetailEntity.Relations.MiscellaneousRevenueEntityUsingStrMiscellaneousRevenueId, True, signalRelatedEntity, "MiscellaneousRevenueDetail", resetFKFields, New Integer() { CInt(MiscellaneousRevenueDetailFieldIndex.StrMiscellaneousRevenueId) } )		
			_miscellaneousRevenue = Nothing
		End Sub
		
		''' <summary> setups the sync logic for member _miscellaneousRevenue</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncMiscellaneousRevenue(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			If _miscellaneousRevenue Is relatedEntity Then
				Return
			End If
			DesetupSyncMiscellaneousRevenue(True, True)
			_miscellaneousRevenue = CType(relatedEntity, MiscellaneousRevenueEntity)
			Me.PerformSetupSyncRelatedEntity( _miscellaneousRevenue, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnMiscellaneousRevenuePropertyChanged), "MiscellaneousRevenue", MiscellaneousRevenueDetailEntity.Relations.MiscellaneousRevenueEntityUsingStrMiscellaneousRevenueId, True, _alreadyFetchedMiscellaneousRevenue, New String() { } )

		End Sub
		
		''' <summary> Handles property changed events of related entity of type 'MiscellaneousRevenueEntity'. These events are propagated to the containing entity for Auditing </summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">property changed event arguments instance</param>
		Private Sub OnMiscellaneousRevenuePropertyChanged(ByVal sender As Object,  ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No action
			End Select
		End Sub

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, if any. If not needed, specify Nothing</param>
		''' <param name="contextToUse">The context to use for fetching, if any. If not needed, specify Nothing</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludedFields object to use for the exclusion or inclusion of fields.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Private Function Fetch(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START PreFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim success As Boolean = False
			Try
				OnFetch()
				Dim dao As SD.LLBLGen.Pro.ORMSupportClasses.IDao = CreateDAOInstance()
				' The key values are written before the fetch, bypassing SetValue, because
				' FetchExisting reads them from Fields. They stay in Fields even when no row is
				' found.
				Me.Fields(CInt(MiscellaneousRevenueDetailFieldIndex.StrMiscellaneousRevenueId)).ForcedCurrentValueWrite(strMiscellaneousRevenueId)
				Me.Fields(CInt(MiscellaneousRevenueDetailFieldIndex.IntLineNo)).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' __LLBLGENPRO_USER_CODE_REGION_START AfterFetch
				' __LLBLGENPRO_USER_CODE_REGION_END
				success = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				' Runs even when the fetch throws, so every OnFetch is paired with
				' OnFetchComplete.
				OnFetchComplete()
			End Try
			Return success
		End Function


		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Empty DAO instance.</returns>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateMiscellaneousRevenueDetailDAO()
		End Function

		''' <summary>Creates a new instance of the EntityFactory related to this entity</summary>
		''' <returns>Entity factory to create entities of the same type of this entity</returns>
		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
			Return New MiscellaneousRevenueDetailEntityFactory()
		End Function


		''' <summary>Gets an instance of the Relations object for this entity class which contains all relations the entity has with other entities.</summary>
		Public Shared ReadOnly Property Relations() As MiscellaneousRevenueDetailRelations
			Get
				' Returns a new instance on every call, so no state is shared through it.
				Return New MiscellaneousRevenueDetailRelations()
			End Get
		End Property
		
		''' <summary> Gets the custom properties hashtable of this entity</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		

		''' <summary> Returns prefetch path elements from this class that can be used in a Fetch() call. </summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousIncome() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Index (0) relies on GetRelationsForField returning exactly one relation for this
				' name. An unknown name gives an empty collection, and indexing it would throw.
				' The first entity type is the one LLBLGenProEntityTypeValue returns.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New MiscellaneousIncomeCollection(), CType(GetRelationsForField("MiscellaneousIncome")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(EntityType.MiscellaneousRevenueDetailEntity), CInt(EntityType.MiscellaneousIncomeEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousIncome", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Returns prefetch path elements from this class that can be used in a Fetch() call. </summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousRevenue() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Index (0) relies on exactly one relation for "MiscellaneousRevenue"; the first
				' entity type is the one LLBLGenProEntityTypeValue returns.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New MiscellaneousRevenueCollection(), CType(GetRelationsForField("MiscellaneousRevenue")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(EntityType.MiscellaneousRevenueDetailEntity), CInt(EntityType.MiscellaneousRevenueEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		<System.ComponentModel.Browsable(False), XmlIgnore()> Public Overrides ReadOnly Property LLBLGenProEntityName() As System.String
			Get
				Return "MiscellaneousRevenueDetailEntity"
			End Get
		End Property

		<System.ComponentModel.Browsable(False), XmlIgnore()> Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property
		
		''' <summary>
		''' Gets the custom properties for the fields of this entity.
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Gets the custom properties for the fields of this entity.
		''' </summary>
		<System.ComponentModel.Browsable(False), XmlIgnore()> Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property


		''' <summary>The CntId property of the Entity MiscellaneousRevenueDetail<br/><br/> </summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				 ' Read-only here; there is no setter for CntId.
				 Return CType(Me.GetValue(MiscellaneousRevenueDetailFieldIndex.CntId, True), System.Int32)
			End Get
		End Property

		''' <summary>The StrMiscellaneousRevenueId property of the Entity MiscellaneousRevenueDetail<br/><br/> </summary>
		Public Overridable Property StrMiscellaneousRevenueId() As System.String
			Get
				 Return CType(Me.GetValue(MiscellaneousRevenueDetailFieldIndex.StrMiscellaneousRevenueId, True), System.String)
			End Get
			Set(value As System.String)
				Me.SetValue(MiscellaneousRevenueDetailFieldIndex.StrMiscellaneousRevenueId, value, True)
			End Set
		End Property

		''' <summary>The IntLineNo property of the Entity MiscellaneousRevenueDetail<br/><br/> </summary>
		Public Overridable Property IntLineNo() As System.Int32
			Get
				 ' This getter returns a plain Int32, so use TestCurrentFieldValueForNull to tell
				 ' a null field apart from a value.
				 Return CType(Me.GetValue(MiscellaneousRevenueDetailFieldIndex.IntLineNo, True), System.Int32)
			End Get
			Set(value As System.Int32)
				Me.SetValue(MiscellaneousRevenueDetailFieldIndex.IntLineNo, value, True)
			End Set
		End Property

		''' <summary>The StrMiscellaneousIncomeId property of the Entity MiscellaneousRevenueDetail<br/><br/> </summary>
		Public Overridable Property StrMiscellaneousIncomeId() As System.String
			Get
				 Return CType(Me.GetValue(MiscellaneousRevenueDetailFieldIndex.StrMiscellaneousIncomeId, True), System.String)
			End Get
			Set(value As System.String)
				Me.SetValue(MiscellaneousRevenueDetailFieldIndex.StrMiscellaneousIncomeId, value, True)
			End Set
		End Property

		''' <summary>The IntSort property of the Entity MiscellaneousRevenueDetail<br/><br/> </summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				 Return CType(Me.GetValue(MiscellaneousRevenueDetailFieldIndex.IntSort, True), System.Int32)
			End Get
			Set(value As System.Int32)
				Me.SetValue(MiscellaneousRevenueDetailFieldIndex.IntSort, value, True)
			End Set
		End Property

		''' <summary>The StrDetail property of the Entity MiscellaneousRevenueDetail<br/><br/> </summary>
		Public Overridable Property StrDetail() As System.String
			Get
				 Return CType(Me.GetValue(MiscellaneousRevenueDetailFieldIndex.StrDetail, True), System.String)
			End Get
			Set(value As System.String)
				Me.SetValue(MiscellaneousRevenueDetailFieldIndex.StrDetail, value, True)
			End Set
		End Property

		''' <summary>The DecAmount property of the Entity MiscellaneousRevenueDetail<br/><br/> </summary>
		Public Overridable Property DecAmount() As System.Double
			Get
				 ' A Double holds binary fractions, so amounts such as 0.1 are not stored exactly
				 ' and sums can drift by tiny amounts.
				 Return CType(Me.GetValue(MiscellaneousRevenueDetailFieldIndex.DecAmount, True), System.Double)
			End Get
			Set(value As System.Double)
				Me.SetValue(MiscellaneousRevenueDetailFieldIndex.DecAmount, value, True)
			End Set
		End Property

		''' <summary>The DecAmountRate property of the Entity MiscellaneousRevenueDetail<br/><br/> </summary>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				 ' A Double like DecAmount; compare rate values with a tolerance, not with
				 ' equality.
				 Return CType(Me.GetValue(MiscellaneousRevenueDetailFieldIndex.DecAmountRate, True), System.Double)
			End Get
			Set(value As System.Double)
				Me.SetValue(MiscellaneousRevenueDetailFieldIndex.DecAmountRate, value, True)
			End Set
		End Property


		


		''' <summary>Gets / sets related entity of type 'MiscellaneousIncomeEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.<br/></summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property MiscellaneousIncome() As MiscellaneousIncomeEntity
			Get
				Return Me.GetSingleMiscellaneousIncome(False)
			End Get
			Set(value As MiscellaneousIncomeEntity)
				' While deserializing, the link is made directly on this side only. Otherwise the
				' field is not assigned here: the change goes through the related entity's
				' SetRelatedEntity or UnsetRelatedEntity under the name
				' MiscellaneousRevenueDetail.
				If Me.IsDeserializing Then
					Me.SetupSyncMiscellaneousIncome(value)
				Else
					If value Is Nothing Then
						If Not _miscellaneousIncome Is Nothing Then
							_miscellaneousIncome.UnsetRelatedEntity(Me, "MiscellaneousRevenueDetail")
						End If
					Else
						' Assigning the instance already held does nothing.
						If _miscellaneousIncome IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousRevenueDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'MiscellaneousIncomeEntity'. When set to true, MiscellaneousIncome is always refetched from the database instead of using an already fetched related entity. Only active when related entity is not Nothing</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousIncome() As Boolean
			Get
				Return _alwaysFetchMiscellaneousIncome
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchMiscellaneousIncome = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'MiscellaneousIncomeEntity'. Is true if MiscellaneousIncome was already fetched</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousIncome() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousIncome
			End Get
			Set(value As Boolean)
				' Switching from True to False drops the cached reference directly, without
				' unlinking or touching the FK field, so the next read refetches. Setting True
				' loads nothing.
				If _alreadyFetchedMiscellaneousIncome AndAlso Not value Then
					_miscellaneousIncome = Nothing
				End If
				_alreadyFetchedMiscellaneousIncome = value
			End Set
		End Property


		''' <summary>Gets / sets whether the related entity of type 'MiscellaneousIncomeEntity' should create a new instance of that entity as related entity if no related entity was found in the database or in memory. Otherwise the property will be set to Nothing</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property MiscellaneousIncomeReturnsNewIfNotFound() As Boolean
			Get
				Return _miscellaneousIncomeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_miscellaneousIncomeReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'MiscellaneousRevenueEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.<br/></summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property MiscellaneousRevenue() As MiscellaneousRevenueEntity
			Get
				Return Me.GetSingleMiscellaneousRevenue(False)
			End Get
			Set(value As MiscellaneousRevenueEntity)
				' Same split as MiscellaneousIncome: direct link during deserialization, otherwise
				' routed through the related entity.
				If Me.IsDeserializing Then
					Me.SetupSyncMiscellaneousRevenue(value)
				Else
					If value Is Nothing Then
						If Not _miscellaneousRevenue Is Nothing Then
							_miscellaneousRevenue.UnsetRelatedEntity(Me, "MiscellaneousRevenueDetail")
						End If
					Else
						If _miscellaneousRevenue IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousRevenueDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'MiscellaneousRevenueEntity'. When set to true, MiscellaneousRevenue is always refetched from the database instead of using an already fetched related entity. Only active when related entity is not Nothing</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'MiscellaneousRevenueEntity'. Is true if MiscellaneousRevenue was already fetched</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousRevenue
			End Get
			Set(value As Boolean)
				' True-to-False drops the cached MiscellaneousRevenue reference so the next read
				' refetches; setting True loads nothing.
				If _alreadyFetchedMiscellaneousRevenue AndAlso Not value Then
					_miscellaneousRevenue = Nothing
				End If
				_alreadyFetchedMiscellaneousRevenue = value
			End Set
		End Property


		''' <summary>Gets / sets whether the related entity of type 'MiscellaneousRevenueEntity' should create a new instance of that entity as related entity if no related entity was found in the database or in memory. Otherwise the property will be set to Nothing</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property MiscellaneousRevenueReturnsNewIfNotFound() As Boolean
			Get
				Return _miscellaneousRevenueReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_miscellaneousRevenueReturnsNewIfNotFound = value
			End Set
		End Property



		<System.ComponentModel.Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		<System.ComponentModel.Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The same value is passed first to both prefetch path elements above.
				Return CInt(EntityType.MiscellaneousRevenueDetailEntity)
			End Get
		End Property


		''' <summary> Names of the related members of this entity. </summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Each value matches a key of GetRelatedData and a case of SetRelatedEntityProperty.
			''' </summary>
			Public Shared ReadOnly MiscellaneousIncome As String = "MiscellaneousIncome"
			Public Shared ReadOnly MiscellaneousRevenue As String = "MiscellaneousRevenue"
			''' <summary>
			''' Private so the class serves only as a holder of shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class	
	End Class

End Namespace
