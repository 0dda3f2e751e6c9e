Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Base class for the VendorDebitMemoEntity class.</summary>
	<Serializable()> _
	Public MustInherit Class VendorDebitMemoEntityBase
		Inherits CommonEntityBase
#Region " Class Member Declarations "
		Private WithEvents _debitMemoPurpose As DebitMemoPurposeEntity
		Private _alwaysFetchDebitMemoPurpose, _alreadyFetchedDebitMemoPurpose, _debitMemoPurposeReturnsNewIfNotFound As Boolean
		Private WithEvents _vendor As VendorEntity
		Private _alwaysFetchVendor, _alreadyFetchedVendor, _vendorReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' Runs once per AppDomain before the first instance, so the shared dictionaries are
			' filled before CustomProperties or FieldsCustomProperties can be read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strVendorDebitMemoId As System.String)
			Me.InitClassFetch(strVendorDebitMemoId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strVendorDebitMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strVendorDebitMemoId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strVendorDebitMemoId As System.String, ByVal validator As IValidator)
			Me.InitClassFetch(strVendorDebitMemoId, validator, Nothing)
		End Sub

		''' <summary>Protected constructor for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The key names read here must match the names written in GetObjectData, or
			' deserialization fails on the missing entry.
			MyBase.New(info, context)
			Me._debitMemoPurpose = CType(info.GetValue("_debitMemoPurpose", GetType(DebitMemoPurposeEntity)), DebitMemoPurposeEntity)
			If (Not Me._debitMemoPurpose Is Nothing) Then
				' Event subscriptions are not restored by deserialization, so the AfterSave
				' handler is attached again for a restored purpose.
				AddHandler Me._debitMemoPurpose.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._debitMemoPurposeReturnsNewIfNotFound = info.GetBoolean("_debitMemoPurposeReturnsNewIfNotFound")
			Me._alwaysFetchDebitMemoPurpose = info.GetBoolean("_alwaysFetchDebitMemoPurpose")
			Me._alreadyFetchedDebitMemoPurpose = info.GetBoolean("_alreadyFetchedDebitMemoPurpose")
			Me._vendor = CType(info.GetValue("_vendor", GetType(VendorEntity)), VendorEntity)
			If (Not Me._vendor Is Nothing) Then
				' Reattaches the AfterSave handler for a restored vendor, as for the purpose
				' above.
				AddHandler Me._vendor.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
			Me._alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
			Me._alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")
			' Runs after all related members and flags are restored, so the base fixup sees the
			' complete state.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		End Sub
		''' <summary>Performs checks if required for the passed in fieldIndex. It could be that the entity is dirty because a field was changed which is contained in the related entity's PK, so a 
		''' a PK-FK sync is required. </summary>
		''' <param name="fieldIndex">Fieldindex of field which has been changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Changing a foreign key field makes the held related entity stale. It is detached and
			' its fetched flag is cleared, so the next getter loads the entity that matches the
			' new key.
			Select Case CType(fieldIndex, VendorDebitMemoFieldIndex)
				Case VendorDebitMemoFieldIndex.StrVendorId
					' resetFKFields is False so the StrVendorId value just written is not
					' overwritten by the detach.
					DesetupSyncVendor(True, False)
					Me._alreadyFetchedVendor = False
				Case VendorDebitMemoFieldIndex.StrDebitMemoPurposeId
					' resetFKFields is False so the new StrDebitMemoPurposeId value survives the
					' detach.
					DesetupSyncDebitMemoPurpose(True, False)
					Me._alreadyFetchedDebitMemoPurpose = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Returns an instance of a InheritanceInfoProvider object which is used to determine which inheritance related entity should be used for a query, or if a field is present in an inheritance hierarchy.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, a related entity counts as fetched only if the XML contained it.
			' An absent one is lazy-loaded on first access.
			Me._alreadyFetchedDebitMemoPurpose = (Not Me._debitMemoPurpose Is Nothing)
			Me._alreadyFetchedVendor = (Not Me._vendor Is Nothing)

		End Sub

		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			' An unknown field name returns an empty collection rather than throwing.
			Select Case fieldName
				Case "DebitMemoPurpose"
					toReturn.Add(Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId)
				Case "Vendor"
					toReturn.Add(Relations.VendorEntityUsingStrVendorId)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>Serializes the related entities and the lazy loading flags of this entity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim relatedEntityValue As IEntity = Nothing
			Dim relatedEntityCollectionValue As IEntityCollection = Nothing
			relatedEntityValue = Nothing
			' An entity marked for deletion serializes Nothing for its related purpose. Only the
			' flags are still written.
			If Not Me.MarkedForDeletion Then
				relatedEntityValue = Me._debitMemoPurpose
			End If
			info.AddValue("_debitMemoPurpose", relatedEntityValue)
			info.AddValue("_debitMemoPurposeReturnsNewIfNotFound", Me._debitMemoPurposeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchDebitMemoPurpose", Me._alwaysFetchDebitMemoPurpose)
			info.AddValue("_alreadyFetchedDebitMemoPurpose", Me._alreadyFetchedDebitMemoPurpose)
			relatedEntityValue = Nothing
			' As above, a vendor is only written when this entity is not marked for deletion.
			If Not Me.MarkedForDeletion Then
				relatedEntityValue = Me._vendor
			End If
			info.AddValue("_vendor", relatedEntityValue)
			info.AddValue("_vendorReturnsNewIfNotFound", Me._vendorReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchVendor", Me._alwaysFetchVendor)
			info.AddValue("_alreadyFetchedVendor", Me._alreadyFetchedVendor)

			' The base data is written after the related members. The deserialization constructor
			' reads the related members after MyBase.New, and reading by name makes the order
			' irrelevant.
			MyBase.GetObjectData(info, context)

		End Sub

		''' <summary>Sets a related entity property at the given propertyName to the given IEntity value. Does not set the fields mapped onto the property! Used for setting the self servicing related entity properties. Is used by deserialization code / prefetch path generation.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "DebitMemoPurpose"
					' The flag is set before the assignment. The getter then treats the given
					' entity as loaded and does not replace it by querying the database.
					Me._alreadyFetchedDebitMemoPurpose = True
					Me.DebitMemoPurpose = CType(entity, DebitMemoPurposeEntity)
				Case "Vendor"
					' Set before assigning so a later Vendor access keeps this instance instead of
					' refetching it.
					Me._alreadyFetchedVendor = True
					Me.Vendor = CType(entity, VendorEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "DebitMemoPurpose"
					Me.SetupSyncDebitMemoPurpose(relatedEntity)
				Case "Vendor"
					Me.SetupSyncVendor(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified. If the property is a collection, it will remove the entity specified from that collection. 
		'''<br/><br/>Notice: breaking relationship links with IEntity instances which represent a 1:1 or n:1 link might lead to the attempt to delete that instance due to cascaded delete directives. Please see the documentation for more details.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "DebitMemoPurpose"
					' signalRelatedEntity is False because the call comes from the related side.
					' The FK field is reset because the link is being broken.
					DesetupSyncDebitMemoPurpose(False, True)
				Case "Vendor"
					DesetupSyncVendor(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entity objects which depend on this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of IEntity)
			' Always empty: no entity is listed as depending on this one.
			Dim toReturn As New System.Collections.Generic.List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity objects this entity depends on.</summary>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of IEntity)
			' Lists only related entities currently held. Ones not yet lazy-loaded are not
			' included, and no fetch is triggered.
			Dim toReturn As New System.Collections.Generic.List(Of IEntity)()
			If Not Me._debitMemoPurpose Is Nothing Then
				toReturn.Add(Me._debitMemoPurpose)
			End If
			If Not Me._vendor Is Nothing Then
				toReturn.Add(Me._vendor)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity. This methods is used by general routines which help with refetching, serialization, cloning.
		''' These general routines can use this method to get access to all the entity collections of this entity. </summary>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of IEntityCollection)
			Dim toReturn As New System.Collections.Generic.List(Of IEntityCollection)()

			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		Public Function FetchUsingPK(ByVal strVendorDebitMemoId As System.String) As Boolean
			Return Me.FetchUsingPK(strVendorDebitMemoId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		Public Function FetchUsingPK(ByVal strVendorDebitMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strVendorDebitMemoId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		Public Function FetchUsingPK(ByVal strVendorDebitMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Me.Fetch(strVendorDebitMemoId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		Public Function FetchUsingPK(ByVal strVendorDebitMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strVendorDebitMemoId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage</summary>
		Public Overrides Function Refetch() As Boolean
			' Uses the current StrVendorDebitMemoId. A successful refetch overwrites unsaved field
			' changes.
			Return Me.Fetch(Me.StrVendorDebitMemoId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests whether the original value of the field indicated (through the fieldIndex) is null.</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As VendorDebitMemoFieldIndex) As Boolean
			' Reads Fields.Item(...).IsNull directly, whereas the current-value test goes through
			' the base class check.
			Return Me.Fields.Item((CInt(fieldIndex))).IsNull
		End Function

		''' <summary>Tests whether the current value for the field (indicated by the fieldIndex) is null</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As VendorDebitMemoFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Returns all the relations the type underlying this entity object has. </summary>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			Return (New VendorDebitMemoRelations()).GetAllRelations()
		End Function

#Region " Private Template code "
		''' <summary>Retrieves the related DebitMemoPurposeEntity, fetching it from persistent storage if it wasn't fetched already.</summary>
		Public Overridable Function GetSingleDebitMemoPurpose() As DebitMemoPurposeEntity
			Return Me.GetSingleDebitMemoPurpose(False)
		End Function

		''' <summary>Retrieves the related DebitMemoPurposeEntity. It will fetch it from persistent storage if forceFetch is set to true.</summary>
		Public Overridable Function GetSingleDebitMemoPurpose(ByVal forceFetch As Boolean) As DebitMemoPurposeEntity
			' The fetch runs when the purpose has not been loaded yet, when the caller forces it,
			' or when AlwaysFetchDebitMemoPurpose is set. It never runs while serializing,
			' deserializing or in design mode, so those paths only see the instance already held
			' in _debitMemoPurpose.
			If ((Not Me._alreadyFetchedDebitMemoPurpose) Or forceFetch Or Me._alwaysFetchDebitMemoPurpose) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' lazy loading isn't disabled and the entity either isn't already loaded or is stale, so we have to update the current object by fetching the related entity with the given FK fields
				Dim shouldFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId)
				Dim newEntity As New DebitMemoPurposeEntity()
				' The empty entity joins this entity's transaction so that its fetch reads inside
				' the same transaction. If nothing is found, it is taken out again below.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim isEntityFetched As Boolean = False
				If shouldFetch Then
					isEntityFetched = newEntity.FetchUsingPK(Me.StrDebitMemoPurposeId)
				End If
				If isEntityFetched Then
					' found
					If Not Me.ActiveContext Is Nothing Then
						' With an active context, the context's instance for the same primary key
						' takes the place of the freshly fetched one. This keeps one object per
						' row within that context.
						newEntity = CType(Me.ActiveContext.[Get](newEntity), DebitMemoPurposeEntity)
					End If
					Me.DebitMemoPurpose = newEntity
				Else
					If Me._debitMemoPurposeReturnsNewIfNotFound Then
						' When lazy loading was skipped, a purpose already held is kept. The empty
						' instance is only assigned when nothing is held at all.
						If shouldFetch OrElse (Not shouldFetch AndAlso Me._debitMemoPurpose Is Nothing) Then
							Me.DebitMemoPurpose = newEntity
						End If
					Else
						' With DebitMemoPurposeReturnsNewIfNotFound off, a failed lookup clears
						' the reference, so the getter returns Nothing.
						Me.DebitMemoPurpose = Nothing
					End If
				End If
				' This takes the fetch result rather than True. After a miss, the next access
				' tries the database again, even if an empty instance was assigned above.
				Me._alreadyFetchedDebitMemoPurpose = isEntityFetched
				If Me.ParticipatesInTransaction AndAlso Not isEntityFetched Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._debitMemoPurpose
		End Function

		''' <summary>Retrieves the related VendorEntity, fetching it from persistent storage if it wasn't fetched already.</summary>
		Public Overridable Function GetSingleVendor() As VendorEntity
			Return Me.GetSingleVendor(False)
		End Function

		''' <summary>Retrieves the related VendorEntity. It will fetch it from persistent storage if forceFetch is set to true.</summary>
		Public Overridable Function GetSingleVendor(ByVal forceFetch As Boolean) As VendorEntity
			' Same rules as GetSingleDebitMemoPurpose: fetch when not loaded, forced or
			' AlwaysFetchVendor. It is skipped during serialization, deserialization and design
			' mode.
			If ((Not Me._alreadyFetchedVendor) Or forceFetch Or Me._alwaysFetchVendor) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' lazy loading isn't disabled and the entity either isn't already loaded or is stale, so we have to update the current object by fetching the related entity with the given FK fields
				Dim shouldFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.VendorEntityUsingStrVendorId)
				Dim newEntity As New VendorEntity()
				' The empty VendorEntity joins this entity's transaction for the fetch. It is
				' removed again if no row is found.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim isEntityFetched As Boolean = False
				If shouldFetch Then
					isEntityFetched = newEntity.FetchUsingPK(Me.StrVendorId)
				End If
				If isEntityFetched Then
					' found
					If Not Me.ActiveContext Is Nothing Then
						' Swaps in the active context's instance for the same primary key, so the
						' context holds a single object per vendor row.
						newEntity = CType(Me.ActiveContext.[Get](newEntity), VendorEntity)
					End If
					Me.Vendor = newEntity
				Else
					If Me._vendorReturnsNewIfNotFound Then
						' If lazy loading was skipped, an existing vendor stays. The empty
						' instance fills only a missing reference.
						If shouldFetch OrElse (Not shouldFetch AndAlso Me._vendor Is Nothing) Then
							Me.Vendor = newEntity
						End If
					Else
						Me.Vendor = Nothing
					End If
				End If
				' A failed lookup leaves the flag False, so a later access queries again.
				Me._alreadyFetchedVendor = isEntityFetched
				If Me.ParticipatesInTransaction AndAlso Not isEntityFetched Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._vendor
		End Function

		''' <summary>Adds internal entities (e.g. entities loaded with eager loading) to the ActiveContext.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only related entities already held receive the context. Ones loaded later get it
			' through the getters' ActiveContext lookup.
			If Not Me._debitMemoPurpose Is Nothing Then
				Me._debitMemoPurpose.ActiveContext = Me.ActiveContext
			End If
			If Not Me._vendor Is Nothing Then
				Me._vendor.ActiveContext = Me.ActiveContext
			End If
		End Sub
		''' <summary>Used by SaveEntity to persist an Entity of Type 'VendorDebitMemoEntity'. </summary>
		Protected Overrides Function InsertEntity() As Boolean
			' The insert runs inside this entity's transaction when it has one.
			Dim dao As VendorDebitMemoDAO = DirectCast(Me.CreateDAOInstance(), VendorDebitMemoDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Used by SaveEntity to update an existing Entity of Type 'VendorDebitMemoEntity' in the persistent storage. </summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As VendorDebitMemoDAO = DirectCast(Me.CreateDAOInstance(), VendorDebitMemoDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Used by SaveEntity to update an existing Entity of Type 'VendorDebitMemoEntity' in the persistent storage, using the predicateExpression passed. </summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As VendorDebitMemoDAO = DirectCast(Me.CreateDAOInstance(), VendorDebitMemoDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function
		''' <summary>Initializes this entity. When validatorToUse is not null it will be assigned to the Validator property, used to determine if SaveEntity can save the entity. </summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()
			Me.Fields = Me.CreateFields()

			' new
			Me.IsNew = True
			Me.Validator = validatorToUse

			' other init code
			Me.InitClassMembers()
			Me.OnInitialized()
		End Sub
		''' <summary>Creates a new IEntityFields object with the structure of this entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorDebitMemoEntity)
		End Function

		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function


		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
		''' <summary>Gets the related entities of this entity, keyed by their property name.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Both keys are always present. A value is Nothing when that related entity is not
			' held; reading the fields does not trigger lazy loading.
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("DebitMemoPurpose", _debitMemoPurpose)
			toReturn.Add("Vendor", _vendor)
			Return toReturn
		End Function

		''' <summary>Initializes this entity. When validatorToUse is not null it will be assigned to the Validator property, used to determine if SaveEntity can save the entity. After that
		''' it will fetch the entity using the pk specified if the entity is present in the database, otherwise the new entity is marked as new.</summary>
		Protected Overridable Sub InitClassFetch(ByVal strVendorDebitMemoId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()

			Me.Validator = validator
			' Unlike InitClassEmpty, members are initialised before the fields are created. Fetch
			' runs last, so both exist when it runs.
			Me.InitClassMembers()
			Me.Fields = Me.CreateFields()

			' If no row has this key, the entity ends up with IsNew = True instead of failing.
			Dim wasSuccesful As Boolean = Me.Fetch(strVendorDebitMemoId, prefetchPathToUse, Nothing, Nothing)

			Me.IsNew = Not wasSuccesful

			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the members of this entity and its associates</summary>
		Private Sub InitClassMembers()
			' relations
			Me._debitMemoPurpose = Nothing
			' Defaults to True, so GetSingleDebitMemoPurpose returns an empty instance rather than
			' Nothing when no row matches.
			Me._debitMemoPurposeReturnsNewIfNotFound = True
			Me._alwaysFetchDebitMemoPurpose = False
			Me._alreadyFetchedDebitMemoPurpose = False
			Me._vendor = Nothing
			' Defaults to True, so GetSingleVendor returns an empty VendorEntity rather than
			' Nothing when no row matches.
			Me._vendorReturnsNewIfNotFound = True
			Me._alwaysFetchVendor = False
			Me._alreadyFetchedVendor = False
			' Runs after the relation members are reset, so anything injected is not cleared by
			' the lines above.
			Me.PerformDependencyInjection()

			Me.OnInitClassMembersComplete()

		End Sub
		''' <summary>Sets up collection containing custom properties</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Every field gets its own empty dictionary. The keys must be unique, because
			' Dictionary.Add throws on a duplicate and would make the static constructor fail.
			_customProperties = New Dictionary(Of String, String)()

			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorDebitMemoId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDebitMemoPurposeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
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
		''' <summary>Removes the sync logic for member _debitMemoPurpose</summary>
		Private Sub DesetupSyncDebitMemoPurpose(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_debitMemoPurpose, New PropertyChangedEventHandler(AddressOf OnDebitMemoPurposePropertyChanged), "DebitMemoPurpose", Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, True, signalRelatedEntity, "VendorDebitMemo", resetFKFields, New Integer() {CInt(VendorDebitMemoFieldIndex.StrDebitMemoPurposeId)})
			Me._debitMemoPurpose = Nothing
		End Sub

		''' <summary>setups the sync logic for member _debitMemoPurpose</summary>
		Private Sub SetupSyncDebitMemoPurpose(ByVal relatedEntity As IEntity)
			' Assigning the instance already held is a no-op. Otherwise the handler would be
			' detached and reattached, and the FK fields reset for nothing.
			If Not Object.ReferenceEquals(Me._debitMemoPurpose, relatedEntity) Then
				' The old purpose is detached, signalled and its FK field reset before the new one
				' is stored. Passing Nothing therefore leaves no related purpose.
				DesetupSyncDebitMemoPurpose(True, True)
				Me._debitMemoPurpose = CType(relatedEntity, DebitMemoPurposeEntity)
				' The current fetched flag is passed on. A purpose set through
				' SetRelatedEntityProperty arrives here already marked as fetched.
				Me.PerformSetupSyncRelatedEntity(Me._debitMemoPurpose, New PropertyChangedEventHandler(AddressOf OnDebitMemoPurposePropertyChanged), "DebitMemoPurpose", Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, True, Me._alreadyFetchedDebitMemoPurpose, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type 'DebitMemoPurposeEntity'. These events are used for derived property handling</summary>
		Private Sub OnDebitMemoPurposePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No property dependencies to sync for, so we break out
					Exit Select
			End Select
		End Sub
		''' <summary>Removes the sync logic for member _vendor</summary>
		Private Sub DesetupSyncVendor(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", Relations.VendorEntityUsingStrVendorId, True, signalRelatedEntity, "VendorDebitMemo", resetFKFields, New Integer() {CInt(VendorDebitMemoFieldIndex.StrVendorId)})
			Me._vendor = Nothing
		End Sub

		''' <summary>setups the sync logic for member _vendor</summary>
		Private Sub SetupSyncVendor(ByVal relatedEntity As IEntity)
			' Skips the work when the same vendor instance is assigned again.
			If Not Object.ReferenceEquals(Me._vendor, relatedEntity) Then
				' The previous vendor is detached and its FK field reset before the new reference
				' is stored.
				DesetupSyncVendor(True, True)
				Me._vendor = CType(relatedEntity, VendorEntity)
				Me.PerformSetupSyncRelatedEntity(Me._vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", Relations.VendorEntityUsingStrVendorId, True, Me._alreadyFetchedVendor, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type 'VendorEntity'. These events are used for derived property handling</summary>
		Private Sub OnVendorPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No property dependencies to sync for, so we break out
					Exit Select
			End Select
		End Sub



		''' <summary>Fetches the contents of this entity from persistent storage, using the primary key specified. When true is returned, the active FieldValues in the fields
		''' are overwritten with the newly fetched values. All previously made changes are overwritten.</summary>
		Private Function Fetch(ByVal strVendorDebitMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				Me.OnFetch()

				Dim dao As IDao = Me.CreateDAOInstance()


				' The key is forced into the primary key field so the DAO can build the fetch
				' filter from it. This happens before FetchExisting and replaces any key value the
				' entity held.
				Me.Fields.Item((CInt(VendorDebitMemoFieldIndex.StrVendorDebitMemoId))).ForcedCurrentValueWrite(strVendorDebitMemoId)

				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success is judged by the fields' state after the fetch. A key with no matching
				' row gives False rather than an exception.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' Runs even when the fetch throws, so OnFetch and OnFetchComplete always come in
				' pairs.
				Me.OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates a new DAO instance so code can access the DAO functionality inside this instance. Will return a specific DAO instance which is suited for the entity it resides in.
		''' This method should not be called for inheritance hierarchies, in that case the method 'GetDAO()' should be called on the topmost parent.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateVendorDebitMemoDAO()
		End Function

		''' <summary>Creates a new entity factory, responsible for creating entity objects related to the entity this factory is for. </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New VendorDebitMemoEntityFactory()
		End Function
#End Region

#Region " Property Getters and Setters "
		''' <summary>Gets the relation objects which represent relations between this entity and other entities in the form of an IRelation instance for this entity.</summary>
		''' <value>The set of relation objects which represent this entity's relationships</value>
		Public Shared ReadOnly Property Relations() As VendorDebitMemoRelations
			Get
				' A new relations object is built on every access; nothing is cached.
				Return New VendorDebitMemoRelations()
			End Get
		End Property

		''' <summary>Returns the custom properties as set in the LLBLGen Pro designer.
		''' <br/>VarType: Dictionary(Of String, String)
		''' </summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new prefetchpath element for the related DebitMemoPurposeEntity. Used by prefetchpath system.</summary>
		Public Shared ReadOnly Property PrefetchPathDebitMemoPurpose() As IPrefetchPathElement
			Get
				' GetRelationsForField("DebitMemoPurpose")(0) relies on the name matching a case
				' above; a mismatch would hit an empty collection. VendorDebitMemoEntity is also
				' the entity type LLBLGenProEntityTypeValue returns.
				Return New PrefetchPathElement(New DebitMemoPurposeCollection(), CType(GetRelationsForField("DebitMemoPurpose")(0), IEntityRelation), CInt(EntityType.VendorDebitMemoEntity), CInt(EntityType.DebitMemoPurposeEntity), 0, CType(Nothing, ISortExpression), CType(Nothing, IPredicateExpression), CType(Nothing, IRelationCollection), "DebitMemoPurpose", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new prefetchpath element for the related VendorEntity. Used by prefetchpath system.</summary>
		Public Shared ReadOnly Property PrefetchPathVendor() As IPrefetchPathElement
			Get
				' Depends on "Vendor" matching a case in GetRelationsForField; otherwise indexing
				' element 0 of an empty collection fails.
				Return New PrefetchPathElement(New VendorCollection(), CType(GetRelationsForField("Vendor")(0), IEntityRelation), CInt(EntityType.VendorDebitMemoEntity), CInt(EntityType.VendorEntity), 0, CType(Nothing, ISortExpression), CType(Nothing, IPredicateExpression), CType(Nothing, IRelationCollection), "Vendor", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "VendorDebitMemoEntity"
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the custom properties of the fields as set in the code template.
		'''  Dictionary is a name/value pair, where name is the fieldname. The value is another name/value dictionary which contains
		'''  the custom properties for that field.
		''' <br/>VarType: Dictionary(Of String, Dictionary(Of String, String)) 
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the CntId field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.CntId</remarks>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.CntId)), True), Integer)
			End Get
		End Property

		''' <summary>Gets or sets the StrVendorDebitMemoId field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.StrVendorDebitMemoId</remarks>
		Public Overridable Property StrVendorDebitMemoId() As String
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.StrVendorDebitMemoId)), True), String)
			End Get
			Set (value As String)
				SetValue((CInt(VendorDebitMemoFieldIndex.StrVendorDebitMemoId)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the DtmDate field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.DtmDate</remarks>
		Public Overridable Property DtmDate() As DateTime
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.DtmDate)), True), DateTime)
			End Get
			Set (value As DateTime)
				SetValue((CInt(VendorDebitMemoFieldIndex.DtmDate)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the StrVendorId field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.StrVendorId</remarks>
		Public Overridable Property StrVendorId() As String
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.StrVendorId)), True), String)
			End Get
			Set (value As String)
				SetValue((CInt(VendorDebitMemoFieldIndex.StrVendorId)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the StrDebitMemoPurposeId field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.StrDebitMemoPurposeId</remarks>
		Public Overridable Property StrDebitMemoPurposeId() As String
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.StrDebitMemoPurposeId)), True), String)
			End Get
			Set (value As String)
				SetValue((CInt(VendorDebitMemoFieldIndex.StrDebitMemoPurposeId)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the StrCurrencyId field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.StrCurrencyId</remarks>
		Public Overridable Property StrCurrencyId() As String
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.StrCurrencyId)), True), String)
			End Get
			Set (value As String)
				SetValue((CInt(VendorDebitMemoFieldIndex.StrCurrencyId)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the DecExchangeRate field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.DecExchangeRate</remarks>
		Public Overridable Property DecExchangeRate() As Double
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.DecExchangeRate)), True), Double)
			End Get
			Set (value As Double)
				SetValue((CInt(VendorDebitMemoFieldIndex.DecExchangeRate)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the DecAmountRate field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.DecAmountRate</remarks>
		Public Overridable Property DecAmountRate() As Double
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.DecAmountRate)), True), Double)
			End Get
			Set (value As Double)
				SetValue((CInt(VendorDebitMemoFieldIndex.DecAmountRate)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the DecAmount field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.DecAmount</remarks>
		Public Overridable Property DecAmount() As Double
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.DecAmount)), True), Double)
			End Get
			Set (value As Double)
				SetValue((CInt(VendorDebitMemoFieldIndex.DecAmount)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the StrRemarks field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.StrRemarks</remarks>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.StrRemarks)), True), String)
			End Get
			Set (value As String)
				SetValue((CInt(VendorDebitMemoFieldIndex.StrRemarks)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the BlnPosted field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.BlnPosted</remarks>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.BlnPosted)), True), Boolean)
			End Get
			Set (value As Boolean)
				SetValue((CInt(VendorDebitMemoFieldIndex.BlnPosted)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the DtmPostedDate field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.DtmPostedDate</remarks>
		Public Overridable Property DtmPostedDate() As Nullable(Of DateTime)
			Get
				' False here means a database NULL comes back as Nothing instead of a type
				' default. The other getters pass True and return a default for NULL.
				Dim fieldValue As Object = GetValue((CInt(VendorDebitMemoFieldIndex.DtmPostedDate)), False)
				Dim toReturn As Nullable(Of DateTime) = Nothing
				If fieldValue Is Nothing Then
					Return toReturn
				End If
				Return CType(fieldValue, Nullable(Of DateTime))
			End Get
			Set (value As Nullable(Of DateTime))
				SetValue((CInt(VendorDebitMemoFieldIndex.DtmPostedDate)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the StrGeneralLedgerId field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.StrGeneralLedgerId</remarks>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.StrGeneralLedgerId)), True), String)
			End Get
			Set (value As String)
				SetValue((CInt(VendorDebitMemoFieldIndex.StrGeneralLedgerId)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the BlnReconciled field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.BlnReconciled</remarks>
		Public Overridable Property BlnReconciled() As Boolean
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.BlnReconciled)), True), Boolean)
			End Get
			Set (value As Boolean)
				SetValue((CInt(VendorDebitMemoFieldIndex.BlnReconciled)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the DecAmountReconciled field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.DecAmountReconciled</remarks>
		Public Overridable Property DecAmountReconciled() As Double
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.DecAmountReconciled)), True), Double)
			End Get
			Set (value As Double)
				SetValue((CInt(VendorDebitMemoFieldIndex.DecAmountReconciled)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the BlnAllocated field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.BlnAllocated</remarks>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.BlnAllocated)), True), Boolean)
			End Get
			Set (value As Boolean)
				SetValue((CInt(VendorDebitMemoFieldIndex.BlnAllocated)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the DecAmountAllocated field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.DecAmountAllocated</remarks>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.DecAmountAllocated)), True), Double)
			End Get
			Set (value As Double)
				SetValue((CInt(VendorDebitMemoFieldIndex.DecAmountAllocated)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the BlnVoid field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.BlnVoid</remarks>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.BlnVoid)), True), Boolean)
			End Get
			Set (value As Boolean)
				SetValue((CInt(VendorDebitMemoFieldIndex.BlnVoid)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the SintRecVer field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.SintRecVer</remarks>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.SintRecVer)), True), Short)
			End Get
			Set (value As Short)
				SetValue((CInt(VendorDebitMemoFieldIndex.SintRecVer)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the DtmDateEntered field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.DtmDateEntered</remarks>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.DtmDateEntered)), True), DateTime)
			End Get
			Set (value As DateTime)
				SetValue((CInt(VendorDebitMemoFieldIndex.DtmDateEntered)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the StrUserName field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.StrUserName</remarks>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.StrUserName)), True), String)
			End Get
			Set (value As String)
				SetValue((CInt(VendorDebitMemoFieldIndex.StrUserName)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the StrTerminalName field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.StrTerminalName</remarks>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.StrTerminalName)), True), String)
			End Get
			Set (value As String)
				SetValue((CInt(VendorDebitMemoFieldIndex.StrTerminalName)), value, True)

			End Set
		End Property

		''' <summary>Gets or sets the StrVer field.<br/><br/></summary>
		''' <remarks>Mapped on field: VendorDebitMemo.StrVer</remarks>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue((CInt(VendorDebitMemoFieldIndex.StrVer)), True), String)
			End Get
			Set (value As String)
				SetValue((CInt(VendorDebitMemoFieldIndex.StrVer)), value, True)

			End Set
		End Property


		''' <summary>Gets or sets the related DebitMemoPurposeEntity instance.
		''' Alternatively to this property the method 'GetSingleDebitMemoPurpose()' can be used to retrieve the related object. </summary>
		<Browsable(False)> _
		Public Overridable Property DebitMemoPurpose() As DebitMemoPurposeEntity
			Get
				Return GetSingleDebitMemoPurpose(False)
			End Get
			Set(value As DebitMemoPurposeEntity)
				' During deserialization the link is set up directly on this side only. Otherwise
				' the change goes through the purpose's SetRelatedEntity or UnsetRelatedEntity
				' with "VendorDebitMemo".
				If Me.IsDeserializing Then
					SetupSyncDebitMemoPurpose(value)
				Else
					If value Is Nothing Then
						' Setting Nothing when no purpose is held does nothing.
						If Not Me._debitMemoPurpose Is Nothing Then
							Me._debitMemoPurpose.UnsetRelatedEntity(Me, "VendorDebitMemo")
						End If
					Else
						' Assigning the purpose already held does nothing.
						If Not Object.ReferenceEquals(Me._debitMemoPurpose, value) Then
							value.SetRelatedEntity(Me, "VendorDebitMemo")
						End If
					End If
				End If
			End Set
		End Property
		 
		''' <summary>Gets or sets the lazy loading flag for the DebitMemoPurpose  entity.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchDebitMemoPurpose() As Boolean
			Get
				Return Me._alwaysFetchDebitMemoPurpose
			End Get
			Set(value As Boolean)
				Me._alwaysFetchDebitMemoPurpose = value
			End Set
		End Property

		''' <summary>Gets or sets the flag whether the DebitMemoPurpose entity was already fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedDebitMemoPurpose() As Boolean
			Get
				Return Me._alreadyFetchedDebitMemoPurpose
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False drops the held purpose, so the next access
				' fetches it again. Setting True keeps whatever is held.
				If Me._alreadyFetchedDebitMemoPurpose AndAlso Not value Then
					Me._debitMemoPurpose = Nothing
				End If
				Me._alreadyFetchedDebitMemoPurpose = value
			End Set
		End Property

		''' <summary>Gets or sets a value which will indicate what the GetSingleDebitMemoPurpose() method has to do when no entity is found in the database. If set to true, it will
		''' return a new, empty entity instance. If set to false, it will return Nothing.</summary>
		<Browsable(False)> _
		Public Property DebitMemoPurposeReturnsNewIfNotFound() As Boolean
			Get
				Return Me._debitMemoPurposeReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				Me._debitMemoPurposeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets or sets the related VendorEntity instance.
		''' Alternatively to this property the method 'GetSingleVendor()' can be used to retrieve the related object. </summary>
		<Browsable(False)> _
		Public Overridable Property Vendor() As VendorEntity
			Get
				Return GetSingleVendor(False)
			End Get
			Set(value As VendorEntity)
				' While deserializing, the vendor is synced on this side only. Otherwise the
				' vendor's own SetRelatedEntity or UnsetRelatedEntity is called.
				If Me.IsDeserializing Then
					SetupSyncVendor(value)
				Else
					If value Is Nothing Then
						' Setting Nothing with no vendor held is a no-op.
						If Not Me._vendor Is Nothing Then
							Me._vendor.UnsetRelatedEntity(Me, "VendorDebitMemo")
						End If
					Else
						' Reassigning the same vendor instance is a no-op.
						If Not Object.ReferenceEquals(Me._vendor, value) Then
							value.SetRelatedEntity(Me, "VendorDebitMemo")
						End If
					End If
				End If
			End Set
		End Property
		 
		''' <summary>Gets or sets the lazy loading flag for the Vendor  entity.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchVendor() As Boolean
			Get
				Return Me._alwaysFetchVendor
			End Get
			Set(value As Boolean)
				Me._alwaysFetchVendor = value
			End Set
		End Property

		''' <summary>Gets or sets the flag whether the Vendor entity was already fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendor() As Boolean
			Get
				Return Me._alreadyFetchedVendor
			End Get
			Set(value As Boolean)
				' Clearing the flag also drops the held vendor, forcing a fetch on next access.
				If Me._alreadyFetchedVendor AndAlso Not value Then
					Me._vendor = Nothing
				End If
				Me._alreadyFetchedVendor = value
			End Set
		End Property

		''' <summary>Gets or sets a value which will indicate what the GetSingleVendor() method has to do when no entity is found in the database. If set to true, it will
		''' return a new, empty entity instance. If set to false, it will return Nothing.</summary>
		<Browsable(False)> _
		Public Property VendorReturnsNewIfNotFound() As Boolean
			Get
				Return Me._vendorReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				Me._vendorReturnsNewIfNotFound = value
			End Set
		End Property



#End Region


		#Region "LLBLGenProIsInHierarchyOfType "
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.VendorDebitMemoEntity)
			End Get
		End Property

		#End Region


		''' <summary>Responsible for holding member names for properties for a VendorDebitMemoEntity class. Used for SortExpression instantiation.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name DebitMemoPurpose.</summary>
			Public Shared ReadOnly DebitMemoPurpose As String = "DebitMemoPurpose"
			''' <summary>Member name Vendor.</summary>
			Public Shared ReadOnly Vendor As String = "Vendor"

			''' <summary>
			''' Private so the class only serves as a holder for shared name constants.
			''' </summary>
			Private Sub New()
				' no instances
			End Sub
		End Class

	End Class

End Namespace
