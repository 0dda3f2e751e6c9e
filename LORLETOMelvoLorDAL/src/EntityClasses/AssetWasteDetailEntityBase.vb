Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Base class for the AssetWasteDetailEntity class which is mapped onto the 'AssetWasteDetail' table.</summary>
	<Serializable()> _
	Public MustInherit Class AssetWasteDetailEntityBase
		Inherits CommonEntityBase
#Region "Class Member Declarations"
		''' <summary>
		''' These members are declared WithEvents so that the related entity's events can be handled
		''' while it is linked.
		''' </summary>
		Private WithEvents _asset As AssetEntity
		''' <summary>
		''' These flags control lazy loading of the asset: always refetch, loaded already, and
		''' whether a miss returns an empty entity.
		''' </summary>
		Private _alwaysFetchAsset, _alreadyFetchedAsset, _assetReturnsNewIfNotFound As Boolean
		Private WithEvents _assetWaste As AssetWasteEntity
		Private _alwaysFetchAssetWaste, _alreadyFetchedAssetWaste, _assetWasteReturnsNewIfNotFound As Boolean
#End Region
		
		''' <summary>
		''' The dictionaries are shared by every instance and filled once by the static constructor.
		''' Changing them affects all AssetWasteDetail entities.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the Select cases in SetRelatedEntityProperty,
			''' SetRelatedEntity, UnsetRelatedEntity and GetRelationsForField.
			''' </summary>
			Public Shared ReadOnly Asset As String = "Asset"
			Public Shared ReadOnly AssetWaste As String = "AssetWaste"

			Private Sub New()
			End Sub
		End Class

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' This runs once, before the first instance of this class or a derived class is
			' created.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strAssetWasteId">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="intLineNo">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		Public Sub New(ByVal strAssetWasteId As String, ByVal intLineNo As Integer)
			Me.InitClassFetch(strAssetWasteId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strAssetWasteId">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="intLineNo">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		Public Sub New(ByVal strAssetWasteId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strAssetWasteId, intLineNo, Nothing, prefetchPathToUse)
		End Sub
			
		''' <summary>CTor</summary>
		''' <param name="strAssetWasteId">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="intLineNo">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="validator">The custom validator object for this AssetWasteDetailEntity</param>
		Public Sub New(ByVal strAssetWasteId As String, ByVal intLineNo As Integer, ByVal validator As IValidator)
			Me.InitClassFetch(strAssetWasteId, intLineNo, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info as SerializationInfo, ByVal context as StreamingContext)
			MyBase.New(info, context)
		
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			' ----- ADDED CODE FOR FIXUP DESERIALIZATION ( FIXUP ) - DO NOT REMOVE THIS LINE. ------- 
			Me._asset = CType(info.GetValue("_asset", GetType(AssetEntity)), AssetEntity)
			if (Not Me._asset Is Nothing) Then
				' The AfterSave handler is attached again to the restored asset, so that saving it
				' still reaches OnEntityAfterSave.
				AddHandler Me._asset.AfterSave, AddressOf OnEntityAfterSave
			end if
			Me._assetReturnsNewIfNotFound = info.GetBoolean("_assetReturnsNewIfNotFound")
			Me._alwaysFetchAsset = info.GetBoolean("_alwaysFetchAsset")
			Me._alreadyFetchedAsset = info.GetBoolean("_alreadyFetchedAsset")

			Me._assetWaste = CType(info.GetValue("_assetWaste", GetType(AssetWasteEntity)), AssetWasteEntity)
			if (Not Me._assetWaste Is Nothing) Then
				' The AfterSave handler is attached again to the restored header.
				AddHandler Me._assetWaste.AfterSave, AddressOf OnEntityAfterSave
			end if
			Me._assetWasteReturnsNewIfNotFound = info.GetBoolean("_assetWasteReturnsNewIfNotFound")
			Me._alwaysFetchAssetWaste = info.GetBoolean("_alwaysFetchAssetWaste")
			Me._alreadyFetchedAssetWaste = info.GetBoolean("_alreadyFetchedAssetWaste")

			' This runs only after every related member and flag has been read back.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' ----- END ADDED CODE FOR FIXUP DESERIALIZATION ( FIXUP ) - DO NOT REMOVE THIS LINE. ------- 

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructorEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Performs a desync setup of a FK field change. It will desync the entity object referenced by the FK field.</summary>
		''' <param name="fieldIndex">Fieldindex of the field which FK value is changed.</param>
		Protected  Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case fieldIndex
				Case AssetWasteDetailFieldIndex.StrAssetWasteId
					' The FK value was changed on purpose, so the old header is dropped without
					' resetting that FK field, and the header side is signalled. Clearing the flag
					' makes the next read load the header for the new key.
					DesetupSyncAssetWaste(True, False)
					Me._alreadyFetchedAssetWaste = False
				Case AssetWasteDetailFieldIndex.StrAssetId
					' This has the same rule for the asset link: the new StrAssetId value is kept,
					' and the next Asset read loads the matching asset.
					DesetupSyncAsset(True, False)
					Me._alreadyFetchedAsset = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		
		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance</returns>
		Protected  Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, any related object that is present counts as fetched, so the
			' getter does not replace it with a lazy load.
			_alreadyFetchedAsset = (Not (Me._asset) Is Nothing)
			_alreadyFetchedAssetWaste = (Not (Me._assetWaste) Is Nothing)
		End Sub

		''' <summary>Gets the relations of this entity with other entity classes.</summary>
		''' <returns>Relations object</returns>
         Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
             Return AssetWasteDetailEntity.GetRelationsForField(fieldName)
         End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
         Dim toReturn As RelationCollection = New RelationCollection()
		
			Select Case fieldName
				Case "Asset"
					toReturn.Add(Relations.AssetEntityUsingStrAssetId)
				Case "AssetWaste"
					toReturn.Add(Relations.AssetWasteEntityUsingStrAssetWasteId)
				' An unknown field name returns an empty collection, not an error.
				Case Else
			End Select
			Return toReturn
         End Function


