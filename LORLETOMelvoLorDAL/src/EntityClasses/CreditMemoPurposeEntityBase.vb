Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'CreditMemoPurpose'.<br/><br/></summary>
	<Serializable()> _
	Public MustInherit Class CreditMemoPurposeEntityBase
		Inherits CommonEntityBase

#Region "Private Members"

		Private WithEvents _customerCreditMemo As CustomerCreditMemoCollection
		Private _alwaysFetchCustomerCreditMemo, _alreadyFetchedCustomerCreditMemo As Boolean
		Private WithEvents _vendorCreditMemo As VendorCreditMemoCollection
		Private _alwaysFetchVendorCreditMemo, _alreadyFetchedVendorCreditMemo As Boolean
		Private WithEvents _currencyCollectionViaCustomerCreditMemo As CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaCustomerCreditMemo, _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo As Boolean
		Private WithEvents _customerCollectionViaCustomerCreditMemo As CustomerCollection
		Private _alwaysFetchCustomerCollectionViaCustomerCreditMemo, _alreadyFetchedCustomerCollectionViaCustomerCreditMemo As Boolean
		Private WithEvents _vendorCollectionViaVendorCreditMemo As VendorCollection
		Private _alwaysFetchVendorCollectionViaVendorCreditMemo, _alreadyFetchedVendorCollectionViaVendorCreditMemo As Boolean
		Private WithEvents _account As AccountEntity
		''' <summary>
		''' The account has a third flag, not present on the collections, that controls what a
		''' failed lookup returns.
		''' </summary>
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean

		''' <summary>
		''' These dictionaries are shared by every instance, so a change made through one instance
		''' is seen by all.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region


		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' The shared dictionaries are built once per type, before any instance or shared
			' member uses them.
			CreditMemoPurposeEntityBase.SetupCustomPropertyHashtables()
		End Sub


		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="strCreditMemoPurposeId">PK value for CreditMemoPurpose which data should be fetched into this CreditMemoPurpose object</param>
		Public Sub New(ByVal strCreditMemoPurposeId As System.String)
			MyBase.New()
			' If the key matches no row, the object is still constructed, with IsNew True.
			Me.InitClassFetch(strCreditMemoPurposeId, Nothing, Nothing)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="strCreditMemoPurposeId">PK value for CreditMemoPurpose which data should be fetched into this CreditMemoPurpose object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strCreditMemoPurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			Me.InitClassFetch(strCreditMemoPurposeId, Nothing, prefetchPathToUse)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="strCreditMemoPurposeId">PK value for CreditMemoPurpose which data should be fetched into this CreditMemoPurpose object</param>
		Public Sub New(ByVal strCreditMemoPurposeId As System.String, ByVal validator As IValidator)
			MyBase.New()
			Me.InitClassFetch(strCreditMemoPurposeId, validator, Nothing)
		End Sub


		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base state is restored before the members, which are read by the same names
			' GetObjectData writes.
			MyBase.New(info, context)

			_customerCreditMemo = CType(info.GetValue("_customerCreditMemo", GetType(CustomerCreditMemoCollection)), CustomerCreditMemoCollection)
			_alwaysFetchCustomerCreditMemo = info.GetBoolean("_alwaysFetchCustomerCreditMemo")
			_alreadyFetchedCustomerCreditMemo = info.GetBoolean("_alreadyFetchedCustomerCreditMemo")

			_vendorCreditMemo = CType(info.GetValue("_vendorCreditMemo", GetType(VendorCreditMemoCollection)), VendorCreditMemoCollection)
			_alwaysFetchVendorCreditMemo = info.GetBoolean("_alwaysFetchVendorCreditMemo")
			_alreadyFetchedVendorCreditMemo = info.GetBoolean("_alreadyFetchedVendorCreditMemo")

			_currencyCollectionViaCustomerCreditMemo = CType(info.GetValue("_currencyCollectionViaCustomerCreditMemo", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaCustomerCreditMemo = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerCreditMemo")
			_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo")

			_customerCollectionViaCustomerCreditMemo = CType(info.GetValue("_customerCollectionViaCustomerCreditMemo", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerCreditMemo = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerCreditMemo")
			_alreadyFetchedCustomerCollectionViaCustomerCreditMemo = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerCreditMemo")

			_vendorCollectionViaVendorCreditMemo = CType(info.GetValue("_vendorCollectionViaVendorCreditMemo", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaVendorCreditMemo = info.GetBoolean("_alwaysFetchVendorCollectionViaVendorCreditMemo")
			_alreadyFetchedVendorCollectionViaVendorCreditMemo = info.GetBoolean("_alreadyFetchedVendorCollectionViaVendorCreditMemo")
			_account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			' Only an account present in the stream is hooked to OnEntityAfterSave. A purpose
			' serialized without its account deserializes with _account left Nothing.
			If Not _account Is Nothing Then
				AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			_alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			_alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			' This runs last, after every member has been restored from the stream.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when a FK field of this entity is changed. That means, when the field mapped onto the FK field is changed. This function
		''' will execute the entity-specific action so this related entity is also handled.</summary>
		''' <param name="fieldIndex">FieldIndex enum value of the field which value is changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, CreditMemoPurposeFieldIndex)
				' Changing StrAccountId detaches the loaded account. The account is signalled, but
				' the FK is not reset, so the value just written is kept. The cleared flag makes
				' the next Account read load the account for the new id.
				Case CreditMemoPurposeFieldIndex.StrAccountId
					DesetupSyncAccount(True, False)
					_alreadyFetchedAccount = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read a member counts as fetched only if it came back non-empty. For
			' example, a purpose written with zero vendor memos is read back as unfetched and
			' queried on first access.
			_alreadyFetchedCustomerCreditMemo = (_customerCreditMemo.Count > 0)
			_alreadyFetchedVendorCreditMemo = (_vendorCreditMemo.Count > 0)
			_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = (_currencyCollectionViaCustomerCreditMemo.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerCreditMemo = (_customerCollectionViaCustomerCreditMemo.Count > 0)
			_alreadyFetchedVendorCollectionViaVendorCreditMemo = (_vendorCollectionViaVendorCreditMemo.Count > 0)
			' The account counts as fetched only when the XML contained one.
			_alreadyFetchedAccount = Not (_account Is Nothing)
		End Sub


		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' An unknown field name falls through and returns an empty RelationCollection instead
			' of throwing.
			Select Case fieldName
				Case "Account"
					toReturn.Add(Relations.AccountEntityUsingStrAccountId)
				Case "CustomerCreditMemo"
					toReturn.Add(Relations.CustomerCreditMemoEntityUsingStrCreditMemoPurposeId)
				Case "VendorCreditMemo"
					toReturn.Add(Relations.VendorCreditMemoEntityUsingStrCreditMemoPurposeId)
				Case "CurrencyCollectionViaCustomerCreditMemo"
					' The first hop aliases this entity "CreditMemoPurposeEntity__" and the memo
					' "CustomerCreditMemo_". The second hop starts from that memo alias and leaves
					' the target unaliased. Renaming any alias requires the matching change in the
					' GetMulti filters and the prefetch path properties.
					toReturn.Add(Relations.CustomerCreditMemoEntityUsingStrCreditMemoPurposeId, "CreditMemoPurposeEntity__", "CustomerCreditMemo_", SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
					toReturn.Add(CustomerCreditMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerCreditMemo_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
				Case "CustomerCollectionViaCustomerCreditMemo"
					toReturn.Add(Relations.CustomerCreditMemoEntityUsingStrCreditMemoPurposeId, "CreditMemoPurposeEntity__", "CustomerCreditMemo_", SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
					toReturn.Add(CustomerCreditMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerCreditMemo_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
				Case "VendorCollectionViaVendorCreditMemo"
					' The vendor path uses the alias "VendorCreditMemo_". It must match the alias
					' set in PrefetchPathVendorCollectionViaVendorCreditMemo.
					toReturn.Add(Relations.VendorCreditMemoEntityUsingStrCreditMemoPurposeId, "CreditMemoPurposeEntity__", "VendorCreditMemo_", SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
					toReturn.Add(VendorCreditMemoEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorCreditMemo_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
				Case Else
					' no relation for fieldname
			End Select
			Return toReturn
		End Function


		''' <summary>Special Serialize function for doing proper member serializiation</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toSerialize As IEntity = Nothing
			Dim collectionToSerialize As IEntityCollection = Nothing

			collectionToSerialize = Nothing
			' An entity marked for deletion writes Nothing for its related data. Its flags are
			' still written, so the deserializing constructor reads the same keys either way.
			If Not MarkedForDeletion Then
				collectionToSerialize = _customerCreditMemo
			End If
			' Each key written here must match the name read in the deserialization constructor.
			info.AddValue("_customerCreditMemo", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerCreditMemo", _alwaysFetchCustomerCreditMemo)
			info.AddValue("_alreadyFetchedCustomerCreditMemo", _alreadyFetchedCustomerCreditMemo)

			collectionToSerialize = Nothing
			If Not MarkedForDeletion Then
				collectionToSerialize = _vendorCreditMemo
			End If
			info.AddValue("_vendorCreditMemo", collectionToSerialize)
			info.AddValue("_alwaysFetchVendorCreditMemo", _alwaysFetchVendorCreditMemo)
			info.AddValue("_alreadyFetchedVendorCreditMemo", _alreadyFetchedVendorCreditMemo)

			collectionToSerialize = Nothing
			If Not MarkedForDeletion Then
				collectionToSerialize = _currencyCollectionViaCustomerCreditMemo
			End If
			info.AddValue("_currencyCollectionViaCustomerCreditMemo", collectionToSerialize)
			info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerCreditMemo", _alwaysFetchCurrencyCollectionViaCustomerCreditMemo)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo", _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo)

			collectionToSerialize = Nothing
			If Not MarkedForDeletion Then
				collectionToSerialize = _customerCollectionViaCustomerCreditMemo
			End If
			info.AddValue("_customerCollectionViaCustomerCreditMemo", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerCollectionViaCustomerCreditMemo", _alwaysFetchCustomerCollectionViaCustomerCreditMemo)
			info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerCreditMemo", _alreadyFetchedCustomerCollectionViaCustomerCreditMemo)

			collectionToSerialize = Nothing
			If Not MarkedForDeletion Then
				collectionToSerialize = _vendorCollectionViaVendorCreditMemo
			End If
			info.AddValue("_vendorCollectionViaVendorCreditMemo", collectionToSerialize)
			info.AddValue("_alwaysFetchVendorCollectionViaVendorCreditMemo", _alwaysFetchVendorCollectionViaVendorCreditMemo)
			info.AddValue("_alreadyFetchedVendorCollectionViaVendorCreditMemo", _alreadyFetchedVendorCollectionViaVendorCreditMemo)
			toSerialize = Nothing
			If Not MarkedForDeletion Then
				toSerialize = _account
			End If
			info.AddValue("_account", toSerialize)
			info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)

			' The base data follows the members; the deserialization constructor hands the same
			' info to MyBase.New first.
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.
		''' used by DataAccessAdapter when it's fetching related data for an entity of this type</summary>
		''' <remarks>Don't use directly.</remarks>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to add to the collection or to set as a property.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Account"
					' The flag is set before the assignment, so nothing reached through the setter
					' sees the account as unfetched.
					_alreadyFetchedAccount = True
					Me.Account = CType(entity, AccountEntity)
				Case "CustomerCreditMemo"
					_alreadyFetchedCustomerCreditMemo = True
					' A Nothing entity still marks the member as fetched. For example, a prefetch
					' that finds no memos leaves the collection empty, and a later property read
					' does not query again.
					If Not entity Is Nothing Then
						' The fetched flag was set just above. That order matters because reading
						' the CustomerCreditMemo property here would otherwise start a lazy load
						' in the middle of a prefetch.
						Me.CustomerCreditMemo.Add(CType(entity, CustomerCreditMemoEntity))
					End If
				Case "VendorCreditMemo"
					_alreadyFetchedVendorCreditMemo = True
					If Not entity Is Nothing Then
						Me.VendorCreditMemo.Add(CType(entity, VendorCreditMemoEntity))
					End If
				Case "CurrencyCollectionViaCustomerCreditMemo"
					_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaCustomerCreditMemo.Add(CType(entity, CurrencyEntity))
					End If
				Case "CustomerCollectionViaCustomerCreditMemo"
					_alreadyFetchedCustomerCollectionViaCustomerCreditMemo = True
					If Not entity Is Nothing Then
						Me.CustomerCollectionViaCustomerCreditMemo.Add(CType(entity, CustomerEntity))
					End If
				Case "VendorCollectionViaVendorCreditMemo"
					_alreadyFetchedVendorCollectionViaVendorCreditMemo = True
					If Not entity Is Nothing Then
						Me.VendorCollectionViaVendorCreditMemo.Add(CType(entity, VendorEntity))
					End If
			End Select
		End Sub

		''' <summary> Sets the related entity property to the entity specified, or if the property is a collection, it will add the entity to that collection. 
		''' Used by DataAccessAdapter when it's synchronizing entity data.</summary>
		''' <param name="relatedEntity">Related entity which has to be set.</param>
		''' <remarks>Don't use directly.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Account"
					SetupSyncAccount(relatedEntity)
				Case "CustomerCreditMemo"
					' The entity is added to the field directly, so this path never starts a lazy
					' load.
					Me._customerCreditMemo.Add(CType(relatedEntity, CustomerCreditMemoEntity))
				Case "VendorCreditMemo"
					Me._vendorCreditMemo.Add(CType(relatedEntity, VendorCreditMemoEntity))
			End Select
		End Sub


		''' <summary> Unsets the related entity property to NULL, or if the property is a collection, it will remove the entity from that collection.
		''' Used by DataAccessAdapter when it's synchronizing entity data. </summary>
		''' <param name="relatedEntity">Related entity which has to be removed.</param>
		''' <remarks>Don't use directly.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
					' The account started this removal, so it is not signalled back. The FK field
					' is reset.
					DesetupSyncAccount(False, True)
				Case "CustomerCreditMemo"
					' Only the two 1:n collections take part in sync. The m:n collections are
					' read-only views built by joins.
					MyBase.PerformRelatedEntityRemoval(_customerCreditMemo, relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorCreditMemo"
					MyBase.PerformRelatedEntityRemoval(_vendorCreditMemo, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub


		''' <summary> Gets a list of all entities of specified types which are related to this entity. Only one related entity is added per related entity.</summary>
		''' <remarks>Depending on the entity it can return related entities from itself.</remarks>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' No entity is listed here for this type.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities which depend on this entity. That means which can't be stored in the database without settings the related 
		''' some entity to save to break their dependency.</summary>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			' Only a loaded account is listed, since StrAccountId is the one FK this entity holds.
			If Not _account Is Nothing Then
				toReturn.Add(_account)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all member entity collections with Role.Child and of specified types which are related to this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			' The m:n collections are not listed; only the two 1:n memo collections are returned.
			toReturn.Add(_customerCreditMemo)
			toReturn.Add(_vendorCreditMemo)
			Return toReturn
		End Function


		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCreditMemoPurposeId">PK value for CreditMemoPurpose which data should be fetched into this CreditMemoPurpose object</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strCreditMemoPurposeId As System.String) As Boolean
			Return FetchUsingPK(strCreditMemoPurposeId, Nothing, Nothing, Nothing)
		End Function


		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCreditMemoPurposeId">PK value for CreditMemoPurpose which data should be fetched into this CreditMemoPurpose object</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strCreditMemoPurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCreditMemoPurposeId, prefetchPathToUse, Nothing, Nothing)
		End Function


		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCreditMemoPurposeId">PK value for CreditMemoPurpose which data should be fetched into this CreditMemoPurpose object</param>
		''' <param name="contextToUse">The context to use for the fetch, which brings along a (custom) unit of work info.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strCreditMemoPurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strCreditMemoPurposeId, prefetchPathToUse, contextToUse, Nothing)
		End Function


		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCreditMemoPurposeId">PK value for CreditMemoPurpose which data should be fetched into this CreditMemoPurpose object</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude or to include from the fetch. If null, no action is taken. If an exclude list,
		''' all fields are included in the fetch except the ones mentioned in the list. If an include list, only the fields mentioned in the list are fetched.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strCreditMemoPurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCreditMemoPurposeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary>Convenience method to refetch the entity from persistent storage. All fields which are fetched are refreshed with their most recent value.</summary>
		''' <returns>True if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' The entity is refetched with the key currently in StrCreditMemoPurposeId, so a key
			' changed in memory fetches that other row.
			Return Fetch(StrCreditMemoPurposeId, Nothing, Nothing, Nothing)
		End Function


		''' <summary> Tests if the original value of the field with the specified enum value (not the current value in the field) is null</summary>
		''' <param name="fieldIndex">Index of the field.</param>
		''' <returns>True if the test succeeded, false otherwise</returns>
		Public Overloads Function TestOriginalFieldValueForNull(fieldIndex As CreditMemoPurposeFieldIndex) As Boolean
			' This reads the null flag on the field, not the current value. Compare
			' TestCurrentFieldValueForNull below.
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Tests if the field, which is mapped onto a database field which is of a nullable type in the database and is not a PK or unique constraint field, has its value(s) set to null</summary>
		Public Overloads Function TestCurrentFieldValueForNull(fieldIndex As CreditMemoPurposeFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Gets all relations of the CreditMemoPurposeEntity.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New CreditMemoPurposeRelations().GetAllRelations()
		End Function

		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available</returns>
		Public Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean) As CustomerCreditMemoCollection
			' The collection's current factory is passed, so a factory set earlier keeps applying.
			Return GetMultiCustomerCreditMemo(forceFetch, _customerCreditMemo.EntityFactoryToUse, Nothing)
		End Function


		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to create the entity collection to use.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available</returns>
		Public Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerCreditMemoCollection
			Return GetMultiCustomerCreditMemo(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available, and that for the filter set</returns>
		Public Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerCreditMemoCollection
			Return GetMultiCustomerCreditMemo(forceFetch, _customerCreditMemo.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to create the entity collection to use.</param>
		''' <param name="Filter">Additional filter to reduce the amount of fetched entities. The filter will be appended to the existing relation-bound filter
		''' if any.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available, and that for the filter set</returns>
		Public Overridable Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerCreditMemoCollection
			' A fetch happens when the collection is not yet loaded, when forceFetch is passed, or
			' when AlwaysFetch is on. It never happens while serializing, deserializing or in
			' design mode, so those paths do not reach the database.
			If (Not _alreadyFetchedCustomerCreditMemo Or forceFetch Or _alwaysFetchCustomerCreditMemo) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' The collection joins this entity's transaction so the lazy load reads with the
				' same connection and isolation.
				If ParticipatesInTransaction AndAlso Not _customerCreditMemo.ParticipatesInTransaction Then
					Transaction.Add(_customerCreditMemo)
				End If
				' Without forceFetch, fetched rows are merged into the collection as it stands,
				' and entities already added in memory are kept. With forceFetch the collection is
				' cleared first.
				_customerCreditMemo.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					' A factory passed in stays on the collection. The one-argument overloads
					' reuse whatever factory is current.
					_customerCreditMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				_customerCreditMemo.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
				' The flag is reset so later GetMulti calls made directly on the collection clear
				' it as usual.
				_customerCreditMemo.SuppressClearInGetMulti = False
				' The member counts as fetched even when no rows came back, so an empty result is
				' not queried again on the next read.
				_alreadyFetchedCustomerCreditMemo = True
			End If
			Return _customerCreditMemo
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerCreditMemo'. These settings will be taken into account
		''' when the property CustomerCreditMemo is requested or GetMultiCustomerCreditMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, supports ascending and descending.</param>
		Public Overridable Sub SetCollectionParametersCustomerCreditMemo(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			' These settings stay on the collection and apply to every later fetch, including
			' plain property reads.
			_customerCreditMemo.SortClauses = sortClauses
			_customerCreditMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available</returns>
		Public Function GetMultiVendorCreditMemo(ByVal forceFetch As Boolean) As VendorCreditMemoCollection
			Return GetMultiVendorCreditMemo(forceFetch, _vendorCreditMemo.EntityFactoryToUse, Nothing)
		End Function


		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to create the entity collection to use.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available</returns>
		Public Function GetMultiVendorCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCreditMemoCollection
			Return GetMultiVendorCreditMemo(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available, and that for the filter set</returns>
		Public Function GetMultiVendorCreditMemo(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As VendorCreditMemoCollection
			Return GetMultiVendorCreditMemo(forceFetch, _vendorCreditMemo.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to create the entity collection to use.</param>
		''' <param name="Filter">Additional filter to reduce the amount of fetched entities. The filter will be appended to the existing relation-bound filter
		''' if any.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available, and that for the filter set</returns>
		Public Overridable Function GetMultiVendorCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As VendorCreditMemoCollection
			' This follows the same gating and merge rules as GetMultiCustomerCreditMemo, applied
			' to the vendor memo collection.
			If (Not _alreadyFetchedVendorCreditMemo Or forceFetch Or _alwaysFetchVendorCreditMemo) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _vendorCreditMemo.ParticipatesInTransaction Then
					Transaction.Add(_vendorCreditMemo)
				End If
				_vendorCreditMemo.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_vendorCreditMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				_vendorCreditMemo.GetMultiManyToOne(Me, Nothing, Filter)
				_vendorCreditMemo.SuppressClearInGetMulti = False
				_alreadyFetchedVendorCreditMemo = True
			End If
			Return _vendorCreditMemo
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCreditMemo'. These settings will be taken into account
		''' when the property VendorCreditMemo is requested or GetMultiVendorCreditMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, supports ascending and descending.</param>
		Public Overridable Sub SetCollectionParametersVendorCreditMemo(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			_vendorCreditMemo.SortClauses = sortClauses
			_vendorCreditMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available</returns>
		Public Function GetMultiCurrencyCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean) As CurrencyCollection
			Return GetMultiCurrencyCollectionViaCustomerCreditMemo(forceFetch, _currencyCollectionViaCustomerCreditMemo.EntityFactoryToUse)
		End Function

		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
			If (Not _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerCreditMemo) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _currencyCollectionViaCustomerCreditMemo.ParticipatesInTransaction Then
					Transaction.Add(_currencyCollectionViaCustomerCreditMemo)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "CreditMemoPurposeEntity__" must equal the alias given to this entity
				' in GetRelationsForField("CurrencyCollectionViaCustomerCreditMemo"). If the two
				' differ, the filter does not bind to the joined table.
				filter.Add(New FieldCompareValuePredicate(CreditMemoPurposeFields.StrCreditMemoPurposeId, ComparisonOperator.Equal, Me.StrCreditMemoPurposeId, "CreditMemoPurposeEntity__"))
				_currencyCollectionViaCustomerCreditMemo.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_currencyCollectionViaCustomerCreditMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				' The currencies are reached by joining from this purpose through
				' CustomerCreditMemo. Only currencies used by at least one customer memo of this
				' purpose are returned.
				_currencyCollectionViaCustomerCreditMemo.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaCustomerCreditMemo"))
				_currencyCollectionViaCustomerCreditMemo.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = True
			End If
			Return _currencyCollectionViaCustomerCreditMemo
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaCustomerCreditMemo'. These settings will be taken into account
		''' when the property CurrencyCollectionViaCustomerCreditMemo is requested or GetMultiCurrencyCollectionViaCustomerCreditMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, supports ascending and descending.</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerCreditMemo(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			_currencyCollectionViaCustomerCreditMemo.SortClauses = sortClauses
			_currencyCollectionViaCustomerCreditMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available</returns>
		Public Function GetMultiCustomerCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean) As CustomerCollection
			Return GetMultiCustomerCollectionViaCustomerCreditMemo(forceFetch, _customerCollectionViaCustomerCreditMemo.EntityFactoryToUse)
		End Function

		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available</returns>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerCollection
			If (Not _alreadyFetchedCustomerCollectionViaCustomerCreditMemo Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerCreditMemo) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerCreditMemo.ParticipatesInTransaction Then
					Transaction.Add(_customerCollectionViaCustomerCreditMemo)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the one given to this entity in
				' GetRelationsForField("CustomerCollectionViaCustomerCreditMemo").
				filter.Add(New FieldCompareValuePredicate(CreditMemoPurposeFields.StrCreditMemoPurposeId, ComparisonOperator.Equal, Me.StrCreditMemoPurposeId, "CreditMemoPurposeEntity__"))
				_customerCollectionViaCustomerCreditMemo.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_customerCollectionViaCustomerCreditMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				_customerCollectionViaCustomerCreditMemo.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerCreditMemo"))
				_customerCollectionViaCustomerCreditMemo.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerCollectionViaCustomerCreditMemo = True
			End If
			Return _customerCollectionViaCustomerCreditMemo
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerCreditMemo'. These settings will be taken into account
		''' when the property CustomerCollectionViaCustomerCreditMemo is requested or GetMultiCustomerCollectionViaCustomerCreditMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, supports ascending and descending.</param>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerCreditMemo(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			_customerCollectionViaCustomerCreditMemo.SortClauses = sortClauses
			_customerCollectionViaCustomerCreditMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available</returns>
		Public Function GetMultiVendorCollectionViaVendorCreditMemo(ByVal forceFetch As Boolean) As VendorCollection
			Return GetMultiVendorCollectionViaVendorCreditMemo(forceFetch, _vendorCollectionViaVendorCreditMemo.EntityFactoryToUse)
		End Function

		''' <summary> Gets all related data objects of the specified type </summary>
		''' <param name="forceFetch">Flag to force fetching from the persistent storage. If false, the related objects are returned if already available,
		''' otherwise they're fetched from the persistent storage first. If true, the are always re-fetched from the persistent storage.</param>
		''' <returns>Collection of related objects, or an empty collection if no objects of that type are available</returns>
		Public Overridable Function GetMultiVendorCollectionViaVendorCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCollection
			If (Not _alreadyFetchedVendorCollectionViaVendorCreditMemo Or forceFetch Or _alwaysFetchVendorCollectionViaVendorCreditMemo) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _vendorCollectionViaVendorCreditMemo.ParticipatesInTransaction Then
					Transaction.Add(_vendorCollectionViaVendorCreditMemo)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the one given to this entity in
				' GetRelationsForField("VendorCollectionViaVendorCreditMemo").
				filter.Add(New FieldCompareValuePredicate(CreditMemoPurposeFields.StrCreditMemoPurposeId, ComparisonOperator.Equal, Me.StrCreditMemoPurposeId, "CreditMemoPurposeEntity__"))
				_vendorCollectionViaVendorCreditMemo.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_vendorCollectionViaVendorCreditMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				_vendorCollectionViaVendorCreditMemo.GetMulti(filter, GetRelationsForField("VendorCollectionViaVendorCreditMemo"))
				_vendorCollectionViaVendorCreditMemo.SuppressClearInGetMulti = False
				_alreadyFetchedVendorCollectionViaVendorCreditMemo = True
			End If
			Return _vendorCollectionViaVendorCreditMemo
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaVendorCreditMemo'. These settings will be taken into account
		''' when the property VendorCollectionViaVendorCreditMemo is requested or GetMultiVendorCollectionViaVendorCreditMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, supports ascending and descending.</param>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaVendorCreditMemo(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As ISortExpression)
			_vendorCollectionViaVendorCreditMemo.SortClauses = sortClauses
			_vendorCollectionViaVendorCreditMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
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
			' As with the collections, the account is never loaded while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' The base class decides whether a lazy load may run. When it says no, fetchResult
				' stays False and no query is made.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				Dim newEntity As AccountEntity = New AccountEntity()
				' The probe entity joins the transaction before its fetch and is taken out again
				' further down if nothing was found.
				If ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(StrAccountId)
				End If
				If fetchResult Then
					If Not ActiveContext Is Nothing Then
						' Within an active context the context's instance for this key replaces
						' the freshly fetched one, so one object represents the account there.
						newEntity = CType(ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.Account = newEntity
				Else
					' AccountReturnsNewIfNotFound defaults to True. In that case a missing account
					' yields an empty new AccountEntity instead of Nothing, and callers should
					' check IsNew on the result.
					If _accountReturnsNewIfNotFound Then
						' When lazy loading was suppressed, an account that is already set is
						' kept; the empty entity only fills a Nothing member.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _account Is Nothing) Then Me.Account = newEntity
					Else
						Me.Account = Nothing
					End If
				End If
				' A miss leaves the flag False, so every later read of Account tries the database
				' again until a row is found.
				_alreadyFetchedAccount = fetchResult
				If ParticipatesInTransaction AndAlso Not fetchResult Then
					' A probe that found nothing is removed, so the transaction holds only the
					' entities actually used.
					Transaction.Remove(newEntity)
				End If
			End If
			Return _account
		End Function

		''' <summary>Sets the internal parameter for the context for all the objects in the entity graph. Used by recursive notation.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The context is pushed to every collection, but to the account only when one is
			' loaded.
			_customerCreditMemo.ActiveContext = ActiveContext
			_vendorCreditMemo.ActiveContext = ActiveContext
			_currencyCollectionViaCustomerCreditMemo.ActiveContext = ActiveContext
			_customerCollectionViaCustomerCreditMemo.ActiveContext = ActiveContext
			_vendorCollectionViaVendorCreditMemo.ActiveContext = ActiveContext
			If Not _account Is Nothing Then
				_account.ActiveContext = ActiveContext
			End If
		End Sub


		''' <summary> Saves the entity to the persistent storage by doing an actual insert of this new Entity. If IsNew is false, the method will do nothing
		''' and return directly.</summary>
		''' <remarks> For more information see paragraph about saving entities</remarks>
		''' <returns>true if insert succeeded or if the entity is not new.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As CreditMemoPurposeDAO = DirectCast(CreateDAOInstance(), CreditMemoPurposeDAO)
			' The entity's Transaction is passed so the insert joins it when one is active.
			Return dao.AddNew(Fields, Transaction)
		End Function


		''' <summary> Updates the values of this entity to the persistent storage by doing an actual update of the Entity. If the IsNew is true, the method will do nothing
		''' and return directly.</summary>
		''' <remarks> For more information see paragraph about saving entities</remarks>
		''' <returns>true if update succeeded</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CreditMemoPurposeDAO = DirectCast(CreateDAOInstance(), CreditMemoPurposeDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function


		''' <summary> Updates the values of this entity to the persistent storage by doing an actual update for this Entity. If the IsNew is true, the method will do nothing
		''' and return directly.</summary>
		''' <remarks> For more information see paragraph about saving entities</remarks>
		''' <returns>true if update succeeded</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CreditMemoPurposeDAO = DirectCast(CreateDAOInstance(), CreditMemoPurposeDAO)
			' The restriction predicate is passed to the DAO with the update, for a conditional
			' update.
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function


		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			Fields = CreateFields()
			' A new entity saves through InsertEntity.
			IsNew = True
			Validator = validatorToUse

			InitClassMembers()

			OnInitialized()
		End Sub


		''' <summary> The factory to use to create the fields collection</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CreditMemoPurposeEntity)
		End Function

		''' <summary> Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation">relevant for the transaction</param>
		''' <param name="name">Name for the transaction</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As System.String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new instance of the TypeDefaultValue type</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New HelperClasses.TypeDefaultValue()
		End Function


		''' <summary>Gets a dictionary with all related data, referenced by an alias.</summary>
		''' <returns>A dictionary with related entities / collections</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' The keys match the names in MemberNames and in the Select Case blocks above.
			toReturn.Add("Account", _account)
			toReturn.Add("CustomerCreditMemo", _customerCreditMemo)
			toReturn.Add("VendorCreditMemo", _vendorCreditMemo)
			toReturn.Add("CurrencyCollectionViaCustomerCreditMemo", _currencyCollectionViaCustomerCreditMemo)
			toReturn.Add("CustomerCollectionViaCustomerCreditMemo", _customerCollectionViaCustomerCreditMemo)
			toReturn.Add("VendorCollectionViaVendorCreditMemo", _vendorCollectionViaVendorCreditMemo)
			Return toReturn
		End Function

		''' <summary> Initializes the class by loading the object with the PK value specified.</summary>
		''' <param name="strCreditMemoPurposeId">PK value for CreditMemoPurpose which data should be fetched into this CreditMemoPurpose object</param>
		Protected Overridable Sub InitClassFetch(ByVal strCreditMemoPurposeId As System.String, ByVal validatorToUse As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()

			Validator = validatorToUse
			' The members are created before the fetch runs. A prefetch path fills them through
			' SetRelatedEntityProperty during Fetch, and they would be Nothing at that point if
			' this call came later.
			InitClassMembers()
			' In this path the fields are created after the members; InitClassEmpty creates them
			' first.
			Fields = CreateFields()

			Dim success As Boolean = Fetch(strCreditMemoPurposeId, prefetchPathToUse, Nothing, Nothing)
			' When no row was found the entity stays new, so a later save goes to InsertEntity
			' rather than UpdateEntity.
			IsNew = Not (success)

			OnInitialized()
		End Sub


		''' <summary>Initializes the members, after a clone or in general after a member was set to null.</summary>
		Private Sub InitClassMembers()
			_customerCreditMemo = New CustomerCreditMemoCollection(New CustomerCreditMemoEntityFactory())
			_customerCreditMemo.SetContainingEntityInfo(Me, "CreditMemoPurpose")
			_alwaysFetchCustomerCreditMemo = False
			_alreadyFetchedCustomerCreditMemo = False
			_vendorCreditMemo = New VendorCreditMemoCollection(New VendorCreditMemoEntityFactory())
			_vendorCreditMemo.SetContainingEntityInfo(Me, "CreditMemoPurpose")
			_alwaysFetchVendorCreditMemo = False
			_alreadyFetchedVendorCreditMemo = False
			_currencyCollectionViaCustomerCreditMemo = New CurrencyCollection(New CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaCustomerCreditMemo = False
			_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = False
			_customerCollectionViaCustomerCreditMemo = New CustomerCollection(New CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerCreditMemo = False
			_alreadyFetchedCustomerCollectionViaCustomerCreditMemo = False
			_vendorCollectionViaVendorCreditMemo = New VendorCollection(New VendorEntityFactory())
			_alwaysFetchVendorCollectionViaVendorCreditMemo = False
			_alreadyFetchedVendorCollectionViaVendorCreditMemo = False
			_account = Nothing
			' A new instance returns an empty AccountEntity, not Nothing, when its account is not
			' found.
			_accountReturnsNewIfNotFound = True
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False

			' Dependency injection runs after the defaults above, so injected values are not
			' overwritten by them.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Custom Properties hashtable per field
			fieldHashtable = New Dictionary(Of String, String)()
			' There is one empty dictionary per field, keyed by property name, in field index
			' order 0 to 11. A new field needs an entry here.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCreditMemoPurposeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCreditMemoFor", fieldHashtable)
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


#Region "Related Entity base class helper functions"

		''' <summary> Removes the sync logic for member _account</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The StrAccountId index is passed so a reset clears exactly that FK field.
			PerformDesetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "CreditMemoPurpose", resetFKFields, New Integer() {CInt(CreditMemoPurposeFieldIndex.StrAccountId)})
			_account = Nothing
		End Sub


		''' <summary> Sets the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Re-setting the same instance returns early. Otherwise the teardown below would reset
			' the FK and signal the account for no change.
			If _account Is relatedEntity Then
				Return
			End If

			' The old account is detached, its handler removed and the FK reset before the new one
			' is attached. The new entity's sync setup then supplies the FK value.
			DesetupSyncAccount(True, True)

			_account = CType(relatedEntity, AccountEntity)
			' The empty array means no fields of this entity map onto account fields. That matches
			' the empty handler below.
			PerformSetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {})
		End Sub

		''' <summary> Handles property changed events of related entities and forwards these events to the listeners of this entity.</summary>
		''' <remarks>Used for entity fields which are mapped onto fields in related entities.</remarks>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No property names are forwarded yet. A case is needed here once a field is mapped
			' onto Account.
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub

#End Region

		''' <summary> Fetches the entity data from the persistent storage. Fetches all scalar/vertical fields and related entities / collections.</summary>
		''' <param name="strCreditMemoPurposeId">PK value for CreditMemoPurpose which data should be fetched into this CreditMemoPurpose object</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude or to include from the fetch. If null, no action is taken. If an exclude list,
		''' all fields are included in the fetch except the ones mentioned in the list. If an include list, only the fields mentioned in the list are fetched.</param>
		''' <returns>True if fetch succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strCreditMemoPurposeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' Index 2 is the StrCreditMemoPurposeId slot, the same index the
				' StrCreditMemoPurposeId property reads and writes. The key is forced into the
				' fields before FetchExisting, so the DAO has a key to query by. If the field
				' order changes, this index must change with it.
				Fields(2).ForcedCurrentValueWrite(strCreditMemoPurposeId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success means the fields reached the Fetched state. A key that matches no row
				' returns False rather than throwing.
				Return (Fields.State = EntityState.Fetched)
			Finally
				' This runs in Finally, so OnFetchComplete pairs with OnFetch even when the DAO
				' throws. An exception still reaches the caller.
				OnFetchComplete()
			End Try
		End Function


		''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCreditMemoPurposeDAO()
		End Function


		''' <summary> Creates a new instance of the factory related to this entity </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CreditMemoPurposeEntityFactory()
		End Function


#Region "DB Relationship constants"
		Public Shared ReadOnly Property Relations() As CreditMemoPurposeRelations
			Get
				' Each access builds a new CreditMemoPurposeRelations; nothing is cached.
				Return New CreditMemoPurposeRelations()
			End Get
		End Property

#End Region


		''' <summary> Gets the hashtable with the names of custom properties for this entity</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property


		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities of type 'CustomerCreditMemoEntity' 
		''' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCreditMemo() As IPrefetchPathElement
			Get
				' Index 0 is taken because GetRelationsForField returns a single relation for
				' "CustomerCreditMemo".
				Return New PrefetchPathElement(New CustomerCreditMemoCollection(), CType(GetRelationsForField("CustomerCreditMemo")(0), IEntityRelation), CInt(EntityType.CreditMemoPurposeEntity), CInt(EntityType.CustomerCreditMemoEntity), 0, Nothing, Nothing, Nothing, "CustomerCreditMemo", RelationType.OneToMany)
			End Get
		End Property


		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities of type 'VendorCreditMemoEntity' 
		''' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathVendorCreditMemo() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New VendorCreditMemoCollection(), CType(GetRelationsForField("VendorCreditMemo")(0), IEntityRelation), CInt(EntityType.CreditMemoPurposeEntity), CInt(EntityType.VendorCreditMemoEntity), 0, Nothing, Nothing, Nothing, "VendorCreditMemo", RelationType.OneToMany)
			End Get
		End Property


		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities of type 'CurrencyEntity' 
		''' in a N:M relation via the relation table named: CustomerCreditMemo.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerCreditMemo() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerCreditMemoEntityUsingStrCreditMemoPurposeId
				' The alias "CustomerCreditMemo_" must match the memo alias used in
				' GetRelationsForField for the same member.
				relation.SetAliases(String.Empty, "CustomerCreditMemo_")
				Return New PrefetchPathElement(New CurrencyCollection(), relation, CInt(EntityType.CreditMemoPurposeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerCreditMemo"), "CurrencyCollectionViaCustomerCreditMemo", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities of type 'CustomerEntity' 
		''' in a N:M relation via the relation table named: CustomerCreditMemo.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerCreditMemo() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerCreditMemoEntityUsingStrCreditMemoPurposeId
				' The alias "CustomerCreditMemo_" must match the memo alias used in
				' GetRelationsForField("CustomerCollectionViaCustomerCreditMemo").
				relation.SetAliases(String.Empty, "CustomerCreditMemo_")
				Return New PrefetchPathElement(New CustomerCollection(), relation, CInt(EntityType.CreditMemoPurposeEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerCreditMemo"), "CustomerCollectionViaCustomerCreditMemo", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities of type 'VendorEntity' 
		''' in a N:M relation via the relation table named: VendorCreditMemo.</summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaVendorCreditMemo() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.VendorCreditMemoEntityUsingStrCreditMemoPurposeId
				' The alias "VendorCreditMemo_" must match the memo alias used in
				' GetRelationsForField("VendorCollectionViaVendorCreditMemo").
				relation.SetAliases(String.Empty, "VendorCreditMemo_")
				Return New PrefetchPathElement(New VendorCollection(), relation, CInt(EntityType.CreditMemoPurposeEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaVendorCreditMemo"), "VendorCollectionViaVendorCreditMemo", RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities of type 'AccountEntity' 
		''' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' Index 0 is the single relation returned for "Account".
				Return New PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.CreditMemoPurposeEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", RelationType.ManyToOne)
			End Get
		End Property

#Region "Custom Entity Property definitions"

		''' <summary> Gets the name of the entity type which at runtime will be used to create a specific entity based custom property hashtables. The usage of names instead of
		''' direct references is to avoid dependencies</summary>
		<System.Xml.Serialization.XmlIgnoreAttribute(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CreditMemoPurposeEntity"
			End Get
		End Property


		''' <summary> Gets the custom properties hashtable for this entity type.</summary>
		<System.Xml.Serialization.XmlIgnoreAttribute(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property


		''' <summary> Gets the custom properties hashtable per field for this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property


		''' <summary> Gets the custom properties hashtable per field for this entity instance.</summary>
		<System.Xml.Serialization.XmlIgnoreAttribute(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

#End Region


		''' <summary> Gets the CntId field. </summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' CntId has a getter only and cannot be set through this class.
				Return CType(GetValue(0, True), System.Int32)
			End Get
		End Property

		''' <summary> Gets or sets the IntFiscalYear field. </summary>
		Public Overridable Property IntFiscalYear() As System.Int32
			Get
				Return CType(GetValue(1, True), System.Int32)
			End Get
			Set
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary> Gets or sets the StrCreditMemoPurposeId field. </summary>
		Public Overridable Property StrCreditMemoPurposeId() As System.String
			Get
				' The index 2 used here is the one Fetch writes the key into.
				Return CType(GetValue(2, True), System.String)
			End Get
			Set
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary> Gets or sets the StrCreditMemoFor field. </summary>
		Public Overridable Property StrCreditMemoFor() As System.String
			Get
				Return CType(GetValue(3, True), System.String)
			End Get
			Set
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary> Gets or sets the StrDescriptionEn field. </summary>
		Public Overridable Property StrDescriptionEn() As System.String
			Get
				Return CType(GetValue(4, True), System.String)
			End Get
			Set
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary> Gets or sets the StrDescriptionAr field. </summary>
		Public Overridable Property StrDescriptionAr() As System.String
			Get
				Return CType(GetValue(5, True), System.String)
			End Get
			Set
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary> Gets or sets the StrAccountId field. </summary>
		Public Overridable Property StrAccountId() As System.String
			Get
				Return CType(GetValue(6, True), System.String)
			End Get
			Set
				' Writing this FK field can lead to PerformDesyncSetupFKFieldChange, which
				' detaches the loaded account.
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary> Gets or sets the SintRecVer field. </summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CType(GetValue(7, True), System.Int16)
			End Get
			Set
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary> Gets or sets the DtmDateEntered field. </summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(GetValue(8, True), System.DateTime)
			End Get
			Set
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary> Gets or sets the StrUserName field. </summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(GetValue(9, True), System.String)
			End Get
			Set
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary> Gets or sets the StrTerminalName field. </summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(GetValue(10, True), System.String)
			End Get
			Set
				SetValue(10, value, True)
			End Set
		End Property

		''' <summary> Gets or sets the StrVer field. </summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(GetValue(11, True), System.String)
			End Get
			Set
				SetValue(11, value, True)
			End Set
		End Property


		''' <summary> Gets the associated EntityCollection of type CustomerCreditMemoEntity using a relation of type 1:n with a referenced type CreditMemoPurposeEntity (CreditMemoPurposeEntity 'has' CustomerCreditMemoEntity)</summary>
		Public Overridable ReadOnly Property CustomerCreditMemo() As CustomerCreditMemoCollection
			Get
				' Reading the property starts the lazy load on first use; later reads return the
				' cached collection unless AlwaysFetch is on.
				Return GetMultiCustomerCreditMemo(False)
			End Get
		End Property


		''' <summary> Gets or sets a value which indicates if the property CustomerCreditMemo should always fetch the property's value, even if IsNew = true.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerCreditMemo() As Boolean
			Get
				' When True, every read of CustomerCreditMemo queries the database again.
				Return _alwaysFetchCustomerCreditMemo
			End Get
			Set
				_alwaysFetchCustomerCreditMemo = value
			End Set
		End Property


		''' <summary> Gets or sets a value which indicates if the property CustomerCreditMemo already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerCreditMemo() As Boolean
			Get
				Return _alreadyFetchedCustomerCreditMemo
			End Get
			Set
				' The collection is cleared only when the flag goes from True to False. Setting
				' False again leaves the contents alone.
				If _alreadyFetchedCustomerCreditMemo AndAlso Not value AndAlso (Not _customerCreditMemo Is Nothing) Then
					_customerCreditMemo.Clear()
				End If
				_alreadyFetchedCustomerCreditMemo = value
			End Set
		End Property


		''' <summary> Gets the associated EntityCollection of type VendorCreditMemoEntity using a relation of type 1:n with a referenced type CreditMemoPurposeEntity (CreditMemoPurposeEntity 'has' VendorCreditMemoEntity)</summary>
		Public Overridable ReadOnly Property VendorCreditMemo() As VendorCreditMemoCollection
			Get
				Return GetMultiVendorCreditMemo(False)
			End Get
		End Property


		''' <summary> Gets or sets a value which indicates if the property VendorCreditMemo should always fetch the property's value, even if IsNew = true.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchVendorCreditMemo() As Boolean
			Get
				Return _alwaysFetchVendorCreditMemo
			End Get
			Set
				_alwaysFetchVendorCreditMemo = value
			End Set
		End Property


		''' <summary> Gets or sets a value which indicates if the property VendorCreditMemo already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCreditMemo() As Boolean
			Get
				Return _alreadyFetchedVendorCreditMemo
			End Get
			Set
				If _alreadyFetchedVendorCreditMemo AndAlso Not value AndAlso (Not _vendorCreditMemo Is Nothing) Then
					_vendorCreditMemo.Clear()
				End If
				_alreadyFetchedVendorCreditMemo = value
			End Set
		End Property


		''' <summary> Gets the associated EntityCollection of type CurrencyEntity over a m:n relation, ending in type CreditMemoPurposeEntity (CreditMemoPurposeEntity 'used by' CurrencyEntity).</summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaCustomerCreditMemo() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaCustomerCreditMemo(False)
			End Get
		End Property


		''' <summary> Gets or sets a value which indicates if the property CurrencyCollectionViaCustomerCreditMemo should always fetch the property's value, even if IsNew = true.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaCustomerCreditMemo() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaCustomerCreditMemo
			End Get
			Set
				_alwaysFetchCurrencyCollectionViaCustomerCreditMemo = value
			End Set
		End Property


		''' <summary> Gets or sets a value which indicates if the property CurrencyCollectionViaCustomerCreditMemo already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaCustomerCreditMemo() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo
			End Get
			Set
				If _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo AndAlso Not value AndAlso (Not _currencyCollectionViaCustomerCreditMemo Is Nothing) Then
					_currencyCollectionViaCustomerCreditMemo.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = value
			End Set
		End Property


		''' <summary> Gets the associated EntityCollection of type CustomerEntity over a m:n relation, ending in type CreditMemoPurposeEntity (CreditMemoPurposeEntity 'used by' CustomerEntity).</summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerCreditMemo() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerCreditMemo(False)
			End Get
		End Property


		''' <summary> Gets or sets a value which indicates if the property CustomerCollectionViaCustomerCreditMemo should always fetch the property's value, even if IsNew = true.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerCollectionViaCustomerCreditMemo() As Boolean
			Get
				Return _alwaysFetchCustomerCollectionViaCustomerCreditMemo
			End Get
			Set
				_alwaysFetchCustomerCollectionViaCustomerCreditMemo = value
			End Set
		End Property


		''' <summary> Gets or sets a value which indicates if the property CustomerCollectionViaCustomerCreditMemo already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerCollectionViaCustomerCreditMemo() As Boolean
			Get
				Return _alreadyFetchedCustomerCollectionViaCustomerCreditMemo
			End Get
			Set
				If _alreadyFetchedCustomerCollectionViaCustomerCreditMemo AndAlso Not value AndAlso (Not _customerCollectionViaCustomerCreditMemo Is Nothing) Then
					_customerCollectionViaCustomerCreditMemo.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerCreditMemo = value
			End Set
		End Property


		''' <summary> Gets the associated EntityCollection of type VendorEntity over a m:n relation, ending in type CreditMemoPurposeEntity (CreditMemoPurposeEntity 'used by' VendorEntity).</summary>
		Public Overridable ReadOnly Property VendorCollectionViaVendorCreditMemo() As VendorCollection
			Get
				Return GetMultiVendorCollectionViaVendorCreditMemo(False)
			End Get
		End Property


		''' <summary> Gets or sets a value which indicates if the property VendorCollectionViaVendorCreditMemo should always fetch the property's value, even if IsNew = true.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaVendorCreditMemo() As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaVendorCreditMemo
			End Get
			Set
				_alwaysFetchVendorCollectionViaVendorCreditMemo = value
			End Set
		End Property


		''' <summary> Gets or sets a value which indicates if the property VendorCollectionViaVendorCreditMemo already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaVendorCreditMemo() As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaVendorCreditMemo
			End Get
			Set
				If _alreadyFetchedVendorCollectionViaVendorCreditMemo AndAlso Not value AndAlso (Not _vendorCollectionViaVendorCreditMemo Is Nothing) Then
					_vendorCollectionViaVendorCreditMemo.Clear()
				End If
				_alreadyFetchedVendorCollectionViaVendorCreditMemo = value
			End Set
		End Property


		''' <summary> Gets or sets the single instance of type AccountEntity which is related to this entity. This uses a n:1 relation, with related entity: AccountEntity</summary>
		<Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				Return GetSingleAccount(False)
			End Get
			Set
				' While deserializing, the account is hooked up directly because both ends are
				' being restored. Otherwise the assignment goes through the account, so both ends
				' of the relation change together, and this setter never writes _account itself.
				If IsDeserializing Then
					SetupSyncAccount(value)
				Else
					' Assigning Nothing when no account is loaded does nothing.
					If value Is Nothing Then
						If Not _account Is Nothing Then
							_account.UnsetRelatedEntity(Me, "CreditMemoPurpose")
						End If
					Else
						' Assigning the instance already held does nothing.
						If _account IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "CreditMemoPurpose")
						End If
					End If
				End If
			End Set
		End Property


		''' <summary> Gets or sets a value which indicates if the property Account should always fetch the property's value, even if IsNew = true.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return _alwaysFetchAccount
			End Get
			Set
				_alwaysFetchAccount = value
			End Set
		End Property


		''' <summary> Gets or sets a value which indicates if the property Account already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return _alreadyFetchedAccount
			End Get
			Set
				' Turning the flag off drops the loaded account, so the next Account read fetches
				' it again.
				If _alreadyFetchedAccount AndAlso Not value Then
					'we're at the 'one' side, so we have to null our member
					_account = Nothing
				End If
				_alreadyFetchedAccount = value
			End Set
		End Property

		''' <summary> Property to control behavior in case the entity isn't found in the database. If true, in the case of
		''' an empty resultset (read operation for example) the field collection will not be refreshed
		''' with data from the entity (default value from the field is kept). If false, the field values will be read
		''' to null for the situation no entity was found.</summary>
		<Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return _accountReturnsNewIfNotFound
			End Get
			Set
				_accountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Indicates the specific inheritance type (None, Parent, Child) for this instance.</summary>
		''' <remarks>Can only be 'None' when deriving directly from EntityBase.</remarks>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This entity is not part of an inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Indicates if this instance is a subtype</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.CreditMemoPurposeEntity)
			End Get
		End Property

		''' <summary> Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings are the same names matched in SetRelatedEntityProperty,
			''' GetRelationsForField and GetRelatedData. Changing one requires changing all of them.
			''' </summary>
			Public Shared ReadOnly Account As String = "Account"
			Public Shared ReadOnly CustomerCreditMemo As String = "CustomerCreditMemo"
			Public Shared ReadOnly VendorCreditMemo As String = "VendorCreditMemo"
			Public Shared ReadOnly CurrencyCollectionViaCustomerCreditMemo As String = "CurrencyCollectionViaCustomerCreditMemo"
			Public Shared ReadOnly CustomerCollectionViaCustomerCreditMemo As String = "CustomerCollectionViaCustomerCreditMemo"
			Public Shared ReadOnly VendorCollectionViaVendorCreditMemo As String = "VendorCollectionViaVendorCreditMemo"

			''' <summary>
			''' The private constructor keeps the class from being instantiated; it only holds the
			''' shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
