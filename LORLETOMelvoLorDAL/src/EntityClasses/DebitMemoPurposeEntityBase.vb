Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Xml.Serialization

Namespace EntityClasses

	''' <summary>
	''' Entity base class which represents the base class for the entity <b>DebitMemoPurpose</b>.<br/><br/>
	''' Set collection-valued navigator properties e.g. 
	''' yourDebitMemoPurposeEntity.<seealso cref="DebitMemoPurposeEntity.CustomerDebitMemo">CustomerDebitMemo</seealso>.Add(newCustomerDebitMemo);<br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class DebitMemoPurposeEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _customerDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection
		Private _alwaysFetchCustomerDebitMemo, _alreadyFetchedCustomerDebitMemo As Boolean
		Private WithEvents _vendorDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
		Private _alwaysFetchVendorDebitMemo, _alreadyFetchedVendorDebitMemo As Boolean
		Private WithEvents _currencyCollectionViaCustomerDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaCustomerDebitMemo, _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo As Boolean
		Private WithEvents _customerCollectionViaCustomerDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerDebitMemo, _alreadyFetchedCustomerCollectionViaCustomerDebitMemo As Boolean
		Private WithEvents _vendorCollectionViaVendorDebitMemo As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
		Private _alwaysFetchVendorCollectionViaVendorDebitMemo, _alreadyFetchedVendorCollectionViaVendorDebitMemo As Boolean
		Private WithEvents _account As AccountEntity
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> CTor</summary>
		Shared Sub New()
			' Runs once per type, before the first instance, so the shared dictionaries are ready
			' for CustomProperties and FieldsCustomProperties.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strDebitMemoPurposeId"></param>
		Public Sub New(ByVal strDebitMemoPurposeId As System.String)
			InitClassFetch(strDebitMemoPurposeId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strDebitMemoPurposeId"></param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strDebitMemoPurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strDebitMemoPurposeId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strDebitMemoPurposeId"></param>
		''' <param name="validator">The custom validator object for this DebitMemoPurposeEntity</param>
		Public Sub New(ByVal strDebitMemoPurposeId As System.String, ByVal validator As IValidator)
			InitClassFetch(strDebitMemoPurposeId, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			_customerDebitMemo = CType(info.GetValue("_customerDebitMemo", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection)
			_alwaysFetchCustomerDebitMemo = CBool(info.GetValue("_alwaysFetchCustomerDebitMemo", GetType(System.Boolean)))
			_alreadyFetchedCustomerDebitMemo = CBool(info.GetValue("_alreadyFetchedCustomerDebitMemo", GetType(System.Boolean)))

			_vendorDebitMemo = CType(info.GetValue("_vendorDebitMemo", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection)
			_alwaysFetchVendorDebitMemo = CBool(info.GetValue("_alwaysFetchVendorDebitMemo", GetType(System.Boolean)))
			_alreadyFetchedVendorDebitMemo = CBool(info.GetValue("_alreadyFetchedVendorDebitMemo", GetType(System.Boolean)))

			_currencyCollectionViaCustomerDebitMemo = CType(info.GetValue("_currencyCollectionViaCustomerDebitMemo", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaCustomerDebitMemo = CBool(info.GetValue("_alwaysFetchCurrencyCollectionViaCustomerDebitMemo", GetType(System.Boolean)))
			_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = CBool(info.GetValue("_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo", GetType(System.Boolean)))

			_customerCollectionViaCustomerDebitMemo = CType(info.GetValue("_customerCollectionViaCustomerDebitMemo", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerDebitMemo = CBool(info.GetValue("_alwaysFetchCustomerCollectionViaCustomerDebitMemo", GetType(System.Boolean)))
			_alreadyFetchedCustomerCollectionViaCustomerDebitMemo = CBool(info.GetValue("_alreadyFetchedCustomerCollectionViaCustomerDebitMemo", GetType(System.Boolean)))

			_vendorCollectionViaVendorDebitMemo = CType(info.GetValue("_vendorCollectionViaVendorDebitMemo", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection)
			_alwaysFetchVendorCollectionViaVendorDebitMemo = CBool(info.GetValue("_alwaysFetchVendorCollectionViaVendorDebitMemo", GetType(System.Boolean)))
			_alreadyFetchedVendorCollectionViaVendorDebitMemo = CBool(info.GetValue("_alreadyFetchedVendorCollectionViaVendorDebitMemo", GetType(System.Boolean)))

			' Collection and entity keys read here must match the names written in GetObjectData
			' exactly. A missing key makes GetValue throw during deserialization.
			_account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			' Event handlers are not serialized, so the AfterSave subscription on the account has
			' to be attached again here. A Nothing account gets no handler.
			If Not _account Is Nothing Then
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountReturnsNewIfNotFound = CBool(info.GetValue("_accountReturnsNewIfNotFound", GetType(System.Boolean)))
			_alwaysFetchAccount = CBool(info.GetValue("_alwaysFetchAccount", GetType(System.Boolean)))
			_alreadyFetchedAccount = CBool(info.GetValue("_alreadyFetchedAccount", GetType(System.Boolean)))

			' Runs after every member is restored so the base can rebind field and persistence
			' info to the deserialized fields.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when an FK field which is mapped to a PK field is changed</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, DebitMemoPurposeFieldIndex)
				Case DebitMemoPurposeFieldIndex.StrAccountId
					' When StrAccountId is edited directly, the held account no longer matches it.
					' It is dropped and the other side is signalled, but the FK fields are not
					' reset, since that would wipe the value just written.
					DesetupSyncAccount(True, False)
					' Clearing the flag makes the next Account access load the account for the new
					' StrAccountId.
					_alreadyFetchedAccount = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>ORM provider specific implementation of the IInheritanceInfoProvider, or Nothing if not available.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return  InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After ReadXml a relation counts as fetched only if the XML supplied items. An empty
			' collection is therefore lazy-loaded from storage on first access.
			_alreadyFetchedCustomerDebitMemo = (_customerDebitMemo.Count > 0)
			_alreadyFetchedVendorDebitMemo = (_vendorDebitMemo.Count > 0)
			_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = (_currencyCollectionViaCustomerDebitMemo.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerDebitMemo = (_customerCollectionViaCustomerDebitMemo.Count > 0)
			_alreadyFetchedVendorCollectionViaVendorDebitMemo = (_vendorCollectionViaVendorDebitMemo.Count > 0)
			' The account counts as fetched whenever the XML held one, even if it was never read
			' from storage.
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
				Case "CustomerDebitMemo"
					toReturn.Add(Relations.CustomerDebitMemoEntityUsingStrDebitMemoPurposeId)
				Case "VendorDebitMemo"
					toReturn.Add(Relations.VendorDebitMemoEntityUsingStrDebitMemoPurposeId)
				Case "CurrencyCollectionViaCustomerDebitMemo"
					' Two-hop join. This entity, aliased "DebitMemoPurposeEntity__", joins to
					' CustomerDebitMemo aliased "CustomerDebitMemo_". The next relation continues
					' from that same alias, so both alias strings must stay identical across the
					' two lines.
					toReturn.Add(Relations.CustomerDebitMemoEntityUsingStrDebitMemoPurposeId, "DebitMemoPurposeEntity__", "CustomerDebitMemo_", JoinHint.None)
					' The end entity is left unaliased (String.Empty) because it is the entity the
					' collection itself selects. Aliasing it would detach the join from the
					' fetched rows.
					toReturn.Add(CustomerDebitMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
				Case "CustomerCollectionViaCustomerDebitMemo"
					toReturn.Add(Relations.CustomerDebitMemoEntityUsingStrDebitMemoPurposeId, "DebitMemoPurposeEntity__", "CustomerDebitMemo_", JoinHint.None)
					toReturn.Add(CustomerDebitMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
				Case "VendorCollectionViaVendorDebitMemo"
					' VendorDebitMemo is the intermediate here, under its own "VendorDebitMemo_"
					' alias. The start alias is shared with the customer paths and with the filter
					' built in GetMultiVendorCollectionViaVendorDebitMemo.
					toReturn.Add(Relations.VendorDebitMemoEntityUsingStrDebitMemoPurposeId, "DebitMemoPurposeEntity__", "VendorDebitMemo_", JoinHint.None)
					toReturn.Add(VendorDebitMemoEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorDebitMemo_", String.Empty, JoinHint.None)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim entityValue As IEntity
			Dim collectionValue As IEntityCollection = Nothing
			entityValue = Nothing
			collectionValue = Nothing
			' An entity marked for deletion serializes Nothing in place of its related collections
			' and account, so that graph is not carried across. The flags are still written.
			If Not Me.MarkedForDeletion Then
				collectionValue = _customerDebitMemo
			End If
			info.AddValue("_customerDebitMemo", collectionValue)
			info.AddValue("_alwaysFetchCustomerDebitMemo", _alwaysFetchCustomerDebitMemo)
			info.AddValue("_alreadyFetchedCustomerDebitMemo", _alreadyFetchedCustomerDebitMemo)
			collectionValue = Nothing
			If Not Me.MarkedForDeletion Then
				collectionValue = _vendorDebitMemo
			End If
			info.AddValue("_vendorDebitMemo", collectionValue)
			info.AddValue("_alwaysFetchVendorDebitMemo", _alwaysFetchVendorDebitMemo)
			info.AddValue("_alreadyFetchedVendorDebitMemo", _alreadyFetchedVendorDebitMemo)
			collectionValue = Nothing
			If Not Me.MarkedForDeletion Then
				collectionValue = _currencyCollectionViaCustomerDebitMemo
			End If
			info.AddValue("_currencyCollectionViaCustomerDebitMemo", collectionValue)
			info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerDebitMemo", _alwaysFetchCurrencyCollectionViaCustomerDebitMemo)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo", _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo)
			collectionValue = Nothing
			If Not Me.MarkedForDeletion Then
				collectionValue = _customerCollectionViaCustomerDebitMemo
			End If
			info.AddValue("_customerCollectionViaCustomerDebitMemo", collectionValue)
			info.AddValue("_alwaysFetchCustomerCollectionViaCustomerDebitMemo", _alwaysFetchCustomerCollectionViaCustomerDebitMemo)
			info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerDebitMemo", _alreadyFetchedCustomerCollectionViaCustomerDebitMemo)
			collectionValue = Nothing
			If Not Me.MarkedForDeletion Then
				collectionValue = _vendorCollectionViaVendorDebitMemo
			End If
			info.AddValue("_vendorCollectionViaVendorDebitMemo", collectionValue)
			info.AddValue("_alwaysFetchVendorCollectionViaVendorDebitMemo", _alwaysFetchVendorCollectionViaVendorDebitMemo)
			info.AddValue("_alreadyFetchedVendorCollectionViaVendorDebitMemo", _alreadyFetchedVendorCollectionViaVendorDebitMemo)
			entityValue = Nothing
			If Not Me.MarkedForDeletion Then
				entityValue = _account
			End If
			info.AddValue("_account", entityValue)
			info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)

			' Base data is written last; the member keys above must not clash with names the base
			' uses.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Account"
					' The fetched flag is set before the property is used. The Account getter then
					' returns at once instead of triggering a lazy load while prefetch results are
					' being applied.
					_alreadyFetchedAccount = True
					Me.Account = CType(entity, AccountEntity)
				Case "CustomerDebitMemo"
					' Set before touching the CustomerDebitMemo property for the same reason: that
					' getter would otherwise run a query and merge database rows into the
					' prefetched set.
					_alreadyFetchedCustomerDebitMemo = True
					' A Nothing entity still marks the relation as fetched, which records an empty
					' prefetch result so no later lazy load is attempted.
					If Not entity Is Nothing Then
						Me.CustomerDebitMemo.Add(CType(entity, CustomerDebitMemoEntity))
					End If
				Case "VendorDebitMemo"
					_alreadyFetchedVendorDebitMemo = True
					If Not entity Is Nothing Then
						Me.VendorDebitMemo.Add(CType(entity, VendorDebitMemoEntity))
					End If
				Case "CurrencyCollectionViaCustomerDebitMemo"
					_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaCustomerDebitMemo.Add(CType(entity, CurrencyEntity))
					End If
				Case "CustomerCollectionViaCustomerDebitMemo"
					_alreadyFetchedCustomerCollectionViaCustomerDebitMemo = True
					If Not entity Is Nothing Then
						Me.CustomerCollectionViaCustomerDebitMemo.Add(CType(entity, CustomerEntity))
					End If
				Case "VendorCollectionViaVendorDebitMemo"
					_alreadyFetchedVendorCollectionViaVendorDebitMemo = True
					If Not entity Is Nothing Then
						Me.VendorCollectionViaVendorDebitMemo.Add(CType(entity, VendorEntity))
					End If
				Case Else
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Account"
					SetupSyncAccount(relatedEntity)
				Case "CustomerDebitMemo"
					' Adds straight to the field rather than through the property, so no lazy
					' fetch is triggered by the memo attaching itself.
					_customerDebitMemo.Add(CType(relatedEntity, CustomerDebitMemoEntity))
				Case "VendorDebitMemo"
					_vendorDebitMemo.Add(CType(relatedEntity, VendorDebitMemoEntity))
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity() </summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
					' The account initiated this removal, so it is not signalled back, which would
					' recurse. The StrAccountId field is reset so the foreign key no longer points
					' to it.
					DesetupSyncAccount(False, True)
				Case "CustomerDebitMemo"
					' The base removes the entity from the collection. When
					' signalRelatedEntityManyToOne is True, it also tells the memo to drop its
					' reference back to this purpose.
					MyBase.PerformRelatedEntityRemoval(_customerDebitMemo, relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorDebitMemo"
					MyBase.PerformRelatedEntityRemoval(_vendorDebitMemo, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Returned empty. The memos that reference this purpose are reported through
			' GetMemberEntityCollections, not as single depending entities.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Only an account already loaded is reported; no lazy fetch is triggered here. Its FK
			' side means it must be saved before this entity in a recursive save.
			If Not _account Is Nothing Then
				toReturn.Add(_account)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the two direct 1:n collections are listed. The m:n collections reached via the
			' memos are not, so they take no part in recursive saves from here.
			toReturn.Add(_customerDebitMemo)
			toReturn.Add(_vendorDebitMemo)
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strDebitMemoPurposeId"></param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strDebitMemoPurposeId As System.String) As Boolean
			Return FetchUsingPK(strDebitMemoPurposeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strDebitMemoPurposeId"></param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strDebitMemoPurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strDebitMemoPurposeId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strDebitMemoPurposeId"></param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strDebitMemoPurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strDebitMemoPurposeId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strDebitMemoPurposeId"></param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strDebitMemoPurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strDebitMemoPurposeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the in-memory StrDebitMemoPurposeId. If the key was changed but not saved, this
			' loads the row for the new key, not the one originally fetched.
			Return Fetch(Me.StrDebitMemoPurposeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As DebitMemoPurposeFieldIndex) As Boolean
			' Tests the field's stored original value, not the current one; a value assigned in
			' memory does not change the result.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As DebitMemoPurposeFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New LORLETO.MelvoLor.DAL.RelationClasses.DebitMemoPurposeRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerDebitMemoEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'CustomerDebitMemoEntity'</returns>
		Public Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection
			' The collection's current factory is passed on; a Nothing factory in the full
			' overload keeps whatever the collection already uses.
			Return GetMultiCustomerDebitMemo(forceFetch, _customerDebitMemo.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerDebitMemoEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection
			Return GetMultiCustomerDebitMemo(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerDebitMemoEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of type 'CustomerDebitMemoEntity'</returns>
		Public Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection
			Return GetMultiCustomerDebitMemo(forceFetch, _customerDebitMemo.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerDebitMemoEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection
			' Or is used rather than OrElse; with plain Booleans the result is the same. No query
			' runs while serializing, deserializing or in design mode, so touching the property in
			' those states returns whatever the collection holds without a database hit.
			If ( Not _alreadyFetchedCustomerDebitMemo Or forceFetch Or _alwaysFetchCustomerDebitMemo) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' The collection is enlisted in this entity's transaction before fetching, so the
				' read uses the same connection and sees uncommitted changes made within it. The
				' check stops it being added twice.
				If MyBase.ParticipatesInTransaction AndAlso Not _customerDebitMemo.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerDebitMemo)
				End If
				' Without forceFetch, clearing is suppressed, so items already in the collection
				' (including unsaved additions) are kept and fetched rows are merged in. With
				' forceFetch, the collection is cleared first and pending changes in it are
				' discarded.
				_customerDebitMemo.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_customerDebitMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				' The position of Me in this argument list chooses which foreign key of
				' CustomerDebitMemo is filtered on. The other slots stay Nothing so that only the
				' StrDebitMemoPurposeId relation restricts the rows.
				_customerDebitMemo.GetMultiManyToOne(Nothing, Nothing, Me, Filter)
				' The suppress flag is reset at once so that unrelated GetMulti calls on the same
				' collection clear as usual.
				_customerDebitMemo.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerDebitMemo = True
			End If
			Return _customerDebitMemo
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CustomerDebitMemo'. These settings will be taken into account
		''' when the property CustomerDebitMemo is requested or GetMultiCustomerDebitMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (null), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersCustomerDebitMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These settings are read only when a fetch actually runs. Once the collection is
			' loaded, they take effect only after forceFetch, AlwaysFetch or resetting the fetched
			' flag. A maxNumberOfItemsToReturn of 0 means no limit.
			_customerDebitMemo.SortClauses = sortClauses
			_customerDebitMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'VendorDebitMemoEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'VendorDebitMemoEntity'</returns>
		Public Function GetMultiVendorDebitMemo(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
			Return GetMultiVendorDebitMemo(forceFetch, _vendorDebitMemo.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'VendorDebitMemoEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Function GetMultiVendorDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
			Return GetMultiVendorDebitMemo(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'VendorDebitMemoEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of type 'VendorDebitMemoEntity'</returns>
		Public Function GetMultiVendorDebitMemo(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
			Return GetMultiVendorDebitMemo(forceFetch, _vendorDebitMemo.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'VendorDebitMemoEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiVendorDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
			If ( Not _alreadyFetchedVendorDebitMemo Or forceFetch Or _alwaysFetchVendorDebitMemo) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _vendorDebitMemo.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_vendorDebitMemo)
				End If
				_vendorDebitMemo.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_vendorDebitMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me takes the first slot here, unlike the CustomerDebitMemo call. Each
				' collection's GetMultiManyToOne has its own parameter order, so the slot must
				' match that collection's signature.
				_vendorDebitMemo.GetMultiManyToOne(Me, Nothing, Filter)
				_vendorDebitMemo.SuppressClearInGetMulti = False
				_alreadyFetchedVendorDebitMemo = True
			End If
			Return _vendorDebitMemo
		End Function

		''' <summary>Sets the collection parameters for the collection for 'VendorDebitMemo'. These settings will be taken into account
		''' when the property VendorDebitMemo is requested or GetMultiVendorDebitMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (null), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersVendorDebitMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_vendorDebitMemo.SortClauses = sortClauses
			_vendorDebitMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'CurrencyEntity'</returns>
		Public Function GetMultiCurrencyCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaCustomerDebitMemo(forceFetch, _currencyCollectionViaCustomerDebitMemo.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			If ( Not _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerDebitMemo) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaCustomerDebitMemo.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaCustomerDebitMemo)
				End If
				' The filter is built on each fetch from the current StrDebitMemoPurposeId, so a
				' changed key is honoured by the next fetch.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "DebitMemoPurposeEntity__" must match the start alias used in
				' GetRelationsForField for this field. If either is renamed alone, the predicate
				' refers to an alias missing from the join and the query fails.
				filter.Add(New FieldCompareValuePredicate(DebitMemoPurposeFields.StrDebitMemoPurposeId, ComparisonOperator.Equal, Me.StrDebitMemoPurposeId, "DebitMemoPurposeEntity__"))
				_currencyCollectionViaCustomerDebitMemo.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_currencyCollectionViaCustomerDebitMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				_currencyCollectionViaCustomerDebitMemo.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaCustomerDebitMemo"))
				_currencyCollectionViaCustomerDebitMemo.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = True
			End If
			Return _currencyCollectionViaCustomerDebitMemo
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaCustomerDebitMemo'. These settings will be taken into account
		''' when the property CurrencyCollectionViaCustomerDebitMemo is requested or GetMultiCurrencyCollectionViaCustomerDebitMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (null), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerDebitMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_currencyCollectionViaCustomerDebitMemo.SortClauses = sortClauses
			_currencyCollectionViaCustomerDebitMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'CustomerEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'CustomerEntity'</returns>
		Public Function GetMultiCustomerCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomerCollectionViaCustomerDebitMemo(forceFetch, _customerCollectionViaCustomerDebitMemo.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			If ( Not _alreadyFetchedCustomerCollectionViaCustomerDebitMemo Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerDebitMemo) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerDebitMemo.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerDebitMemo)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(DebitMemoPurposeFields.StrDebitMemoPurposeId, ComparisonOperator.Equal, Me.StrDebitMemoPurposeId, "DebitMemoPurposeEntity__"))
				_customerCollectionViaCustomerDebitMemo.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_customerCollectionViaCustomerDebitMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				_customerCollectionViaCustomerDebitMemo.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerDebitMemo"))
				_customerCollectionViaCustomerDebitMemo.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerCollectionViaCustomerDebitMemo = True
			End If
			Return _customerCollectionViaCustomerDebitMemo
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerDebitMemo'. These settings will be taken into account
		''' when the property CustomerCollectionViaCustomerDebitMemo is requested or GetMultiCustomerCollectionViaCustomerDebitMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (null), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerDebitMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_customerCollectionViaCustomerDebitMemo.SortClauses = sortClauses
			_customerCollectionViaCustomerDebitMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'VendorEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'VendorEntity'</returns>
		Public Function GetMultiVendorCollectionViaVendorDebitMemo(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			Return GetMultiVendorCollectionViaVendorDebitMemo(forceFetch, _vendorCollectionViaVendorDebitMemo.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'VendorEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiVendorCollectionViaVendorDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			If ( Not _alreadyFetchedVendorCollectionViaVendorDebitMemo Or forceFetch Or _alwaysFetchVendorCollectionViaVendorDebitMemo) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _vendorCollectionViaVendorDebitMemo.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_vendorCollectionViaVendorDebitMemo)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(DebitMemoPurposeFields.StrDebitMemoPurposeId, ComparisonOperator.Equal, Me.StrDebitMemoPurposeId, "DebitMemoPurposeEntity__"))
				_vendorCollectionViaVendorDebitMemo.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_vendorCollectionViaVendorDebitMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				_vendorCollectionViaVendorDebitMemo.GetMulti(filter, GetRelationsForField("VendorCollectionViaVendorDebitMemo"))
				_vendorCollectionViaVendorDebitMemo.SuppressClearInGetMulti = False
				_alreadyFetchedVendorCollectionViaVendorDebitMemo = True
			End If
			Return _vendorCollectionViaVendorDebitMemo
		End Function

		''' <summary>Sets the collection parameters for the collection for 'VendorCollectionViaVendorDebitMemo'. These settings will be taken into account
		''' when the property VendorCollectionViaVendorDebitMemo is requested or GetMultiVendorCollectionViaVendorDebitMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (null), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaVendorDebitMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_vendorCollectionViaVendorDebitMemo.SortClauses = sortClauses
			_vendorCollectionViaVendorDebitMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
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
			' A fetch runs when the account was never loaded, when forceFetch is set, or when
			' AlwaysFetchAccount is on. It is skipped while serializing, deserializing or in
			' design mode, and the held _account, possibly Nothing, is returned unchanged.
			If ( Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As AccountEntity
				' The base decides from the relation whether lazy loading may happen, for example
				' whether the foreign key has a value. When it returns False, no query runs and
				' the not-found branch below is taken.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				newEntity = New AccountEntity()
				If MyBase.ParticipatesInTransaction Then
					' The candidate account is enlisted before the fetch so it reads inside the
					' same transaction. It is taken out again below when nothing was found, so an
					' empty instance never stays enlisted.
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrAccountId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' With an active context, the instance already tracked for this row
						' replaces the freshly fetched one, so one account row maps to one object
						' within the context.
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), AccountEntity)
					End If
					' Assigning through the Account property rather than the field routes the
					' change through the account's SetRelatedEntity, so both sides of the relation
					' are wired.
					Me.Account = newEntity
				Else
					If _accountReturnsNewIfNotFound Then
						' When no lazy load was attempted and an account is already held, it is
						' kept. A blank instance replaces it only after a real lookup found
						' nothing, or when nothing was held.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _account Is Nothing) Then
							Me.Account = newEntity
						End If
					Else
						' With AccountReturnsNewIfNotFound off, a failed or skipped lookup clears
						' the relation, so callers must handle Nothing.
						Me.Account = Nothing
					End If
				End If
				' The flag records only a successful fetch. After a miss, the next access queries
				' again instead of caching the empty or blank result.
				_alreadyFetchedAccount = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _account
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			_customerDebitMemo.ActiveContext = MyBase.ActiveContext
			_vendorDebitMemo.ActiveContext = MyBase.ActiveContext
			_currencyCollectionViaCustomerDebitMemo.ActiveContext = MyBase.ActiveContext
			_customerCollectionViaCustomerDebitMemo.ActiveContext = MyBase.ActiveContext
			_vendorCollectionViaVendorDebitMemo.ActiveContext = MyBase.ActiveContext
			If Not _account Is Nothing Then
				_account.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.DebitMemoPurposeDAO = CType(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.DebitMemoPurposeDAO)
			' The DAO writes the fields inside this entity's transaction, if any; the Boolean
			' reports whether the insert succeeded.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.DebitMemoPurposeDAO = CType(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.DebitMemoPurposeDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.DebitMemoPurposeDAO = CType(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.DebitMemoPurposeDAO)
			' The restriction is added to the UPDATE's WHERE clause. When it matches no row,
			' nothing is updated and False is returned.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			MyBase.Fields = CreateFields()
			' A blank entity is new from the start, so the first Save inserts.
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DebitMemoPurposeEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets the related data for this entity indexed with the name of the Property which holds the related entity</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)
			' Returns the held members as they are; no lazy loading happens, so Account may be
			' Nothing and collections may be unfilled.
			toReturn.Add("Account", _account)
			toReturn.Add("CustomerDebitMemo", _customerDebitMemo)
			toReturn.Add("VendorDebitMemo", _vendorDebitMemo)
			toReturn.Add("CurrencyCollectionViaCustomerDebitMemo", _currencyCollectionViaCustomerDebitMemo)
			toReturn.Add("CustomerCollectionViaCustomerDebitMemo", _customerCollectionViaCustomerDebitMemo)
			toReturn.Add("VendorCollectionViaVendorDebitMemo", _vendorCollectionViaVendorDebitMemo)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strDebitMemoPurposeId"></param>
		''' <param name="validator">The validator object for this DebitMemoPurposeEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strDebitMemoPurposeId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			' Members are created before the fetch so the related collections exist if a prefetch
			' path fills them during Fetch.
			InitClassMembers()
			MyBase.Fields = CreateFields()
			' Fields must exist before Fetch is called, because Fetch writes the key into
			' Fields(2). When no row matches, the entity is left marked new, so a later Save
			' inserts instead of updating.
			Dim wasSuccesful As Boolean = Fetch(strDebitMemoPurposeId, prefetchPathToUse, Nothing, Nothing)
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' The containing entity info tells each memo collection which property on its items
			' ("DebitMemoPurpose") points back here. Items added to it are then linked to this
			' purpose.
			_customerDebitMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection(New CustomerDebitMemoEntityFactory())
			_customerDebitMemo.SetContainingEntityInfo(Me, "DebitMemoPurpose")
			_alwaysFetchCustomerDebitMemo = False
			_alreadyFetchedCustomerDebitMemo = False
			_vendorDebitMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection(New VendorDebitMemoEntityFactory())
			_vendorDebitMemo.SetContainingEntityInfo(Me, "DebitMemoPurpose")
			_alwaysFetchVendorDebitMemo = False
			_alreadyFetchedVendorDebitMemo = False
			' The m:n collections get no containing entity info. Adding to them does not link
			' anything back to this purpose.
			_currencyCollectionViaCustomerDebitMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaCustomerDebitMemo = False
			_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = False
			_customerCollectionViaCustomerDebitMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerDebitMemo = False
			_alreadyFetchedCustomerCollectionViaCustomerDebitMemo = False
			_vendorCollectionViaVendorDebitMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New VendorEntityFactory())
			_alwaysFetchVendorCollectionViaVendorDebitMemo = False
			_alreadyFetchedVendorCollectionViaVendorDebitMemo = False
			_account = Nothing
			' By default a missing account yields a blank AccountEntity rather than Nothing, so
			' code reading Account gets an object even when StrAccountId matches no row.
			_accountReturnsNewIfNotFound = True
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False

			' Injection runs after all members are set so injected services see a fully
			' initialised entity, and before OnInitClassMembersComplete so overrides can rely on
			' them.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' One empty dictionary per field, keyed by the property name. The twelve names match
			' field indexes 0 to 11 used by the property accessors below.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDebitMemoPurposeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDebitMemoFor", fieldHashtable)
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

		''' <summary>Removes the sync logic for member _account</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Only StrAccountId is listed as the FK field to reset. Adding a second FK column to
			' this relation means adding its index to this array.
			Me.PerformDesetupSyncRelatedEntity( _account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "DebitMemoPurpose", resetFKFields, New Integer() { CInt(DebitMemoPurposeFieldIndex.StrAccountId) } )
			_account = Nothing
		End Sub

		''' <summary>setups the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Early exit for the same instance. Running the desetup would reset the StrAccountId
			' foreign key and then rebind the same object.
			If _account Is relatedEntity Then
				Return
			End If
			' The old account is unhooked first, with the signal on and FK reset, before the new
			' one is stored. The PropertyChanged handler is never attached to two accounts at
			' once.
			DesetupSyncAccount(True, True)
			_account = CType(relatedEntity, AccountEntity)
			' The current fetched flag is passed through so that setting an account does not by
			' itself mark Account as loaded from storage.
			Me.PerformSetupSyncRelatedEntity( _account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() { } )
		End Sub

		''' <summary>Handles property changed events of related entity Account. These events are routed to the public PropertyChanged event in EntityBase by this method.</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">property changed event arguments</param>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key, with an exclusion filter.</summary>
		''' <param name="strDebitMemoPurposeId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch - used in concurrency scenarios.</param>
		''' <param name="excludedIncludedFields">The list of field index values for the fields to exclude in the fetch, or which fields to only include. See the <seealso cref="ExcludeIncludeFieldsList"></seealso> class for further details</param>
		''' <returns>True if the Fetch succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strDebitMemoPurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' The key is written into field index 2, the StrDebitMemoPurposeId slot, before
				' the DAO runs, because FetchExisting reads the key from this entity's own fields
				' rather than from a parameter. If the field order changes, this index must follow
				' StrDebitMemoPurposeId or the fetch will filter on the wrong column.
				Me.Fields(2).ForcedCurrentValueWrite(strDebitMemoPurposeId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields reached the Fetched state. No matching row, or an empty
				' or Nothing key, returns False rather than throwing. The OnFetchComplete call in
				' Finally still runs when the DAO throws.
				toReturn = Me.Fields.State = EntityState.Fetched
			Finally
				OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates the DAO instance.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateDebitMemoPurposeDAO()
		End Function

		''' <summary>Creates the entity factory.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New LORLETO.MelvoLor.DAL.FactoryClasses.DebitMemoPurposeEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>Creates a new instance of the relations factory, the factory which produces the predicate expressions to define relations in queries for this Entity</summary>
		Public Shared ReadOnly Property Relations() As LORLETO.MelvoLor.DAL.RelationClasses.DebitMemoPurposeRelations
			Get
				' A new relations object is built on every access. That is why the prefetch paths
				' below can call SetAliases on a relation they obtain from it without changing the
				' relation seen by other callers.
				Return New LORLETO.MelvoLor.DAL.RelationClasses.DebitMemoPurposeRelations()
			End Get
		End Property

		''' <summary>Static property to retrieve the custom property hashtable of this entity or field custom propery hashtables based on the field name specified.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Retrieves the bare PrefetchPathElement to fetch a related entity of type 'CustomerDebitMemo' as a PrefetchPathElement.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation to pass to a fetch method as prefetch path element</returns>
		''' <remarks>You can call this property multiple times to gain multiple instances of the same prefetch path element type, and assign it to different
		''' subpaths which are prefetched using this element.</remarks>
		Public Shared ReadOnly Property PrefetchPathCustomerDebitMemo() As IPrefetchPathElement
			Get
				' Index 0 is taken because a direct 1:n field maps to exactly one relation in
				' GetRelationsForField. An unknown name there returns an empty collection, and
				' this line would then fail.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection(), CType(GetRelationsForField("CustomerDebitMemo")(0), IEntityRelation), CInt(EntityType.DebitMemoPurposeEntity), CInt(EntityType.CustomerDebitMemoEntity), 0, Nothing, Nothing, Nothing, "CustomerDebitMemo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Retrieves the bare PrefetchPathElement to fetch a related entity of type 'VendorDebitMemo' as a PrefetchPathElement.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation to pass to a fetch method as prefetch path element</returns>
		''' <remarks>You can call this property multiple times to gain multiple instances of the same prefetch path element type, and assign it to different
		''' subpaths which are prefetched using this element.</remarks>
		Public Shared ReadOnly Property PrefetchPathVendorDebitMemo() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection(), CType(GetRelationsForField("VendorDebitMemo")(0), IEntityRelation), CInt(EntityType.DebitMemoPurposeEntity), CInt(EntityType.VendorDebitMemoEntity), 0, Nothing, Nothing, Nothing, "VendorDebitMemo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Retrieves the bare PrefetchPathElement to fetch a related entity of type 'Currency' using the relations between the specified entities as a PrefetchPathElement.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation to pass to a fetch method as prefetch path element</returns>
		''' <remarks>You can call this property multiple times to gain multiple instances of the same prefetch path element type, and assign it to different
		''' subpaths which are prefetched using this element.</remarks>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerDebitMemo() As IPrefetchPathElement
			Get
				Dim toReturn As IEntityRelation = Relations.CustomerDebitMemoEntityUsingStrDebitMemoPurposeId
				' Aliasing the intermediate here keeps the prefetch join consistent with the
				' "CustomerDebitMemo_" alias used by the second hop in GetRelationsForField.
				toReturn.SetAliases(String.Empty, "CustomerDebitMemo_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), toReturn, CInt(EntityType.DebitMemoPurposeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerDebitMemo"), "CurrencyCollectionViaCustomerDebitMemo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Retrieves the bare PrefetchPathElement to fetch a related entity of type 'Customer' using the relations between the specified entities as a PrefetchPathElement.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation to pass to a fetch method as prefetch path element</returns>
		''' <remarks>You can call this property multiple times to gain multiple instances of the same prefetch path element type, and assign it to different
		''' subpaths which are prefetched using this element.</remarks>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerDebitMemo() As IPrefetchPathElement
			Get
				Dim toReturn As IEntityRelation = Relations.CustomerDebitMemoEntityUsingStrDebitMemoPurposeId
				toReturn.SetAliases(String.Empty, "CustomerDebitMemo_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(), toReturn, CInt(EntityType.DebitMemoPurposeEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerDebitMemo"), "CustomerCollectionViaCustomerDebitMemo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Retrieves the bare PrefetchPathElement to fetch a related entity of type 'Vendor' using the relations between the specified entities as a PrefetchPathElement.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation to pass to a fetch method as prefetch path element</returns>
		''' <remarks>You can call this property multiple times to gain multiple instances of the same prefetch path element type, and assign it to different
		''' subpaths which are prefetched using this element.</remarks>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaVendorDebitMemo() As IPrefetchPathElement
			Get
				Dim toReturn As IEntityRelation = Relations.VendorDebitMemoEntityUsingStrDebitMemoPurposeId
				toReturn.SetAliases(String.Empty, "VendorDebitMemo_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), toReturn, CInt(EntityType.DebitMemoPurposeEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaVendorDebitMemo"), "VendorCollectionViaVendorDebitMemo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Retrieves the bare PrefetchPathElement to fetch a related entity of type 'Account' as a PrefetchPathElement.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation to pass to a fetch method as prefetch path element</returns>
		''' <remarks>You can call this property multiple times to gain multiple instances of the same prefetch path element type, and assign it to different
		''' subpaths which are prefetched using this element.</remarks>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.DebitMemoPurposeEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "DebitMemoPurposeEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance. The returned Hashtable contains per fieldname a hashtable of name-value pairs.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity DebitMemoPurpose</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' Read-only: index 0 has no setter, so CntId is filled only from storage. GetValue
				' indexes here must stay in the order of the field set built by CreateFields.
				Return CInt(GetValue(0, True))
			End Get
		End Property

		''' <summary>The IntFiscalYear property of the Entity DebitMemoPurpose</summary>
		Public Overridable Property IntFiscalYear() As System.Int32
			Get
				Return CInt(GetValue(1, True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary>The StrDebitMemoPurposeId property of the Entity DebitMemoPurpose</summary>
		Public Overridable Property StrDebitMemoPurposeId() As System.String
			Get
				Return CStr(GetValue(2, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary>The StrDebitMemoFor property of the Entity DebitMemoPurpose</summary>
		Public Overridable Property StrDebitMemoFor() As System.String
			Get
				Return CStr(GetValue(3, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary>The StrDescriptionEn property of the Entity DebitMemoPurpose</summary>
		Public Overridable Property StrDescriptionEn() As System.String
			Get
				Return CStr(GetValue(4, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary>The StrDescriptionAr property of the Entity DebitMemoPurpose</summary>
		Public Overridable Property StrDescriptionAr() As System.String
			Get
				Return CStr(GetValue(5, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary>The StrAccountId property of the Entity DebitMemoPurpose</summary>
		Public Overridable Property StrAccountId() As System.String
			Get
				Return CStr(GetValue(6, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity DebitMemoPurpose</summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				' Field 7 is an Int16. Values outside -32768 to 32767 overflow in CShort.
				Return CShort(GetValue(7, True))
			End Get
			Set(ByVal value As System.Int16)
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity DebitMemoPurpose</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CDate(GetValue(8, True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity DebitMemoPurpose</summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CStr(GetValue(9, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity DebitMemoPurpose</summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CStr(GetValue(10, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(10, value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity DebitMemoPurpose</summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CStr(GetValue(11, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(11, value, True)
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'CustomerDebitMemoEntity' using a relation of type '1:n'.</summary>
		Public Overridable ReadOnly Property CustomerDebitMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection
			Get
				Return GetMultiCustomerDebitMemo(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerDebitMemo. When set to true, CustomerDebitMemo is always refetched from the
		''' persistent storage. When set to false, the data is only fetched the first time CustomerDebitMemo is accessed.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerDebitMemo() As Boolean
			Get
				Return _alwaysFetchCustomerDebitMemo
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerDebitMemo = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property CustomerDebitMemo already has been fetched. Setting this property to false when CustomerDebitMemo has been fetched
		''' will clear the CustomerDebitMemo collection well. Setting this property to true while CustomerDebitMemo hasn't been fetched disables lazy loading for CustomerDebitMemo</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerDebitMemo() As Boolean
			Get
				Return _alreadyFetchedCustomerDebitMemo
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False clears the collection, so the next access
				' reloads rather than merging into stale items. Setting True on an unloaded
				' relation just blocks lazy loading.
				If _alreadyFetchedCustomerDebitMemo AndAlso Not value AndAlso Not _customerDebitMemo Is Nothing Then
					_customerDebitMemo.Clear()
				End If
				_alreadyFetchedCustomerDebitMemo = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'VendorDebitMemoEntity' using a relation of type '1:n'.</summary>
		Public Overridable ReadOnly Property VendorDebitMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorDebitMemoCollection
			Get
				Return GetMultiVendorDebitMemo(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for VendorDebitMemo. When set to true, VendorDebitMemo is always refetched from the
		''' persistent storage. When set to false, the data is only fetched the first time VendorDebitMemo is accessed.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchVendorDebitMemo() As Boolean
			Get
				Return _alwaysFetchVendorDebitMemo
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchVendorDebitMemo = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property VendorDebitMemo already has been fetched. Setting this property to false when VendorDebitMemo has been fetched
		''' will clear the VendorDebitMemo collection well. Setting this property to true while VendorDebitMemo hasn't been fetched disables lazy loading for VendorDebitMemo</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorDebitMemo() As Boolean
			Get
				Return _alreadyFetchedVendorDebitMemo
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedVendorDebitMemo AndAlso Not value AndAlso Not _vendorDebitMemo Is Nothing Then
					_vendorDebitMemo.Clear()
				End If
				_alreadyFetchedVendorDebitMemo = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaCustomerDebitMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaCustomerDebitMemo(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CurrencyCollectionViaCustomerDebitMemo. When set to true, CurrencyCollectionViaCustomerDebitMemo is always refetched from the
		''' persistent storage. When set to false, the data is only fetched the first time CurrencyCollectionViaCustomerDebitMemo is accessed.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaCustomerDebitMemo() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaCustomerDebitMemo
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaCustomerDebitMemo = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property CurrencyCollectionViaCustomerDebitMemo already has been fetched. Setting this property to false when CurrencyCollectionViaCustomerDebitMemo has been fetched
		''' will clear the CurrencyCollectionViaCustomerDebitMemo collection well. Setting this property to true while CurrencyCollectionViaCustomerDebitMemo hasn't been fetched disables lazy loading for CurrencyCollectionViaCustomerDebitMemo</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaCustomerDebitMemo() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo AndAlso Not value AndAlso Not _currencyCollectionViaCustomerDebitMemo Is Nothing Then
					_currencyCollectionViaCustomerDebitMemo.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'CustomerEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerDebitMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerDebitMemo(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerCollectionViaCustomerDebitMemo. When set to true, CustomerCollectionViaCustomerDebitMemo is always refetched from the
		''' persistent storage. When set to false, the data is only fetched the first time CustomerCollectionViaCustomerDebitMemo is accessed.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerCollectionViaCustomerDebitMemo() As Boolean
			Get
				Return _alwaysFetchCustomerCollectionViaCustomerDebitMemo
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerCollectionViaCustomerDebitMemo = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property CustomerCollectionViaCustomerDebitMemo already has been fetched. Setting this property to false when CustomerCollectionViaCustomerDebitMemo has been fetched
		''' will clear the CustomerCollectionViaCustomerDebitMemo collection well. Setting this property to true while CustomerCollectionViaCustomerDebitMemo hasn't been fetched disables lazy loading for CustomerCollectionViaCustomerDebitMemo</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerCollectionViaCustomerDebitMemo() As Boolean
			Get
				Return _alreadyFetchedCustomerCollectionViaCustomerDebitMemo
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCustomerCollectionViaCustomerDebitMemo AndAlso Not value AndAlso Not _customerCollectionViaCustomerDebitMemo Is Nothing Then
					_customerCollectionViaCustomerDebitMemo.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerDebitMemo = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'VendorEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property VendorCollectionViaVendorDebitMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			Get
				Return GetMultiVendorCollectionViaVendorDebitMemo(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for VendorCollectionViaVendorDebitMemo. When set to true, VendorCollectionViaVendorDebitMemo is always refetched from the
		''' persistent storage. When set to false, the data is only fetched the first time VendorCollectionViaVendorDebitMemo is accessed.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaVendorDebitMemo() As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaVendorDebitMemo
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchVendorCollectionViaVendorDebitMemo = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property VendorCollectionViaVendorDebitMemo already has been fetched. Setting this property to false when VendorCollectionViaVendorDebitMemo has been fetched
		''' will clear the VendorCollectionViaVendorDebitMemo collection well. Setting this property to true while VendorCollectionViaVendorDebitMemo hasn't been fetched disables lazy loading for VendorCollectionViaVendorDebitMemo</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaVendorDebitMemo() As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaVendorDebitMemo
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedVendorCollectionViaVendorDebitMemo AndAlso Not value AndAlso Not _vendorCollectionViaVendorDebitMemo Is Nothing Then
					_vendorCollectionViaVendorDebitMemo.Clear()
				End If
				_alreadyFetchedVendorCollectionViaVendorDebitMemo = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'AccountEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				Return GetSingleAccount(False)
			End Get
			Set(ByVal value As AccountEntity)
				' During deserialization the sync is set up directly on this side, without calling
				' into the account, because both objects are still being rebuilt.
				If MyBase.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					If value Is Nothing Then
						If Not _account Is Nothing Then
							' Clearing goes through the current account so that it drops this
							' entity and then calls back UnsetRelatedEntity here. Setting Nothing
							' when no account is held does nothing.
							_account.UnsetRelatedEntity(Me, "DebitMemoPurpose")
						End If
					Else
						' Assigning the instance already held is skipped, so the foreign key is
						' not reset and re-synced for no change.
						If Not _account Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "DebitMemoPurpose")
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
			Set(ByVal value As Boolean)
				_alwaysFetchAccount = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property Account already has been fetched. Setting this property to false when Account has been fetched
		''' will set Account to null as well. Setting this property to true while Account hasn't been fetched disables lazy loading for Account</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return _alreadyFetchedAccount
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag off drops the held account without unhooking its sync.
				' StrAccountId is kept, so the next access refetches by it.
				If _alreadyFetchedAccount AndAlso Not value Then
					_account = Nothing
				End If
				_alreadyFetchedAccount = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property Account is not found
		''' in the database. When set to true, Account will return a new entity instance if the related entity is not found, otherwise
		''' null be returned if the related entity is not found. Default: true.</summary>
		<Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return _accountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_accountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the LORLETO.MelvoLor.DAL.EntityType enum value for this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.DebitMemoPurposeEntity)
			End Get
		End Property
#End Region

		''' <summary>Holds the names of the navigator members of this entity</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the Select Case labels in GetRelationsForField,
			''' SetRelatedEntityProperty and GetRelatedData; a rename in one place alone breaks the
			''' lookup.
			''' </summary>
			Public Shared ReadOnly Account As String = "Account"
			Public Shared ReadOnly CustomerDebitMemo As String = "CustomerDebitMemo"
			Public Shared ReadOnly VendorDebitMemo As String = "VendorDebitMemo"
			Public Shared ReadOnly CurrencyCollectionViaCustomerDebitMemo As String = "CurrencyCollectionViaCustomerDebitMemo"
			Public Shared ReadOnly CustomerCollectionViaCustomerDebitMemo As String = "CustomerCollectionViaCustomerDebitMemo"
			Public Shared ReadOnly VendorCollectionViaVendorDebitMemo As String = "VendorCollectionViaVendorDebitMemo"

			''' <summary>
			''' Private constructor: the class only holds shared names and is never instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