#Region "ISerializable Members"
		' __LLBLGENPRO_USER_CODE_REGION_START Serializer Selector
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary>Serializes this entity object using the custom serializer, falling back to the binary default serializer. </summary>
		''' <param name="info">Serialization info object to add serialized data to.</param>
		''' <param name="context">Streaming context (not used, supply any value or an empty streaming context object)</param>
		''' <remarks>This method will be called by .NET's serialization mechanism if you use this class in a binary serialization setting</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)

			Dim relatedEntity As IEntity
			relatedEntity = Nothing
			' A line marked for deletion writes Nothing for its related entities, while the three
			' flags are still written. Key names here must match those read in the deserialization
			' constructor.
			If Not Me.MarkedForDeletion Then
				relatedEntity = Me._asset
			End If
			info.AddValue("_asset", relatedEntity)
			
			info.AddValue("_assetReturnsNewIfNotFound", Me._assetReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAsset", Me._alwaysFetchAsset)
			info.AddValue("_alreadyFetchedAsset", Me._alreadyFetchedAsset)
			relatedEntity = Nothing
			' The same rule applies to the header link: it is omitted when the line is marked for
			' deletion.
			If Not Me.MarkedForDeletion Then
				relatedEntity = Me._assetWaste
			End If
			info.AddValue("_assetWaste", relatedEntity)
			
			info.AddValue("_assetWasteReturnsNewIfNotFound", Me._assetWasteReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAssetWaste", Me._alwaysFetchAssetWaste)
			info.AddValue("_alreadyFetchedAssetWaste", Me._alreadyFetchedAssetWaste)

			MyBase.GetObjectData(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END
			
		End Sub
#End Region
			
		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Asset"
					' The flag is set before the assignment so that the sync setup receives the
					' link as already fetched and the getter does not query it again.
					Me._alreadyFetchedAsset = True
					Me.Asset = CType(entity, AssetEntity)
				Case "AssetWaste"
					' The flag comes first so that the prefetched header counts as loaded when the
					' sync setup runs.
					Me._alreadyFetchedAssetWaste = True
					Me.AssetWaste = CType(entity, AssetWasteEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>
		''' <param name="fieldName">Name of the field which holds the relation.</param>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Asset"
					SetupSyncAsset(relatedEntity)
				Case "AssetWaste"
					SetupSyncAssetWaste(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity</param>
		''' <param name="fieldName">Name of the field which holds the relation.</param>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Asset"
					' The call comes from the asset side, so it is not signalled back, which would
					' loop. StrAssetId is reset because the link is being removed.
					DesetupSyncAsset(False, True)
				Case "AssetWaste"
					' The header side started this change, so it is not signalled back, and
					' StrAssetWasteId is reset.
					DesetupSyncAssetWaste(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
         ' No entity holds an FK to this line, so this list is always empty.
         Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
         Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			' The asset and the header hold the keys that this line's FK fields point at, so they
			' are reported as entities this line depends on.
			If Not Me._asset Is Nothing Then
				toReturn.Add(Me._asset)
			End If
			If Not Me._assetWaste Is Nothing Then
				toReturn.Add(Me._assetWaste)
			End If
			Return toReturn
		End Function

		''' <summary>Returns a list of all member variables which represent collections of entities</summary>
		''' <returns>A list of Member variables.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
         ' This entity has no collection members, so the list is always empty.
         Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()

			Return toReturn
		End Function


		''' <summary>Retrieves the entity using a persistence path, with no sorting, without a page limit and using the encapsulated transaction object, if set.</summary>
		''' <param name="strAssetWasteId">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="intLineNo">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public  Function FetchUsingPK(ByVal strAssetWasteId As String, ByVal intLineNo As Integer) As Boolean
			Return Me.FetchUsingPK(strAssetWasteId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a persistence path, with no sorting, without a page limit and using the encapsulated transaction object, if set.</summary>
		''' <param name="strAssetWasteId">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="intLineNo">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public  Function FetchUsingPK(ByVal strAssetWasteId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strAssetWasteId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a persistence path, with no sorting, without a page limit, using the context to retrieve / refetch the elements.</summary>
		''' <param name="strAssetWasteId">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="intLineNo">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for retrieval / refetch of the entity</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public  Function FetchUsingPK(ByVal strAssetWasteId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Me.Fetch(strAssetWasteId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function
			
		''' <summary>Retrieves the entity using given a persistence path, with no sorting, without a page limit, using the context to retrieve / refetch the elements..</summary>
		''' <param name="strAssetWasteId">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="intLineNo">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for retrieval / refetch of the entity</param>
		''' <param name="excludedIncludedFields">The list containing the fields to include or exclude in/from the fetch. If not used, the overload not having this parameter is called</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public  Function FetchUsingPK(ByVal strAssetWasteId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strAssetWasteId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage. </summary>
		''' <returns>True if refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' The current key property values are used. If StrAssetWasteId or IntLineNo changed
			' since the last fetch, the row for the new key is loaded.
			Return Me.Fetch(Me.StrAssetWasteId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Determines whether the field of the fieldIndex specified has a value.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was changed.</param>
		''' <returns>True if the field corresponding to the field index specified is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As AssetWasteDetailFieldIndex) As Boolean
			' This reads the field's IsNull flag rather than the current value.
			' TestCurrentFieldValueForNull below checks the current value.
			Return CType(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function
		
		''' <summary>Determines whether the current value of the field of the fieldIndex specified is NULL.</summary>
		''' <param name="fieldIndex">Index of the field to test.</param>
		''' <returns>True if the current value of the field corresponding to the field index specified is NULL, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As AssetWasteDetailFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>A list of all relations of this entity.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New AssetWasteDetailRelations().GetAllRelations()
		End Function

		#Region "Custom Methods View"
		''' <summary>Retrieves the related entity of type 'AssetEntity', using a relation of type 'n:1'.</summary>
		''' <returns>A fetched entity of type 'AssetEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAsset() As AssetEntity
			Return GetSingleAsset(False)
		End Function

		''' <summary>Retrieves only the related entity of type 'AssetEntity', optionally forcing a refetch.</summary>
		''' <param name="forceFetch">When set to true, it will discard any previously loaded version of the related entity and refetch it from the persistent storage</param>
		Public Overridable Function GetSingleAsset(ByVal forceFetch As Boolean) As AssetEntity
			' Lazy loading is suppressed while serializing, deserializing or in design mode, so
			' those paths never query the database through this getter.
			If ( (Not Me._alreadyFetchedAsset) OR forceFetch OR _alwaysFetchAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' When this returns False, no query is run, success stays False, and the code
				' below treats the result as not found.
				Dim shouldCheckForNull As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AssetEntityUsingStrAssetId)
				Dim newEntity As AssetEntity = new AssetEntity()
				' The empty entity is enlisted first so that its fetch runs inside the same
				' transaction as this line.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

			    Dim success As Boolean = False
			    If shouldCheckForNull Then
			        success = newEntity.FetchUsingPK(Me.StrAssetId)
			    End If
				If success then
					If Not Me.ActiveContext Is Nothing Then
						' The instance the context already holds for this asset is used, so that
						' one object per row exists within that context.
						newEntity = CType(Me.ActiveContext.Get(newEntity), AssetEntity)
					End If
					Me.Asset = newEntity
				Else
					If _assetReturnsNewIfNotFound
					    ' OrElse binds looser than AndAlso, so this reads "a fetch was tried, or
					    ' (none was tried and no asset is set)". After a failed query the link
					    ' becomes an empty entity. When no query ran, an asset already set in
					    ' memory is kept.
					    If shouldCheckForNull OrElse Not shouldCheckForNull AndAlso (Me._asset Is Nothing) Then
							Me.Asset = newEntity
						End If
					Else
						' With ReturnsNewIfNotFound off, a failed or skipped fetch clears the link
						' to Nothing, and the asset side is told to unset this line.
						Me.Asset = Nothing
					End If
				End If
				' Only a real fetch marks the link as loaded. After a miss, or after a skipped
				' query, the next read tries the database again.
				Me._alreadyFetchedAsset = success
				' A placeholder that was not fetched is taken out of the transaction again, so an
				' unfetched object is not left enlisted.
				If Me.ParticipatesInTransaction AndAlso Not success Then
				    Me.Transaction.Remove(newEntity)
				End If
			End If
			' The result may be Nothing, an empty placeholder, or the fetched asset.
			Return Me._asset
		End Function

		''' <summary>Retrieves the related entity of type 'AssetWasteEntity', using a relation of type 'n:1'.</summary>
		''' <returns>A fetched entity of type 'AssetWasteEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAssetWaste() As AssetWasteEntity
			Return GetSingleAssetWaste(False)
		End Function

		''' <summary>Retrieves only the related entity of type 'AssetWasteEntity', optionally forcing a refetch.</summary>
		''' <param name="forceFetch">When set to true, it will discard any previously loaded version of the related entity and refetch it from the persistent storage</param>
		Public Overridable Function GetSingleAssetWaste(ByVal forceFetch As Boolean) As AssetWasteEntity
			If ( (Not Me._alreadyFetchedAssetWaste) OR forceFetch OR _alwaysFetchAssetWaste) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldCheckForNull As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AssetWasteEntityUsingStrAssetWasteId)
				Dim newEntity As AssetWasteEntity = new AssetWasteEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

			    Dim success As Boolean = False
			    If shouldCheckForNull Then
			        success = newEntity.FetchUsingPK(Me.StrAssetWasteId)
			    End If
				If success then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), AssetWasteEntity)
					End If
					Me.AssetWaste = newEntity
				Else
					If _assetWasteReturnsNewIfNotFound
					    ' This has the same rule as for Asset: after a failed query the header
					    ' becomes an empty entity, and when no query ran, an existing header is
					    ' kept.
					    If shouldCheckForNull OrElse Not shouldCheckForNull AndAlso (Me._assetWaste Is Nothing) Then
							Me.AssetWaste = newEntity
						End If
					Else
						Me.AssetWaste = Nothing
					End If
				End If
				' Only a real fetch marks the header as loaded, so a miss is retried on the next
				' read.
				Me._alreadyFetchedAssetWaste = success
				If Me.ParticipatesInTransaction AndAlso Not success Then
				    Me.Transaction.Remove(newEntity)
				End If
			End If
			' The result may be Nothing, an empty placeholder, or the fetched header.
			Return Me._assetWaste
		End Function

		#End Region

		Protected Overrides Sub AddInternalsToContext()
			If Not Me._asset Is Nothing Then
				' Related entities that are already loaded join this line's context, so later
				' lookups resolve to the same instances.
				Me._asset.ActiveContext = Me.ActiveContext
			End If
			If Not Me._assetWaste Is Nothing Then
				Me._assetWaste.ActiveContext = Me.ActiveContext
			End If
		End Sub
		''' <summary>Saves the current state of this object to the persistent storage. If the object is deleted /set for deletion, the object is deleted </summary>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Retrieves the entity using the encapsulated transaction object</remarks>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As AssetWasteDetailDAO = CType(Me.CreateDAOInstance(), AssetWasteDetailDAO)
            ' The insert runs in this entity's transaction when it has one.
            Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Updates the changes in this entity into the persistent storage, using the encapsulated transaction object</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As AssetWasteDetailDAO = CType(Me.CreateDAOInstance(), AssetWasteDetailDAO)
            Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function
		
		''' <summary>Updates the changes in this entity into the persistent storage using the transaction supplied and the filter specified</summary>
		''' <param name="updateRestriction">A predicate expression which is used to limit the update to a subset of an entity set</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As AssetWasteDetailDAO = CType(Me.CreateDAOInstance(), AssetWasteDetailDAO)
            Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function
		
	
		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' Fields are created before the members are reset here. Only the fetch path needs the
			' reverse order.
			OnInitializing()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_CodeAboveMyFields
			' __LLBLGENPRO_USER_CODE_REGION_END
						
			Me.Fields = CreateFields()
			' A freshly created line is new, so saving it inserts a row.
			Me.IsNew = True


			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_CodeBelowMyFields
			' __LLBLGENPRO_USER_CODE_REGION_END

			Me.Validator = validatorToUse
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_CodeAboveOnInitialized
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			OnInitialized()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_CodeBelowOnInitialized
			' __LLBLGENPRO_USER_CODE_REGION_END
			
		End Sub
		
		''' <summary>
		''' Creates the Fields object for this type.
		''' </summary>
		''' <returns>Valid IEntityFields object</returns>
		Protected Overridable Function CreateFields() As IEntityFields
		    Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetWasteDetailEntity)
		End Function

		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
		    Return new Transaction(levelOfIsolation, name)
		End Function

		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return new TypeDefaultValue()
		End Function

		''' <summary>Gets the related data objects, per related member name.</summary>
		''' <returns>Dictionary with the related entities, keyed by member name.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' This reads the members directly, so no lazy load is triggered, and the values may be
			' Nothing.
			toReturn.Add("Asset", Me._asset)
			toReturn.Add("AssetWaste", Me._assetWaste)

			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in values.</summary>
		''' <param name="strAssetWasteId">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="intLineNo">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		Protected Overridable Sub InitClassFetch(ByVal strAssetWasteId As String, ByVal intLineNo As Integer, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' Members are reset before the fetch, not after it. A prefetch path fills the related
			' members through SetRelatedEntityProperty during the fetch, and a later reset would
			' discard them.
			InitClassMembers()
			Me.Fields = CreateFields()
			
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			Dim success As Boolean = Fetch(strAssetWasteId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' When the key matches no row, the entity stays new, so a later save inserts it
			' instead of updating it.
			IsNew = (success = False)

			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			Me._asset = Nothing
			' By default a missing asset yields an empty AssetEntity instead of Nothing.
			Me._assetReturnsNewIfNotFound = True
			Me._alwaysFetchAsset = False
			Me._alreadyFetchedAsset = False
			Me._assetWaste = Nothing
			' By default a missing header yields an empty AssetWasteEntity instead of Nothing.
			Me._assetWasteReturnsNewIfNotFound = True
			Me._alwaysFetchAssetWaste = False
			Me._alreadyFetchedAssetWaste = False
			
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			PerformDependencyInjection()
			
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembersComplete
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Method which will construct the data structure with the custom properties for this entity. Is called from a static ctor.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String)
			fieldHashtable = new Dictionary(Of String, String)()
			' Every per-field dictionary starts empty, and the keys must match the field names.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAssetWasteId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAssetId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitAbbreviation", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCostPrice", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _asset</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private  Sub DesetupSyncAsset(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' When resetFKFields is True, StrAssetId is reset along with the link. When
			' signalRelatedEntity is True, the asset is told under the name "AssetWasteDetail".
			Me.PerformDesetupSyncRelatedEntity(Me._asset,  AddressOf OnAssetPropertyChanged, "Asset", AssetWasteDetailEntity.Relations.AssetEntityUsingStrAssetId, True, signalRelatedEntity, "AssetWasteDetail", resetFKFields, New Integer() { CInt(AssetWasteDetailFieldIndex.StrAssetId) } )		
			Me._asset = Nothing
		End Sub

		''' <summary>setups the sync logic for member _asset</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private  Sub SetupSyncAsset(ByVal relatedEntity As IEntity)
			' Assigning the same instance again does nothing. Otherwise the old link is removed,
			' with a signal and an FK reset, before the new entity is attached.
			If Me._asset IsNot relatedEntity Then		
				' Desync runs before the new entity is stored, because it acts on the current
				' _asset and then clears it.
				DesetupSyncAsset(True, True)
				Me._asset = CType(relatedEntity, AssetEntity)
				' The related entity's sync is set up with the current fetched flag, so an
				' assigned asset keeps or lacks its loaded state as that flag says.
				Me.PerformSetupSyncRelatedEntity( Me._asset,  AddressOf OnAssetPropertyChanged, "Asset", AssetWasteDetailEntity.Relations.AssetEntityUsingStrAssetId, True, Me._alreadyFetchedAsset, new String() { } )
			End If
		End Sub

		''' <summary>Handles property changed events of the related entity of type 'AssetEntity'.</summary>
		''' <param name="sender">The object which fired the event</param>
		''' <param name="e">The event object to handle</param>
		Private  Sub OnAssetPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' __LLBLGENPRO_USER_CODE_REGION_START OnAssetPropertyChanged
			Select Case e.PropertyName
				Case Else
			End Select
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		''' <summary>Removes the sync logic for member _assetWaste</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private  Sub DesetupSyncAssetWaste(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' When resetFKFields is True, StrAssetWasteId is reset. When signalRelatedEntity is
			' True, the header side is told.
			Me.PerformDesetupSyncRelatedEntity(Me._assetWaste,  AddressOf OnAssetWastePropertyChanged, "AssetWaste", AssetWasteDetailEntity.Relations.AssetWasteEntityUsingStrAssetWasteId, True, signalRelatedEntity, "AssetWasteDetail", resetFKFields, New Integer() { CInt(AssetWasteDetailFieldIndex.StrAssetWasteId) } )		
			Me._assetWaste = Nothing
		End Sub

		''' <summary>setups the sync logic for member _assetWaste</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private  Sub SetupSyncAssetWaste(ByVal relatedEntity As IEntity)
			If Me._assetWaste IsNot relatedEntity Then		
				' Desync acts on the current _assetWaste, so it has to run before the member is
				' overwritten.
				DesetupSyncAssetWaste(True, True)
				Me._assetWaste = CType(relatedEntity, AssetWasteEntity)
				Me.PerformSetupSyncRelatedEntity( Me._assetWaste,  AddressOf OnAssetWastePropertyChanged, "AssetWaste", AssetWasteDetailEntity.Relations.AssetWasteEntityUsingStrAssetWasteId, True, Me._alreadyFetchedAssetWaste, new String() { } )
			End If
		End Sub

		''' <summary>Handles property changed events of the related entity of type 'AssetWasteEntity'.</summary>
		''' <param name="sender">The object which fired the event</param>
		''' <param name="e">The event object to handle</param>
		Private  Sub OnAssetWastePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' __LLBLGENPRO_USER_CODE_REGION_START OnAssetWastePropertyChanged
			Select Case e.PropertyName
				Case Else
			End Select
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		''' <summary>Retrieves the entity using a persistence path, with no sorting, without a page limit, using the context to retrieve / refetch the elements and the Transaction to save it (optionally) /refetch it.</summary>
		''' <param name="strAssetWasteId">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="intLineNo">PK value for AssetWasteDetail which data should be fetched into this AssetWasteDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which will be used as the context to fetch / refetch related data in.</param>
		''' <param name="excludedIncludedFields">The list containing the fields to include or exclude in/from the fetch. If not used, the overload not having this parameter is called</param>
		''' <returns>true if the entity was found and retrieved, false if not.</returns>
		Private Function Fetch(ByVal strAssetWasteId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList ) As Boolean
			Dim toReturn As Boolean
			Try
				' __LLBLGENPRO_USER_CODE_REGION_START FetchUsingPK_Pre		
			    
				' __LLBLGENPRO_USER_CODE_REGION_END
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' Positions 1 and 2 must stay StrAssetWasteId and IntLineNo. The key is written by
				' index here, while the property accessors use the named field index, so a change
				' in field order has to be made here as well.
				Me.Fields(1).ForcedCurrentValueWrite(strAssetWasteId)
				Me.Fields(2).ForcedCurrentValueWrite(intLineNo)

                dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' __LLBLGENPRO_USER_CODE_REGION_START FetchUsingPK_Post		
				
				' __LLBLGENPRO_USER_CODE_REGION_END
				toReturn = (Me.Fields.State = EntityState.Fetched)
			Finally
				' This runs even when the DAO throws. The exception still propagates, and no
				' result is returned in that case.
				Me.OnFetchComplete()
			End Try
			Return toReturn
		End Function


		''' <summary>Creates a DAO instance so code can request a Fetch, Update, Insert or Delete on that DAO instance.</summary>
		''' <returns>
		''' DAO instance to use
		''' </returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateAssetWasteDetailDAO()
		End Function
			
		''' <summary>
		''' Creates a new instance of the factory related to this entity
		''' </summary>
		''' <returns>The factory instance.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New AssetWasteDetailEntityFactory() 
		End Function

#Region "Class Property Declarations"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As AssetWasteDetailRelations
			Get
				' A new relations object is built on every access.
				Return New AssetWasteDetailRelations()
			End Get
		End Property

		''' <summary>Static get function which returns the CustomPropertiesOfType property. Is attached to the base custom property accessors 
		''' so it's available in derived classes</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

			''' <summary>Creates and returns a new PrefetchPathElement object which contains the sub-path needed for prefetching entities which are related to this entity via a relation of type one:one or many:one</summary>
		Public Shared ReadOnly Property PrefetchPathAsset() As IPrefetchPathElement
			Get
				' Indexing (0) relies on "Asset" being matched above. Renaming the member means
				' updating MemberNames, the Select cases and this name together.
				Return new PrefetchPathElement(New AssetCollection(), AssetWasteDetailEntity.GetRelationsForField("Asset")(0), CType(EntityType.AssetWasteDetailEntity, Integer), CType(EntityType.AssetEntity, Integer), 0, Nothing, Nothing, Nothing, "Asset", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

			''' <summary>Creates and returns a new PrefetchPathElement object which contains the sub-path needed for prefetching entities which are related to this entity via a relation of type one:one or many:one</summary>
		Public Shared ReadOnly Property PrefetchPathAssetWaste() As IPrefetchPathElement
			Get
				' This relies on "AssetWaste" being matched in GetRelationsForField. An unknown
				' name would make the (0) index fail.
				Return new PrefetchPathElement(New AssetWasteCollection(), AssetWasteDetailEntity.GetRelationsForField("AssetWaste")(0), CType(EntityType.AssetWasteDetailEntity, Integer), CType(EntityType.AssetWasteEntity, Integer), 0, Nothing, Nothing, Nothing, "AssetWaste", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets the name of the entity.</summary>
		<XmlIgnore()>  _
		<Browsable(False)>  _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "AssetWasteDetailEntity"
			End Get
		End Property
		
		''' <summary>Gets the custom properties hashtable per field </summary>
		<XmlIgnore()>  _
		<Browsable(False)>  _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return AssetWasteDetailEntity.CustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable per field per fieldname</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property	

		''' <summary>Gets the custom properties hashtable per field per fieldname</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return AssetWasteDetailEntity.FieldsCustomProperties
			End Get
		End Property
		''' <summary> The CntId property of the Entity AssetWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWasteDetail"."CntId".<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly.</remarks>
		Public Overridable Property CntId() As Integer
			Get
				Return CType(GetValue(AssetWasteDetailFieldIndex.CntId, True), Integer)
			End Get
			Set
				SetValue(AssetWasteDetailFieldIndex.CntId, value, True)
			End Set
		End Property

		''' <summary> The StrAssetWasteId property of the Entity AssetWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWasteDetail"."StrAssetWasteId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 45.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly.<br/>Referenced field is: 'AssetWasteEntity.StrAssetWasteId'</remarks>
		Public Overridable Property StrAssetWasteId() As String
			Get
				Return CType(GetValue(AssetWasteDetailFieldIndex.StrAssetWasteId, True), String)
			End Get
			Set
				SetValue(AssetWasteDetailFieldIndex.StrAssetWasteId, value, True)
			End Set
		End Property

		''' <summary> The IntLineNo property of the Entity AssetWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWasteDetail"."IntLineNo".<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly.</remarks>
		Public Overridable Property IntLineNo() As Integer
			Get
				Return CType(GetValue(AssetWasteDetailFieldIndex.IntLineNo, True), Integer)
			End Get
			Set
				SetValue(AssetWasteDetailFieldIndex.IntLineNo, value, True)
			End Set
		End Property

		''' <summary> The IntSort property of the Entity AssetWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWasteDetail"."IntSort".<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly.</remarks>
		Public Overridable Property IntSort() As Integer
			Get
				Return CType(GetValue(AssetWasteDetailFieldIndex.IntSort, True), Integer)
			End Get
			Set
				SetValue(AssetWasteDetailFieldIndex.IntSort, value, True)
			End Set
		End Property

		''' <summary> The StrAssetId property of the Entity AssetWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWasteDetail"."StrAssetId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 45.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly.<br/>Referenced field is: 'AssetEntity.StrAssetId'</remarks>
		Public Overridable Property StrAssetId() As String
			Get
				Return CType(GetValue(AssetWasteDetailFieldIndex.StrAssetId, True), String)
			End Get
			Set
				SetValue(AssetWasteDetailFieldIndex.StrAssetId, value, True)
			End Set
		End Property

		''' <summary> The StrUnitAbbreviation property of the Entity AssetWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWasteDetail"."StrUnitAbbreviation".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 10.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly.</remarks>
		Public Overridable Property StrUnitAbbreviation() As String
			Get
				Return CType(GetValue(AssetWasteDetailFieldIndex.StrUnitAbbreviation, True), String)
			End Get
			Set
				SetValue(AssetWasteDetailFieldIndex.StrUnitAbbreviation, value, True)
			End Set
		End Property

		''' <summary> The DecQty property of the Entity AssetWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWasteDetail"."DecQty".<br/>Table field type characteristics (type, precision, scale, length): Decimal, 18, 2, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly.</remarks>
		Public Overridable Property DecQty() As Double
			Get
				' DecQty is mapped to a Decimal(18,2) column but exposed as Double. A Double
				' cannot hold some two-place values exactly, for example 0.1, so compare with a
				' tolerance.
				Return CType(GetValue(AssetWasteDetailFieldIndex.DecQty, True), Double)
			End Get
			Set
				SetValue(AssetWasteDetailFieldIndex.DecQty, value, True)
			End Set
		End Property

		''' <summary> The DecCostPrice property of the Entity AssetWasteDetail<br/><br/></summary>
		''' <remarks>Mapped on  table field: "AssetWasteDetail"."DecCostPrice".<br/>Table field type characteristics (type, precision, scale, length): Decimal, 18, 2, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, Not readonly.</remarks>
		Public Overridable Property DecCostPrice() As Double
			Get
				' This has the same Double-over-Decimal(18,2) mapping as DecQty, so stored prices
				' may read back with tiny binary fractions.
				Return CType(GetValue(AssetWasteDetailFieldIndex.DecCostPrice, True), Double)
			End Get
			Set
				SetValue(AssetWasteDetailFieldIndex.DecCostPrice, value, True)
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'AssetEntity' which has a m:1 relation with this entity. </summary>
        <Browsable(False)>  _
		Public Overridable Property Asset() As AssetEntity
			Get
				Return GetSingleAsset(False)
			End Get
			Set
				' During deserialization the link is set up locally, without calling into the
				' related entity.
				If Me.IsDeserializing Then
					SetupSyncAsset(value)
				Else
					' Assigning Nothing when no asset is set does nothing.
					If value Is Nothing Then
						If Not Me._asset Is Nothing Then
							Me._asset.UnsetRelatedEntity(Me, "AssetWasteDetail")
						End If
					Else
						' Setting the same instance again is a no-op. A different asset is linked
						' by calling that entity's SetRelatedEntity with this line and the name
						' "AssetWasteDetail". _asset is not written here directly.
						If value IsNot Me._asset Then
				  			value.SetRelatedEntity(Me, "AssetWasteDetail")
				  		End If
				  	End If
				End If
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether related field objects will always be retrieved for 'Asset' from the database when the owner entity is fetched.</summary>
        <Browsable(False)>  _
		Public Property AlwaysFetchAsset() As Boolean
			Get
				Return Me._alwaysFetchAsset
			End Get
			Set
				Me._alwaysFetchAsset = value
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether field object 'Asset' is already fetched from the database.</summary>
        <Browsable(False)>  _
		Public Property AlreadyFetchedAsset() As Boolean
			Get
				Return Me._alreadyFetchedAsset
			End Get
			Set
				' Switching the flag from True to False drops the cached asset directly, not
				' through the desync path, so the next Asset read refetches it.
				If Me._alreadyFetchedAsset AndAlso Not value Then
					Me._asset = Nothing
				End If
				Me._alreadyFetchedAsset = value
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether 'Asset' has to return a new instance if it was not found in the database.</summary>
        <Browsable(False)>  _
		Public Property AssetReturnsNewIfNotFound() As Boolean
			Get
				Return Me._assetReturnsNewIfNotFound
			End Get
			Set
				Me._assetReturnsNewIfNotFound = value
			End Set
		End Property
		''' <summary>Gets / sets related entity of type 'AssetWasteEntity' which has a m:1 relation with this entity. </summary>
        <Browsable(False)>  _
		Public Overridable Property AssetWaste() As AssetWasteEntity
			Get
				Return GetSingleAssetWaste(False)
			End Get
			Set
				' During deserialization the header link is set up locally only.
				If Me.IsDeserializing Then
					SetupSyncAssetWaste(value)
				Else
					If value Is Nothing Then
						If Not Me._assetWaste Is Nothing Then
							Me._assetWaste.UnsetRelatedEntity(Me, "AssetWasteDetail")
						End If
					Else
						' A different header is linked through that entity's SetRelatedEntity, and
						' assigning the same instance is a no-op.
						If value IsNot Me._assetWaste Then
				  			value.SetRelatedEntity(Me, "AssetWasteDetail")
				  		End If
				  	End If
				End If
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether related field objects will always be retrieved for 'AssetWaste' from the database when the owner entity is fetched.</summary>
        <Browsable(False)>  _
		Public Property AlwaysFetchAssetWaste() As Boolean
			Get
				Return Me._alwaysFetchAssetWaste
			End Get
			Set
				Me._alwaysFetchAssetWaste = value
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether field object 'AssetWaste' is already fetched from the database.</summary>
        <Browsable(False)>  _
		Public Property AlreadyFetchedAssetWaste() As Boolean
			Get
				Return Me._alreadyFetchedAssetWaste
			End Get
			Set
				' Switching from True to False drops the cached header, so the next AssetWaste
				' read refetches it.
				If Me._alreadyFetchedAssetWaste AndAlso Not value Then
					Me._assetWaste = Nothing
				End If
				Me._alreadyFetchedAssetWaste = value
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether 'AssetWaste' has to return a new instance if it was not found in the database.</summary>
        <Browsable(False)>  _
		Public Property AssetWasteReturnsNewIfNotFound() As Boolean
			Get
				Return Me._assetWasteReturnsNewIfNotFound
			End Get
			Set
				Me._assetWasteReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>
		''' Gets the type of inheritance of this instance of the entity in the LLBLGenProIsInHierarchyOfType field.
		''' </summary>
		<XmlIgnore()>  _
		<Browsable(False)>  _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets a boolean indicating whether this instance of the entity is a subtype</summary>
		<XmlIgnore()>  _
		<Browsable(False)>  _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Gets the numeric value representing the type of this instance in the inheritance hierarchy it lives in.</summary>
		<XmlIgnore()>  _
		<Browsable(False)>  _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.AssetWasteDetailEntity)
			End Get
		End Property
#End Region

	#Region "Included code"

	#End Region	
		
	End Class
End Namespace
