Imports System
Imports System.Xml.Serialization
Imports System.Data
Imports System.Collections.Generic
Imports System.Collections
Imports System.ComponentModel
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses
	''' <summary>Entity base class for the ReceiptVoucherDetail entity.</summary>
	<Serializable()>
	Public MustInherit Class ReceiptVoucherDetailEntityBase
		Inherits CommonEntityBase
	
#Region "Class Member Declarations"
		Private WithEvents _account As AccountEntity
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		Private WithEvents _receiptVoucher As ReceiptVoucherEntity
		Private _alwaysFetchReceiptVoucher, _alreadyFetchedReceiptVoucher, _receiptVoucherReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared  _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region
	
#Region "Class Property Declarations"
		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strReceiptVoucherId">PK value for ReceiptVoucherDetail which data should be fetched into this ReceiptVoucherDetail object</param>
		''' <param name="intLineNo">PK value for ReceiptVoucherDetail which data should be fetched into this ReceiptVoucherDetail object</param>
		Public Sub New(ByVal strReceiptVoucherId As System.String, ByVal intLineNo As Integer)
			MyBase.New()
			InitClassFetch(strReceiptVoucherId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strReceiptVoucherId">PK value for ReceiptVoucherDetail which data should be fetched into this ReceiptVoucherDetail object</param>
		''' <param name="intLineNo">PK value for ReceiptVoucherDetail which data should be fetched into this ReceiptVoucherDetail object</param>
		''' <param name="prefetchPathToUse"></param>
		Public Sub New(ByVal strReceiptVoucherId As System.String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			InitClassFetch(strReceiptVoucherId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strReceiptVoucherId">PK value for ReceiptVoucherDetail which data should be fetched into this ReceiptVoucherDetail object</param>
		''' <param name="intLineNo">PK value for ReceiptVoucherDetail which data should be fetched into this ReceiptVoucherDetail object</param>
		''' <param name="validator">The custom validator object for this ReceiptVoucherDetailEntity</param>
		Public Sub New(ByVal strReceiptVoucherId As System.String, ByVal intLineNo As Integer, ByVal validator As IValidator)
			MyBase.New()
			InitClassFetch(strReceiptVoucherId, intLineNo, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New (ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			 ' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			 ' __LLBLGENPRO_USER_CODE_REGION_END
			_account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			' Event handlers are not serialized, so the AfterSave handler is attached again to a
			' restored related entity.
			If Not _account is Nothing Then
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			_receiptVoucher = CType(info.GetValue("_receiptVoucher", GetType(ReceiptVoucherEntity)), ReceiptVoucherEntity)
			If Not _receiptVoucher is Nothing Then
				AddHandler _receiptVoucher.AfterSave, AddressOf OnEntityAfterSave
			End If
			_receiptVoucherReturnsNewIfNotFound = info.GetBoolean("_receiptVoucherReturnsNewIfNotFound")
			_alwaysFetchReceiptVoucher = info.GetBoolean("_alwaysFetchReceiptVoucher")
			_alreadyFetchedReceiptVoucher = info.GetBoolean("_alreadyFetchedReceiptVoucher")
			
			' Runs only after both related entities and all flags are restored, so the fixup sees
			' the complete member state.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			 ' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor_AfterFixup
			 ' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Performs the desync setup when an FK field has changed. The related entity is desynced and marked as not yet fetched.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Changing a foreign key field drops the cached related entity and clears its fetched
			' flag. The next read then loads the entity matching the new key instead of returning
			' the old one.
			Select Case CType(fieldIndex, ReceiptVoucherDetailFieldIndex)
				Case ReceiptVoucherDetailFieldIndex.StrReceiptVoucherId
					' resetFKFields is False here because the FK field has just been given its new
					' value, and resetting it would undo that change.
					DesetupSyncReceiptVoucher(true, False)
					_alreadyFetchedReceiptVoucher = False
				Case ReceiptVoucherDetailFieldIndex.StrAccountId
					DesetupSyncAccount(true, False)
					_alreadyFetchedAccount = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		
		''' <summary>Will be called after ReadXml is finished, so the object graph is fully de-serialized. This is the right point to signal saves if fixups are required.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After XML deserialization a related entity present in the XML counts as fetched, so
			' reading the property does not replace it with a database load. A related entity
			' missing from the XML will be lazy-loaded.
			_alreadyFetchedAccount = Not (_account Is Nothing)
			_alreadyFetchedReceiptVoucher = Not (_receiptVoucher Is Nothing)

		End Sub

		''' <summary>Gets all relations of the ReceiptVoucherDetailEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a List(Of IEntityRelation) instance</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return ReceiptVoucherDetailEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets all relations of the ReceiptVoucherDetailEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a List(Of IEntityRelation) instance</returns>
		Public Overloads Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' An unknown field name yields an empty collection, not Nothing, so callers indexing
			' element 0 would fail there.
			Select Case fieldName 
				
				Case "Account"
					toReturn.Add(Relations.AccountEntityUsingStrAccountId)

				Case "ReceiptVoucher"
					toReturn.Add(Relations.ReceiptVoucherEntityUsingStrReceiptVoucherId)

				Case Else 
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toAdd As IEntity = Nothing
			toAdd = Nothing
			' A detail marked for deletion serializes no related entities. The fetch flags are
			' still written, so the keys read back in the deserialization constructor are always
			' present.
			If Not Me.MarkedForDeletion Then
				toAdd = _account
			End If
			' These key names must match the names read in the deserialization constructor
			' exactly. Renaming one side breaks deserialization of stored data.
			info.AddValue("_account", toAdd)
			info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _receiptVoucher
			End If
			info.AddValue("_receiptVoucher", toAdd)
			info.AddValue("_receiptVoucherReturnsNewIfNotFound", _receiptVoucherReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchReceiptVoucher", _alwaysFetchReceiptVoucher)
			info.AddValue("_alreadyFetchedReceiptVoucher", _alreadyFetchedReceiptVoucher)
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Account"
					' The flag is set before the assignment, so any SetupSyncAccount call made by
					' the assignment passes True as the fetched state. An entity of another type
					' makes CType throw InvalidCastException.
					_alreadyFetchedAccount = True
					Me.Account = CType(entity, AccountEntity)
				Case "ReceiptVoucher"
					_alreadyFetchedReceiptVoucher = True
					Me.ReceiptVoucher = CType(entity, ReceiptVoucherEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity to that collection.</summary>
		''' <param name="relatedEntity">Related Entity to set as an related entity</param>
		''' <param name="fieldName">Name of the field.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Account"
					SetupSyncAccount(relatedEntity)
				Case "ReceiptVoucher"
					SetupSyncReceiptVoucher(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property by specified name</summary>
		''' <param name="fieldName">Name of the field.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
					' signalRelatedEntity is False, so the related entity's UnsetRelatedEntity is
					' not called again from here. The StrAccountId FK field is reset.
					DesetupSyncAccount(false, True)
				Case "ReceiptVoucher"
					' Same as for Account: the related side is not signalled again, and
					' StrReceiptVoucherId is reset.
					DesetupSyncReceiptVoucher(false, True)
				Case Else 
			End Select
		End Sub


		''' <summary>Gets a List of all entities this Entity depends on, meaning, entities referenced by FKs in this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity) 
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a List of all entities this Entity has a dependency on, meaning entities which have FKs pointing to this Entity.</summary> 
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity) 
			Dim toReturn As New List(Of IEntity)()
			' Only related entities currently held are listed. Nothing triggers a lazy load here.
			If Not Me._account Is Nothing Then
				toReturn.Add(Me._account)
			End If
			If Not Me._receiptVoucher Is Nothing Then
				toReturn.Add(Me._receiptVoucher)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary> 
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Runs once per type from the shared constructor. Every field gets an empty dictionary
			' keyed by its field name.
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
				fieldHashtable = New Dictionary(Of String, String)()
			' Add throws on a duplicate key, so each field name may appear only once.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrReceiptVoucherId", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDetail", fieldHashtable)
		End Sub
#End Region

		''' <summary>Removes the sync logic for member _account</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Overloads Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Field index StrAccountId is the only FK field cleared when resetFKFields is True.
			' _account is cleared afterwards whatever the flags were.
			Me.PerformDesetupSyncRelatedEntity( _account, New PropertyChangedEventHandler( AddressOf OnAccountPropertyChanged ), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "ReceiptVoucherDetail", resetFKFields, New Integer() { CInt(ReceiptVoucherDetailFieldIndex.StrAccountId) } )
			_account = Nothing
		End Sub

		''' <summary>setups the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Overloads Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing, so it is not desynced and
			' resynced.
			If _account IsNot relatedEntity Then
				' The old account is detached, signalled and has its FK field reset before the new
				' one is attached.
				DesetupSyncAccount(true, True)
				_account = CType(relatedEntity, AccountEntity)
				' _alreadyFetchedAccount is passed as it stands at this moment, so callers that
				' set the flag first have it taken into account.
				Me.PerformSetupSyncRelatedEntity( _account, New PropertyChangedEventHandler( AddressOf OnAccountPropertyChanged ), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {} )
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded from related entities.</summary>
		''' <param name="sender">The object which fired the event.</param>
		''' <param name="e">The argument object describing which property changed.</param>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Dim propertyName as String = e.PropertyName

		End Sub


		''' <summary>Removes the sync logic for member _receiptVoucher</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Overloads Sub DesetupSyncReceiptVoucher(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' StrReceiptVoucherId is the only FK field reset here, and _receiptVoucher is always
			' cleared afterwards.
			Me.PerformDesetupSyncRelatedEntity( _receiptVoucher, New PropertyChangedEventHandler( AddressOf OnReceiptVoucherPropertyChanged ), "ReceiptVoucher", Relations.ReceiptVoucherEntityUsingStrReceiptVoucherId, True, signalRelatedEntity, "ReceiptVoucherDetail", resetFKFields, New Integer() { CInt(ReceiptVoucherDetailFieldIndex.StrReceiptVoucherId) } )
			_receiptVoucher = Nothing
		End Sub

		''' <summary>setups the sync logic for member _receiptVoucher</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Overloads Sub SetupSyncReceiptVoucher(ByVal relatedEntity As IEntity)
			If _receiptVoucher IsNot relatedEntity Then
				DesetupSyncReceiptVoucher(true, True)
				_receiptVoucher = CType(relatedEntity, ReceiptVoucherEntity)
				Me.PerformSetupSyncRelatedEntity( _receiptVoucher, New PropertyChangedEventHandler( AddressOf OnReceiptVoucherPropertyChanged ), "ReceiptVoucher", Relations.ReceiptVoucherEntityUsingStrReceiptVoucherId, True, _alreadyFetchedReceiptVoucher, New String() {} )
			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded from related entities.</summary>
		''' <param name="sender">The object which fired the event.</param>
		''' <param name="e">The argument object describing which property changed.</param>
		Private Sub OnReceiptVoucherPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Dim propertyName as String = e.PropertyName

		End Sub
	
#End Region
	
#Region "Fetch Logic"

		''' <summary>Retrieves the corresponding "ReceiptVoucherDetail" object using the PK. Will fetch no-matter what, even if the object is already retrieved.</summary>
		''' <param name="strReceiptVoucherId">The value to use in the filter for the field StrReceiptVoucherId</param>
		''' <param name="intLineNo">The value to use in the filter for the field IntLineNo</param>
		Public Function FetchUsingPK(ByVal strReceiptVoucherId As System.String, ByVal intLineNo As Integer) As Boolean
			' Every FetchUsingPK overload queries the database, even when this instance is already
			' loaded.
			Return FetchUsingPK(strReceiptVoucherId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the corresponding "ReceiptVoucherDetail" object using the PK. Will fetch no-matter what, even if the object is already retrieved.</summary>
		''' <param name="strReceiptVoucherId">The value to use in the filter for the field StrReceiptVoucherId</param>
		''' <param name="intLineNo">The value to use in the filter for the field IntLineNo</param>
		''' <param name="prefetchPathToUse">The prefetch path. To specify paths, see static method "ReceiptVoucherDetailEntity.PrefetchPath.", f.e. PrefetchPath.MyRelatedEntity1.MySubRelatedEntity.FirstLevel(..).</param>
		Public Function FetchUsingPK(ByVal strReceiptVoucherId As System.String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strReceiptVoucherId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the corresponding "ReceiptVoucherDetail" object using the PK. Will fetch no-matter what, even if the object is already retrieved.</summary>
		''' <param name="strReceiptVoucherId">The value to use in the filter for the field StrReceiptVoucherId</param>
		''' <param name="intLineNo">The value to use in the filter for the field IntLineNo</param>
		''' <param name="prefetchPathToUse">The prefetch path. To specify paths, see static method "ReceiptVoucherDetailEntity.PrefetchPath.", f.e. PrefetchPath.MyRelatedEntity1.MySubRelatedEntity.FirstLevel(..).</param>
		''' <param name="contextToUse">The Context instance to use. Can be Nothing.</param>
		Public Function FetchUsingPK(ByVal strReceiptVoucherId As System.String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strReceiptVoucherId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves the corresponding "ReceiptVoucherDetail" object using the PK. Will fetch no-matter what, even if the object is already retrieved.</summary>
		''' <param name="strReceiptVoucherId">The value to use in the filter for the field StrReceiptVoucherId</param>
		''' <param name="intLineNo">The value to use in the filter for the field IntLineNo</param>
		''' <param name="prefetchPathToUse">The prefetch path. To specify paths, see static method "ReceiptVoucherDetailEntity.PrefetchPath.", f.e. PrefetchPath.MyRelatedEntity1.MySubRelatedEntity.FirstLevel(..).</param>
		''' <param name="contextToUse">The Context instance to use. Can be Nothing.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance to use when prefetching entities. </param>
		Public Function FetchUsingPK(ByVal strReceiptVoucherId As System.String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strReceiptVoucherId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

	    ''' <summary>Refetches this entity from the persistent storage</summary>
		''' <returns>True if succeeded, false otherwise</returns>
	    Public Overrides Function Refetch() As Boolean
	        ' Uses the key values currently held. After a key change it loads a different row, or
	        ' none.
	        Return Fetch(Me.StrReceiptVoucherId, Me.IntLineNo, Nothing, Nothing, Nothing)
	    End Function


		''' <summary>Tests the value in the fields collection of the field specified by the enum value specified, for null.</summary>
		''' <param name="fieldIndex">The field index.</param>
		''' <returns>True if the field's value is null, false otherwise.</returns>
		''' <remarks>To test if a field is null, be it because there's no field at fieldIndex in that state, or because the value is null, use IsFieldNull().</remarks>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ReceiptVoucherDetailFieldIndex) As Boolean
			' Reads the IsNull flag of the field object itself. TestCurrentFieldValueForNull
			' instead goes through CheckIfCurrentFieldValueIsNull.
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests the current value in the fields collection of the field specified by the enum value specified, for null. This method will return false if the entity doesn't contain the specified field, or when in that state, the current Value of the field associated with fieldIndex is not null.</summary>
		''' <param name="fieldIndex">The field index.</param>
		''' <returns>True if the field's value (current) is null, false otherwise.</returns>
		''' <remarks>To test if a field is null, be it because there's no field at fieldIndex in that state, or because the value is null, use IsFieldNull().</remarks>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ReceiptVoucherDetailFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


	Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
		Return New ReceiptVoucherDetailRelations().GetAllRelations()
	End Function

		''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount() As AccountEntity
			Return GetSingleAccount(False)
		End Function

		''' <summary> Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1', and optionally forces a fetch of the entity.</summary>
		''' <param name="forceFetch">When set to true, the entity instance will always be refetched from the database, even if the entity was already fetched and not marked as dirty.</param>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			' The lookup runs when the account is not yet marked fetched, when forceFetch is
			' passed, or when AlwaysFetchAccount is set. It is skipped during binary
			' serialization, deserialization and design mode, and then whatever _account already
			' holds is returned unchanged.
			If ( Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim success as Boolean = true
				' When lazy loading is ruled out for this relation, no query is issued and success
				' stays False. The outcome then depends only on _accountReturnsNewIfNotFound and
				' the current _account.
				Dim shouldLazyLoad As Boolean = Me.CheckIfLazyLoadingShouldOccur( Relations.AccountEntityUsingStrAccountId )
				Dim newEntity As New AccountEntity()
				' The placeholder joins this entity's transaction before the fetch, so the fetch
				' runs inside that transaction. It is removed again below if nothing was loaded.
				If ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				success = false
				If shouldLazyLoad Then
					success = newEntity.FetchUsingPK( Me.StrAccountId)
				End IF
				If success Then
					If Not Me.ActiveContext Is Nothing Then
						' The context may hand back an instance it already tracks for the same
						' key, and that instance is kept instead of the fresh one. This keeps one
						' AccountEntity object per key within a context.
						newEntity = CType(Me.ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.Account = newEntity
				ElseIf _accountReturnsNewIfNotFound Then
					' After a failed query the empty new instance replaces the current one. When
					' no query was attempted, an existing _account is kept and the empty instance
					' is used only if there was none.
					If shouldLazyLoad OrElse (Not shouldLazyLoad AndAlso _account Is Nothing) Then
						Me.Account = newEntity
					End If
				Else
					Me.Account = Nothing
				End If
				' A failed or skipped load leaves the flag False, so the next read of Account
				' tries again. This also happens after an empty instance was handed out.
				_alreadyFetchedAccount = success
				If ParticipatesInTransaction AndAlso Not success Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _account
		End Function

		''' <summary>Retrieves the related entity of type 'ReceiptVoucherEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'ReceiptVoucherEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleReceiptVoucher() As ReceiptVoucherEntity
			Return GetSingleReceiptVoucher(False)
		End Function

		''' <summary> Retrieves the related entity of type 'ReceiptVoucherEntity', using a relation of type 'n:1', and optionally forces a fetch of the entity.</summary>
		''' <param name="forceFetch">When set to true, the entity instance will always be refetched from the database, even if the entity was already fetched and not marked as dirty.</param>
		''' <returns>A fetched entity of type 'ReceiptVoucherEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleReceiptVoucher(ByVal forceFetch As Boolean) As ReceiptVoucherEntity
			' Same rules as GetSingleAccount, applied to the receipt voucher keyed by
			' StrReceiptVoucherId.
			If ( Not _alreadyFetchedReceiptVoucher Or forceFetch Or _alwaysFetchReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim success as Boolean = true
				Dim shouldLazyLoad As Boolean = Me.CheckIfLazyLoadingShouldOccur( Relations.ReceiptVoucherEntityUsingStrReceiptVoucherId )
				Dim newEntity As New ReceiptVoucherEntity()
				If ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				success = false
				If shouldLazyLoad Then
					success = newEntity.FetchUsingPK( Me.StrReceiptVoucherId)
				End IF
				If success Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), ReceiptVoucherEntity)
					End If
					Me.ReceiptVoucher = newEntity
				ElseIf _receiptVoucherReturnsNewIfNotFound Then
					' After a failed query the empty instance replaces the current voucher. When
					' no query ran, an existing _receiptVoucher is kept.
					If shouldLazyLoad OrElse (Not shouldLazyLoad AndAlso _receiptVoucher Is Nothing) Then
						Me.ReceiptVoucher = newEntity
					End If
				Else
					Me.ReceiptVoucher = Nothing
				End If
				' Only a successful load stops the next read from querying again.
				_alreadyFetchedReceiptVoucher = success
				If ParticipatesInTransaction AndAlso Not success Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _receiptVoucher
		End Function

		''' <summary>Sets the internal reference to the passed in ActiveContext instance into all related entities</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _account Is Nothing Then
				' The related entities receive this entity's context, so their lazy loads resolve
				' instances through the same context.
				_account.ActiveContext = MyBase.ActiveContext
			End If
			If Not _receiptVoucher Is Nothing Then
				_receiptVoucher.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

#End Region

#Region "Custom Methods"

		''' <summary> Inserts the entity into the database</summary>
		Protected Overrides Function InsertEntity() As Boolean
			' DirectCast throws if CreateDAOInstance is overridden to return another DAO type.
			' UpdateEntity relies on the same cast.
			Dim dao As DaoClasses.ReceiptVoucherDetailDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.ReceiptVoucherDetailDAO)
			Return dao.AddNew(Me.Fields, MyBase.Transaction)
		End Function

		''' <summary> Updates this entity in the database</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As DaoClasses.ReceiptVoucherDetailDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.ReceiptVoucherDetailDAO)
			Return dao.UpdateExisting(Me.Fields, MyBase.Transaction)
		End Function

		''' <summary> Updates this entity in the database which has to match the filter, specified with updateRestriction</summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) as Boolean
			Dim dao As DaoClasses.ReceiptVoucherDetailDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.ReceiptVoucherDetailDAO)
			' The update is applied only where the row also matches updateRestriction.
			Return dao.UpdateExisting(Me.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes this instance of the ReceiptVoucherDetailEntity class with empty key values</summary>
		''' <param name="validatorToUse">a link to the validator object for entity ReceiptVoucherDetailEntity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			' A new entity saved later is inserted rather than updated.
			Me.IsNew = True

			Me.Validator = validatorToUse
			InitClassMembers()


			OnInitialized()
		End Sub

		''' <summary>Creates the fields collection for entity ReceiptVoucherDetailEntity. MUST be overriden by sub-classes which represent sub-types of this entity</summary>
		''' <returns>IEntityFields implementation containing the field definitions for Entity ReceiptVoucherDetailEntity</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ReceiptVoucherDetailEntity)
		End Function
		
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return new Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new ITypeDefaultValue instance</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return new TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, based on the name of the member's in this object. Used by prefetch path logic.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' Both keys are always present. Their values are Nothing when the related entity is
			' not held, and no lazy load is triggered.
			toReturn.Add("Account", _account)
			toReturn.Add("ReceiptVoucher", _receiptVoucher)
			Return toReturn
		End Function

		''' <summary>Initializes this instance of the ReceiptVoucherDetailEntity class using the passed in value.</summary>
		''' <param name="validator">a link to the validator object for entity ReceiptVoucherDetailEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path</param>
		''' <param name="strReceiptVoucherId">element of the PK to use</param>
		''' <param name="intLineNo">element of the PK to use</param>
		Protected Overridable Sub InitClassFetch(ByVal strReceiptVoucherId As System.String, ByVal intLineNo As Integer, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			InitClassMembers()
			' Fields must exist before Fetch, because Fetch writes the key values into them.
			Me.Fields = CreateFields()

			Dim success as Boolean = Fetch( strReceiptVoucherId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' When no row matches, the entity stays new with the requested key already set, so a
			' later save inserts rather than updates.
			Me.IsNew = Not success

			OnInitialized()
		End Sub


		''' <summary>Initializes the member variables of this entity instance</summary>
		Private Sub InitClassMembers()
			_account = Nothing
			' Defaults to True, so a missing account row yields an empty new AccountEntity rather
			' than Nothing.
			_accountReturnsNewIfNotFound = True
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False

			_receiptVoucher = Nothing
			' Defaults to True, so a missing voucher yields an empty new ReceiptVoucherEntity.
			_receiptVoucherReturnsNewIfNotFound = True
			_alwaysFetchReceiptVoucher = False
			_alreadyFetchedReceiptVoucher = False

			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#End Region

#Region "Private Fetch method"
        ''' <summary>Retrieves the corresponding "ReceiptVoucherDetail" object using the PK.</summary>
		''' <param name="strReceiptVoucherId">The value to use in the filter for the field StrReceiptVoucherId</param>
		''' <param name="intLineNo">The value to use in the filter for the field IntLineNo</param>
		''' <param name="prefetchPathToUse">Optional prefetch path to use for this fetch</param>
		''' <param name="contextToUse">explicit context to use. If not specified, the DefaultContext will be used.</param>
		''' <param name="excludedIncludedFields">An optional parameter which allows you to specify fields to skip during fetch or to specifically include during fetch. When not specified, all fields in the entity will be fetched.</param>
		''' <returns>True if the entity was found and loaded succesfully, false otherwise.</returns>
		Private Function Fetch( ByVal strReceiptVoucherId As System.String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()

				' The key values are written into the fields before FetchExisting because the DAO
				' reads the key from this entity. They stay written even when no row is found.
				Me.Fields(CInt(ReceiptVoucherDetailFieldIndex.StrReceiptVoucherId)).ForcedCurrentValueWrite(strReceiptVoucherId)
				Me.Fields(CInt(ReceiptVoucherDetailFieldIndex.IntLineNo)).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Only a Fetched field state counts as success. A missing row returns False
				' without throwing.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO throws, so every OnFetch call is paired
				' with it.
				OnFetchComplete()
			End Try
		End Function

#End Region

#Region "IEntity Members"

		''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateReceiptVoucherDetailDAO()
		End Function

		''' <summary> Creates a new entity factory, responsible for creating new entities of the same type as 'this' is.</summary>
		''' <returns>EntityFactory to create new entities of the same type as this entity.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New ReceiptVoucherDetailEntityFactory()
		End Function

#End Region

		''' <summary>Gets a new RelationFactory which creates IEntityRelation objects to let this entity be related with other entities</summary>
		Public Shared ReadOnly Property Relations As ReceiptVoucherDetailRelations
			Get
				' Each access creates a new relations object. Cache the result when it is used in
				' a loop.
				Return New ReceiptVoucherDetailRelations()
			End Get
		End Property

		''' <summary>Returns the hashtable with custom properties for the entity type this instance is used for.</summary>
		Public Overloads Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets a new PrefetchPathElement instance on which the property "Account" has to be set accoring to a related collection.</summary>
		''' <returns>Filled PrefetchPathElement instance.</returns>
		Public Shared ReadOnly Property PrefetchPathAccount As IPrefetchPathElement
			Get
				' The first entity type equals LLBLGenProEntityTypeValue of this entity. Index 0
				' relies on GetRelationsForField returning exactly one relation for "Account".
				Return New PrefetchPathElement(CType(New AccountCollection(), IEntityCollection), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.ReceiptVoucherDetailEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", RelationType.ManyToOne )
			End Get
		End Property
		''' <summary>Gets a new PrefetchPathElement instance on which the property "ReceiptVoucher" has to be set accoring to a related collection.</summary>
		''' <returns>Filled PrefetchPathElement instance.</returns>
		Public Shared ReadOnly Property PrefetchPathReceiptVoucher As IPrefetchPathElement
			Get
				' Index 0 relies on GetRelationsForField returning exactly one relation for
				' "ReceiptVoucher".
				Return New PrefetchPathElement(CType(New ReceiptVoucherCollection(), IEntityCollection), CType(GetRelationsForField("ReceiptVoucher")(0), IEntityRelation), CInt(EntityType.ReceiptVoucherDetailEntity), CInt(EntityType.ReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "ReceiptVoucher", RelationType.ManyToOne )
			End Get
		End Property

		''' <summary>Gets the name of the entity.</summary>
		<Browsable(False), XmlIgnoreAttribute()>
		Public Overrides ReadOnly Property LLBLGenProEntityName As String
			Get
				Return "ReceiptVoucherDetailEntity"
			End Get
		End Property

		''' <summary>Returns the hashtable with custom properties for the entity type this instance is used for.</summary>
		<Browsable(False), XmlIgnoreAttribute()>
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the custom properties for the fields of the entity this instance is used for.</summary>
		Public Overloads Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<Browsable(False), XmlIgnoreAttribute()>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property


		''' <summary>Gets the value of field CntId.</summary>
		Public Overridable ReadOnly Property CntId As Integer
			Get
				' Read-only: CntId has no setter here.
				Return CType(GetValue(ReceiptVoucherDetailFieldIndex.CntId, true), Integer)
			End Get
		End Property		

		''' <summary>Gets/Sets the value of field StrReceiptVoucherId (primary key).</summary>
		Public Overridable Property StrReceiptVoucherId As String
			Get
				Return CType(GetValue(ReceiptVoucherDetailFieldIndex.StrReceiptVoucherId, true), String)
			End Get
	        Set
	            SetValue(ReceiptVoucherDetailFieldIndex.StrReceiptVoucherId, value, true)
	        End Set
		End Property		

		''' <summary>Gets/Sets the value of field IntLineNo (primary key).</summary>
		Public Overridable Property IntLineNo As Integer
			Get
				Return CType(GetValue(ReceiptVoucherDetailFieldIndex.IntLineNo, true), Integer)
			End Get
	        Set
	            SetValue(ReceiptVoucherDetailFieldIndex.IntLineNo, value, true)
	        End Set
		End Property		

		''' <summary>Gets/Sets the value of field IntSort.</summary>
		Public Overridable Property IntSort As Integer
			Get
				Return CType(GetValue(ReceiptVoucherDetailFieldIndex.IntSort, true), Integer)
			End Get
	        Set
	            SetValue(ReceiptVoucherDetailFieldIndex.IntSort, value, true)
	        End Set
		End Property		

		''' <summary>Gets/Sets the value of field StrAccountId.</summary>
		Public Overridable Property StrAccountId As String
			Get
				Return CType(GetValue(ReceiptVoucherDetailFieldIndex.StrAccountId, true), String)
			End Get
	        Set
	            SetValue(ReceiptVoucherDetailFieldIndex.StrAccountId, value, true)
	        End Set
		End Property		

		''' <summary>Gets/Sets the value of field DecAmountRate.</summary>
		Public Overridable Property DecAmountRate As Double
			Get
				' The stored value is converted with CType to Double, so amounts are handled as
				' binary floating point, not Decimal.
				Return CType(GetValue(ReceiptVoucherDetailFieldIndex.DecAmountRate, true), Double)
			End Get
	        Set
	            SetValue(ReceiptVoucherDetailFieldIndex.DecAmountRate, value, true)
	        End Set
		End Property		

		''' <summary>Gets/Sets the value of field DecAmount.</summary>
		Public Overridable Property DecAmount As Double
			Get
				Return CType(GetValue(ReceiptVoucherDetailFieldIndex.DecAmount, true), Double)
			End Get
	        Set
	            SetValue(ReceiptVoucherDetailFieldIndex.DecAmount, value, true)
	        End Set
		End Property		

		''' <summary>Gets/Sets the value of field StrDetail.</summary>
		Public Overridable Property StrDetail As String
			Get
				Return CType(GetValue(ReceiptVoucherDetailFieldIndex.StrDetail, true), String)
			End Get
	        Set
	            SetValue(ReceiptVoucherDetailFieldIndex.StrDetail, value, true)
	        End Set
		End Property		

		''' <summary>Gets or sets the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
		<Browsable(False)>
		Public Overridable Property Account() As AccountEntity
			Get
				Return GetSingleAccount(False)
			End Get
			Set
				' During deserialization the reference is wired up directly. Otherwise the change
				' goes through the related entity's SetRelatedEntity or UnsetRelatedEntity with
				' the name "ReceiptVoucherDetail".
				If Me.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					' Assigning Nothing when no account is held, or assigning the instance already
					' held, changes nothing.
					If value Is Nothing
						If Not _account Is Nothing Then
							_account.UnsetRelatedEntity(Me, "ReceiptVoucherDetail")
						End If
					Else
						If _account IsNot value
							value.SetRelatedEntity(Me, "ReceiptVoucherDetail")	
						End If
					End If
				End If
			End Set
		End Property
		
		''' <summary>Gets or sets a value which keeps track if the related entity 'AccountEntity' should always be fetched from the persistent storage, even if it's already fetched into memory. </summary>
		<Browsable(False)>
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return _alwaysFetchAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccount = value
			End Set
		End Property

		''' <summary>Gets or sets a value which keeps track if the related entity 'AccountEntity' is already fetched. </summary>
		<Browsable(False)>
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return _alreadyFetchedAccount
			End Get
			Set(ByVal value As Boolean)
				' Switching the flag from True to False drops the cached account, so the next read
				' queries again. Setting it to True keeps whatever is held, including Nothing.
				If _alreadyFetchedAccount AndAlso Not value Then
					_account = Nothing
				End If
				_alreadyFetchedAccount = value
			End Set
		End Property

		''' <summary>Gets or sets a value which keeps track if the related entity 'AccountEntity' should return a new instance if the fetch of related entity doesn't succeed, instead of a null value. </summary>
		<Browsable(False)>
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return _accountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_accountReturnsNewIfNotFound = value
			End Set
		End Property
		''' <summary>Gets or sets the related entity of type 'ReceiptVoucherEntity', using a relation of type 'n:1'</summary>
		<Browsable(False)>
		Public Overridable Property ReceiptVoucher() As ReceiptVoucherEntity
			Get
				Return GetSingleReceiptVoucher(False)
			End Get
			Set
				' Same rules as the Account setter. Assigning Nothing with no voucher held, or the
				' same instance again, is a no-op.
				If Me.IsDeserializing Then
					SetupSyncReceiptVoucher(value)
				Else
					If value Is Nothing
						If Not _receiptVoucher Is Nothing Then
							_receiptVoucher.UnsetRelatedEntity(Me, "ReceiptVoucherDetail")
						End If
					Else
						If _receiptVoucher IsNot value
							value.SetRelatedEntity(Me, "ReceiptVoucherDetail")	
						End If
					End If
				End If
			End Set
		End Property
		
		''' <summary>Gets or sets a value which keeps track if the related entity 'ReceiptVoucherEntity' should always be fetched from the persistent storage, even if it's already fetched into memory. </summary>
		<Browsable(False)>
		Public Property AlwaysFetchReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets or sets a value which keeps track if the related entity 'ReceiptVoucherEntity' is already fetched. </summary>
		<Browsable(False)>
		Public Property AlreadyFetchedReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Switching from True to False drops the cached voucher, forcing a reload on the
				' next read.
				If _alreadyFetchedReceiptVoucher AndAlso Not value Then
					_receiptVoucher = Nothing
				End If
				_alreadyFetchedReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets or sets a value which keeps track if the related entity 'ReceiptVoucherEntity' should return a new instance if the fetch of related entity doesn't succeed, instead of a null value. </summary>
		<Browsable(False)>
		Public Property ReceiptVoucherReturnsNewIfNotFound() As Boolean
			Get
				Return _receiptVoucherReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_receiptVoucherReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Gets the type of the hierarchy this entity is in. The mapped InheritanceHierarchyType value is returned.</summary>
		<Browsable(False), XmlIgnoreAttribute()>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType 
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets if this entity instance is a subtype.</summary>
		<Browsable(False), XmlIgnoreAttribute()>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Gets the type of this instance as an entity type integer.</summary>
		<Browsable(False), XmlIgnoreAttribute()>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				Return CInt(EntityType.ReceiptVoucherDetailEntity)
			End Get
		End Property


		''' <summary>Contains the names of the members as used in code generation</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Account</summary>
			Public Shared ReadOnly Account As String = "Account"
			''' <summary>Member name ReceiptVoucher</summary>
			Public Shared ReadOnly ReceiptVoucher As String = "ReceiptVoucher"
			''' <summary>
			''' The private constructor keeps MemberNames from being instantiated; it holds only
			''' shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
