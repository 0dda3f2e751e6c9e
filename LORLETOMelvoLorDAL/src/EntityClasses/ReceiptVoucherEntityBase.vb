Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the ReceiptVoucherEntity business object.<br/><br/>
	''' </summary>
	<Serializable()>  _
	Public MustInherit Class ReceiptVoucherEntityBase
		Inherits CommonEntityBase

		Private WithEvents _receiptVoucherDetail As ReceiptVoucherDetailCollection
		Private _alwaysFetchReceiptVoucherDetail, _alreadyFetchedReceiptVoucherDetail As Boolean
		Private WithEvents _accountCollectionViaReceiptVoucherDetail As AccountCollection
		Private _alwaysFetchAccountCollectionViaReceiptVoucherDetail, _alreadyFetchedAccountCollectionViaReceiptVoucherDetail As Boolean
		Private WithEvents _account As AccountEntity
		''' <summary>
		''' ReturnsNewIfNotFound decides whether a failed lookup yields an empty entity or Nothing.
		''' </summary>
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		Private WithEvents _bank As BankEntity
		Private _alwaysFetchBank, _alreadyFetchedBank, _bankReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		''' <summary>
		''' Shared by all instances and filled once by the shared constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			MyBase.New()
			' A new entity is created with no validator.
			Me.InitClassEmpty(Nothing)
		End Sub
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strReceiptVoucherId">PK value for ReceiptVoucher which data should be fetched into this ReceiptVoucher object</param>
		Public Sub New(ByVal strReceiptVoucherId As System.String)
			MyBase.New()
			Me.InitClassFetch(strReceiptVoucherId, Nothing, Nothing)
		End Sub
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strReceiptVoucherId">PK value for ReceiptVoucher which data should be fetched into this ReceiptVoucher object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strReceiptVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			Me.InitClassFetch(strReceiptVoucherId, Nothing, prefetchPathToUse)
		End Sub
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strReceiptVoucherId">PK value for ReceiptVoucher which data should be fetched into this ReceiptVoucher object</param>
		''' <param name="validator">The custom validator object for this ReceiptVoucherEntity</param>
		Public Sub New(ByVal strReceiptVoucherId As System.String, ByVal validator As IValidator)
			MyBase.New()
			Me.InitClassFetch(strReceiptVoucherId, validator, Nothing)
		End Sub
		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Each key read here must match a key written in GetObjectData. Renaming a key on one
			' side breaks deserialization of data written by the other.
			Me._receiptVoucherDetail = DirectCast(info.GetValue("_receiptVoucherDetail", GetType(ReceiptVoucherDetailCollection)), ReceiptVoucherDetailCollection)
			Me._alwaysFetchReceiptVoucherDetail = info.GetBoolean("_alwaysFetchReceiptVoucherDetail")
			Me._alreadyFetchedReceiptVoucherDetail = info.GetBoolean("_alreadyFetchedReceiptVoucherDetail")
			Me._accountCollectionViaReceiptVoucherDetail = DirectCast(info.GetValue("_accountCollectionViaReceiptVoucherDetail", GetType(AccountCollection)), AccountCollection)
			Me._alwaysFetchAccountCollectionViaReceiptVoucherDetail = info.GetBoolean("_alwaysFetchAccountCollectionViaReceiptVoucherDetail")
			Me._alreadyFetchedAccountCollectionViaReceiptVoucherDetail = info.GetBoolean("_alreadyFetchedAccountCollectionViaReceiptVoucherDetail")
			Me._account = DirectCast(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			If Not Me._account Is Nothing Then
				' Reattaches AfterSave, so a save of the restored account still reaches
				' OnEntityAfterSave on this instance.
				AddHandler Me._account.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			Me._alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			Me._alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")
			Me._bank = DirectCast(info.GetValue("_bank", GetType(BankEntity)), BankEntity)
			If Not Me._bank Is Nothing Then
				' Reattaches AfterSave, so a save of the restored bank reaches OnEntityAfterSave.
				AddHandler Me._bank.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._bankReturnsNewIfNotFound = info.GetBoolean("_bankReturnsNewIfNotFound")
			Me._alwaysFetchBank = info.GetBoolean("_alwaysFetchBank")
			Me._alreadyFetchedBank = info.GetBoolean("_alreadyFetchedBank")
			Me._currency = DirectCast(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If Not Me._currency Is Nothing Then
				' Reattaches AfterSave, so a save of the restored currency reaches
				' OnEntityAfterSave.
				AddHandler Me._currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			Me._alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			Me._alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			' Runs only after every member above is restored, because it finishes the field setup
			' using the two provider singletons.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub
		''' <summary>
		''' Gets called when the entity is de-synchronized due to a desync on a fk field which is related to this entity</summary>
		''' <param name="fieldIndex">The field index which is de-synchronized</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, ReceiptVoucherFieldIndex)
				Case ReceiptVoucherFieldIndex.StrCurrencyId
					' The FK field was changed directly, so the old Currency is released and
					' signalled, but the FK fields are not reset because they already hold the new
					' value. Clearing the fetched flag makes the next read load the currency for
					' the new id.
					Me.DesetupSyncCurrency(True, False)
					Me._alreadyFetchedCurrency = False
				Case ReceiptVoucherFieldIndex.StrBankId
					' The FK field was changed directly, so the old Bank is released and signalled
					' while the new FK value is kept. The next read loads the bank for that value.
					Me.DesetupSyncBank(True, False)
					Me._alreadyFetchedBank = False
				Case ReceiptVoucherFieldIndex.StrAccountId
					' The FK field was changed directly, so the old Account is released and
					' signalled while the new FK value is kept. The next read loads the account
					' for that value.
					Me.DesetupSyncAccount(True, False)
					Me._alreadyFetchedAccount = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>
		''' Gets the inheritance info provider for this entity. This can be overridden by a higher up entity so it returns the inheritance info provider of that entity.
		''' </summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, a collection counts as fetched only if it holds items. An empty
			' one is queried again on first access.
			Me._alreadyFetchedReceiptVoucherDetail = (Me._receiptVoucherDetail.Count > 0)
			Me._alreadyFetchedAccountCollectionViaReceiptVoucherDetail = (Me._accountCollectionViaReceiptVoucherDetail.Count > 0)
			' A related entity counts as fetched only if the XML held one.
			Me._alreadyFetchedAccount = (Not (Me._account Is Nothing))
			Me._alreadyFetchedBank = (Not (Me._bank Is Nothing))
			Me._alreadyFetchedCurrency = (Not (Me._currency Is Nothing))

		End Sub
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return ReceiptVoucherEntityBase.GetRelationsForField(fieldName)
		End Function
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				Case "Account"
					toReturn.Add(Relations.AccountEntityUsingStrAccountId)
				Case "Bank"
					toReturn.Add(Relations.BankEntityUsingStrBankId)
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "ReceiptVoucherDetail"
					toReturn.Add(Relations.ReceiptVoucherDetailEntityUsingStrReceiptVoucherId)
				Case "AccountCollectionViaReceiptVoucherDetail"
					' The m:n path joins this voucher, aliased "ReceiptVoucherEntity__", to its
					' detail lines, aliased "ReceiptVoucherDetail_", and then the detail lines to
					' Account without an alias. The filter in
					' GetMultiAccountCollectionViaReceiptVoucherDetail and the prefetch path rely
					' on these exact alias strings.
					toReturn.Add(Relations.ReceiptVoucherDetailEntityUsingStrReceiptVoucherId, "ReceiptVoucherEntity__", "ReceiptVoucherDetail_", JoinHint.None)
					toReturn.Add(ReceiptVoucherDetailEntityBase.Relations.AccountEntityUsingStrAccountId, "ReceiptVoucherDetail_", String.Empty, JoinHint.None)
				' An unknown field name yields an empty relation collection rather than an error.
				Case Else
			End Select
			Return toReturn
		End Function
#If Not CF Then
		''' <summary>
		''' Adds the members of this entity to the serialization info.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim collectionToSerialize As IEntityCollection = Nothing
			Dim entityToSerialize As IEntity = Nothing
			collectionToSerialize = Nothing
			' An entity marked for deletion serializes Nothing for every related member. Its
			' deserialized copy therefore carries no related data.
			If Not MarkedForDeletion Then
				collectionToSerialize = Me._receiptVoucherDetail
			End If
			info.AddValue("_receiptVoucherDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchReceiptVoucherDetail", Me._alwaysFetchReceiptVoucherDetail)
			info.AddValue("_alreadyFetchedReceiptVoucherDetail", Me._alreadyFetchedReceiptVoucherDetail)
			collectionToSerialize = Nothing
			If Not MarkedForDeletion Then
				collectionToSerialize = Me._accountCollectionViaReceiptVoucherDetail
			End If
			info.AddValue("_accountCollectionViaReceiptVoucherDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchAccountCollectionViaReceiptVoucherDetail", Me._alwaysFetchAccountCollectionViaReceiptVoucherDetail)
			info.AddValue("_alreadyFetchedAccountCollectionViaReceiptVoucherDetail", Me._alreadyFetchedAccountCollectionViaReceiptVoucherDetail)
			entityToSerialize = Nothing
			If Not MarkedForDeletion Then
				entityToSerialize = Me._account
			End If
			info.AddValue("_account", entityToSerialize)
			info.AddValue("_accountReturnsNewIfNotFound", Me._accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", Me._alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", Me._alreadyFetchedAccount)
			entityToSerialize = Nothing
			If Not MarkedForDeletion Then
				entityToSerialize = Me._bank
			End If
			info.AddValue("_bank", entityToSerialize)
			info.AddValue("_bankReturnsNewIfNotFound", Me._bankReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBank", Me._alwaysFetchBank)
			info.AddValue("_alreadyFetchedBank", Me._alreadyFetchedBank)
			entityToSerialize = Nothing
			If Not MarkedForDeletion Then
				entityToSerialize = Me._currency
			End If
			info.AddValue("_currency", entityToSerialize)
			info.AddValue("_currencyReturnsNewIfNotFound", Me._currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", Me._alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", Me._alreadyFetchedCurrency)
			' The base class data is added after this class's own members.
			MyBase.GetObjectData(info, context)
		End Sub
#End If
		''' <summary>
		''' Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.
		''' </summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity.</param>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Account"
					' The flag is set before the assignment, so the sync setup that follows sees
					' the account as already fetched.
					Me._alreadyFetchedAccount = True
					Me.Account = DirectCast(entity, AccountEntity)
				Case "Bank"
					Me._alreadyFetchedBank = True
					Me.Bank = DirectCast(entity, BankEntity)
				Case "Currency"
					Me._alreadyFetchedCurrency = True
					Me.Currency = DirectCast(entity, CurrencyEntity)
				Case "ReceiptVoucherDetail"
					' The flag is set before the ReceiptVoucherDetail property is read below, so
					' that getter returns the collection without querying the database. A Nothing
					' entity only marks the collection as fetched.
					Me._alreadyFetchedReceiptVoucherDetail = True
					If Not entity Is Nothing Then
						Me.ReceiptVoucherDetail.Add(DirectCast(entity, ReceiptVoucherDetailEntity))
					End If
				Case "AccountCollectionViaReceiptVoucherDetail"
					' The flag is set before the property is read, so the getter does not query. A
					' Nothing entity only marks the collection as fetched.
					Me._alreadyFetchedAccountCollectionViaReceiptVoucherDetail = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaReceiptVoucherDetail.Add(DirectCast(entity, AccountEntity))
					End If
				Case Else
					' Unknown property names are ignored silently.
					Exit Select
			End Select
		End Sub
		''' <summary>
		''' Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.
		''' </summary>
		''' <param name="relatedEntity">Related entity.</param>
		''' <param name="fieldName">Name of the field.</param>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Account"
					Me.SetupSyncAccount(relatedEntity)
				Case "Bank"
					Me.SetupSyncBank(relatedEntity)
				Case "Currency"
					Me.SetupSyncCurrency(relatedEntity)
				Case "ReceiptVoucherDetail"
					' Uses the field rather than the property, so adding a line never triggers a
					' lazy load of the detail lines.
					Me._receiptVoucherDetail.Add(DirectCast(relatedEntity, ReceiptVoucherDetailEntity))
				Case Else
					Exit Select
			End Select
		End Sub
		''' <summary>
		''' Unsets the related entity property to the entity specified. If the property is a collection, it will remove the entity specified to that collection.
		''' </summary>
		''' <param name="relatedEntity">Related entity.</param>
		''' <param name="fieldName">Name of the field.</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)>  _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
					' Called from the related side, so that side is not signalled again. The FK
					' field is reset so the voucher no longer points at the removed account.
					Me.DesetupSyncAccount(False, True)
				Case "Bank"
					Me.DesetupSyncBank(False, True)
				Case "Currency"
					Me.DesetupSyncCurrency(False, True)
				Case "ReceiptVoucherDetail"
					' The base class removes the line from the detail collection and signals the
					' line only when signalRelatedEntityManyToOne is True.
					MyBase.PerformRelatedEntityRemoval(Me._receiptVoucherDetail, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Gets a list of all entities, of any type, which are directly or indirectly related to this entity.</summary> 
		''' <returns>A List of all related Entity objects</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Nothing here depends on this voucher as a single entity. The detail lines are
			' reported as a collection by GetMemberEntityCollections.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function
		''' <summary>Gets a list of all entities, of any type, which this entity depends on, which have to be saved before this entity.</summary> 
		''' <returns>A List of all entities this entity depends on</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Account, bank and currency are returned as entities to save before this voucher,
			' since the voucher stores their keys.
			Dim toReturn As New List(Of IEntity)()
			If Not Me._account Is Nothing Then
				toReturn.Add(Me._account)
			End If
			If Not Me._bank Is Nothing Then
				toReturn.Add(Me._bank)
			End If
			If Not Me._currency Is Nothing Then
				toReturn.Add(Me._currency)
			End If

			Return toReturn
		End Function
		''' <summary> Gets all related entity collections which relate to this entity.</summary>
		''' <returns>A List of 0 or more entity collections</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the detail lines are listed, and the m:n account collection is not.
			toReturn.Add(Me._receiptVoucherDetail)
			Return toReturn
		End Function


		''' <summary> Fetches the contents of this ReceiptVoucher using a PK value.</summary>
		''' <param name="strReceiptVoucherId">PK value to use to load this ReceiptVoucher</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strReceiptVoucherId As System.String) As Boolean
			Return Me.FetchUsingPK(strReceiptVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this ReceiptVoucher using a PK value.</summary>
		''' <param name="strReceiptVoucherId">PK value to use to load this ReceiptVoucher</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strReceiptVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strReceiptVoucherId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this ReceiptVoucher using a PK value.</summary>
		''' <param name="strReceiptVoucherId">PK value to use to load this ReceiptVoucher</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which can be used for Linq to LLBLGen Pro</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strReceiptVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strReceiptVoucherId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this ReceiptVoucher using a PK value.</summary>
		''' <param name="strReceiptVoucherId">PK value to use to load this ReceiptVoucher</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which can be used for Linq to LLBLGen Pro</param>
		''' <param name="excludedIncludedFields">The optional list of fields which have to be excluded or included in the fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strReceiptVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strReceiptVoucherId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary> Refetches this entity using the current primary key value(s) of this instance. Any changes in the entity are discarded.</summary>
		''' <returns>True if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the current key value. If StrReceiptVoucherId was changed in memory, the row
			' with the new key is loaded and unsaved changes are lost.
			Return Me.Fetch(Me.StrReceiptVoucherId, Nothing, Nothing, Nothing)
		End Function
		''' <summary> Tests the original value of a Field, denoted by the passed in field index, for null </summary>
		''' <param name="fieldIndex">Index of the field to test if that field's original value is null</param>
		''' <returns>true if the original value for the field is null, false otherwise </returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ReceiptVoucherFieldIndex) As Boolean
			' Reads the field's null state as stored in the fields object, apart from any pending
			' change.
			Return CType(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function
		''' <summary> Tests the current value of a Field, denoted by the passed in field index, for null </summary>
		''' <param name="fieldIndex">Index of the field to test if the field's current value is null</param>
		''' <returns>true if the current value for the field is null, false otherwise </returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ReceiptVoucherFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
		''' <summary> Gets all relations of the ReceiptVoucherEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New ReceiptVoucherRelations().GetAllRelations()
		End Function


		''' <summary> Retrieves all related entities of type 'ReceiptVoucherDetailEntity' using a relation of type '1:n'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data of this collection and force a fetch.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiReceiptVoucherDetail(ByVal forceFetch As Boolean) As ReceiptVoucherDetailCollection
			Return GetMultiReceiptVoucherDetail(forceFetch, Me._receiptVoucherDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves all related entities of type 'ReceiptVoucherDetailEntity' using a relation of type '1:n'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data of this collection and force a fetch.</param>
		''' <param name="entityFactoryToUse">Factory instance, which should be used for entity creation</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiReceiptVoucherDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As ReceiptVoucherDetailCollection
			Return GetMultiReceiptVoucherDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Retrieves all related entities of type 'ReceiptVoucherDetailEntity' using a relation of type '1:n'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data of this collection and force a fetch.</param>
		''' <param name="filter">Extra filter to limit the number of items returned</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiReceiptVoucherDetail(ByVal forceFetch As Boolean, ByVal filter As IPredicateExpression) As ReceiptVoucherDetailCollection
			Return GetMultiReceiptVoucherDetail(forceFetch, Me._receiptVoucherDetail.EntityFactoryToUse, filter)
		End Function

		''' <summary> Retrieves all related entities of type 'ReceiptVoucherDetailEntity' using a relation of type '1:n'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data of this collection and force a fetch.</param>
		''' <param name="filter">Extra filter to limit the number of items returned</param>
		''' <param name="entityFactoryToUse">Factory instance, which should be used for entity creation</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiReceiptVoucherDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As ReceiptVoucherDetailCollection
			' Loads only when not yet fetched, or when a refresh is forced or always requested.
			' Nothing is queried while the entity is being serialized, deserialized or used in a
			' designer, and the current contents are returned as they are.
			If ((Not Me._alreadyFetchedReceiptVoucherDetail) OrElse (forceFetch OrElse Me._alwaysFetchReceiptVoucherDetail)) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlists the collection in this entity's transaction, so the read sees rows
				' written earlier in that transaction.
				If Me.ParticipatesInTransaction AndAlso Not Me._receiptVoucherDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(Me._receiptVoucherDetail)
				End If
				' Without forceFetch the collection keeps its current items, including unsaved
				' additions, and fetched rows are merged into them. With forceFetch it is cleared
				' first.
				Me._receiptVoucherDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					Me._receiptVoucherDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Loads the detail lines that belong to this voucher, narrowed further by the
				' optional filter.
				Me._receiptVoucherDetail.GetMultiManyToOne(Nothing, Me, filter)
				' Reset at once so later GetMulti calls made directly on this collection clear it
				' as usual.
				Me._receiptVoucherDetail.SuppressClearInGetMulti = False
				Me._alreadyFetchedReceiptVoucherDetail = True
			End If
			Return Me._receiptVoucherDetail
		End Function

		''' <summary>
		'''  Sets the collection parameters for the collection for 'ReceiptVoucherDetail'. These settings will be taken into account
		''' when the property ReceiptVoucherDetail is requested or GetMultiReceiptVoucherDetail is called.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to be used in the fetch query.</param>
		Public Overridable Sub SetCollectionParametersReceiptVoucherDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			Me._receiptVoucherDetail.SortClauses = sortClauses
			Me._receiptVoucherDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n' using the intermediate relation 'ReceiptVoucherDetailEntityUsingStrReceiptVoucherId'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data of this collection and force a fetch.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiAccountCollectionViaReceiptVoucherDetail(ByVal forceFetch As Boolean) As AccountCollection
			Return Me.GetMultiAccountCollectionViaReceiptVoucherDetail(forceFetch, Me._accountCollectionViaReceiptVoucherDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n' using the intermediate relation 'ReceiptVoucherDetailEntityUsingStrReceiptVoucherId'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data of this collection and force a fetch.</param>
		''' <param name="entityFactoryToUse">Factory instance, which should be used for entity creation</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiAccountCollectionViaReceiptVoucherDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
			If ((Not Me._alreadyFetchedAccountCollectionViaReceiptVoucherDetail) OrElse (forceFetch OrElse Me._alwaysFetchAccountCollectionViaReceiptVoucherDetail)) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._accountCollectionViaReceiptVoucherDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(Me._accountCollectionViaReceiptVoucherDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "ReceiptVoucherEntity__" must match the alias that
				' GetRelationsForField gives this entity for the m:n path, or the filter points at
				' no table in the join.
				filter.Add(New FieldCompareValuePredicate(ReceiptVoucherFields.StrReceiptVoucherId, ComparisonOperator.Equal, Me.StrReceiptVoucherId, "ReceiptVoucherEntity__"))
				Me._accountCollectionViaReceiptVoucherDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					Me._accountCollectionViaReceiptVoucherDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Uses the aliased join from GetRelationsForField, so the filter above applies to
				' the voucher side of the join.
				Me._accountCollectionViaReceiptVoucherDetail.GetMulti(filter, GetRelationsForField("AccountCollectionViaReceiptVoucherDetail"))
				Me._accountCollectionViaReceiptVoucherDetail.SuppressClearInGetMulti = False
				Me._alreadyFetchedAccountCollectionViaReceiptVoucherDetail = True
			End If
			Return Me._accountCollectionViaReceiptVoucherDetail
		End Function

		''' <summary>
		'''  Sets the collection parameters for the collection for 'AccountCollectionViaReceiptVoucherDetail'. These settings will be taken into account
		''' when the property AccountCollectionViaReceiptVoucherDetail is requested or GetMultiAccountCollectionViaReceiptVoucherDetail is called.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to be used in the fetch query.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaReceiptVoucherDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			Me._accountCollectionViaReceiptVoucherDetail.SortClauses = sortClauses
			Me._accountCollectionViaReceiptVoucherDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves the related entity of type 'AccountEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount() As AccountEntity
			Return Me.GetSingleAccount(False)
		End Function

		''' <summary> Retrieves the related entity of type 'AccountEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data of this collection and force a fetch.</param>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			If ((Me._alreadyFetchedAccount = False) OrElse forceFetch OrElse Me._alwaysFetchAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim hasResult As Boolean = False
				' When this returns False, no query runs and hasResult stays False. The branches
				' below then decide between keeping the current entity, using a new one or
				' clearing it.
				Dim shouldPerformFetch As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				Dim newEntity As AccountEntity = New AccountEntity()
				' The probe entity joins this entity's transaction before fetching, so the read
				' uses the same connection. It is taken out again further down when nothing was
				' found.
				If Me.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				hasResult = False
				If shouldPerformFetch Then
					hasResult = newEntity.FetchUsingPK(Me.StrAccountId)
				End If
				If hasResult Then
					' With an active context, the context's own instance for this key replaces the
					' freshly fetched one, so one account row maps to one object within that
					' context.
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.Account = newEntity
				Else
					' With the flag True (the default), a miss yields a new empty AccountEntity
					' rather than Nothing. If lazy loading was skipped, an entity already set is
					' kept. Example: the flag is True, shouldPerformFetch is True and no row
					' matches, so Account becomes the empty new entity and _alreadyFetchedAccount
					' stays False.
					If Me._accountReturnsNewIfNotFound Then
						If shouldPerformFetch Then
							Me.Account = newEntity
						ElseIf (Me._account Is Nothing) Then
							Me.Account = newEntity
						End If
					Else
						Me.Account = Nothing
					End If
				End If
				' A miss leaves the flag False, so every later read of Account queries again. This
				' holds even when an empty new entity was handed back.
				Me._alreadyFetchedAccount = hasResult
				If Me.ParticipatesInTransaction AndAlso (Not hasResult) Then
					' not fetched, remove newEntity from the transaction again and return previously fetched entity or Nothing
					Transaction.Remove(newEntity)
				End If
			End If
			Return Me._account
		End Function


		''' <summary> Retrieves the related entity of type 'BankEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'BankEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBank() As BankEntity
			Return Me.GetSingleBank(False)
		End Function

		''' <summary> Retrieves the related entity of type 'BankEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data of this collection and force a fetch.</param>
		''' <returns>A fetched entity of type 'BankEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBank(ByVal forceFetch As Boolean) As BankEntity
			If ((Me._alreadyFetchedBank = False) OrElse forceFetch OrElse Me._alwaysFetchBank) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim hasResult As Boolean = False
				Dim shouldPerformFetch As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.BankEntityUsingStrBankId)
				Dim newEntity As BankEntity = New BankEntity()
				If Me.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				hasResult = False
				If shouldPerformFetch Then
					hasResult = newEntity.FetchUsingPK(Me.StrBankId)
				End If
				If hasResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), BankEntity)
					End If
					Me.Bank = newEntity
				Else
					' Same rule as for Account. A miss gives an empty BankEntity when the flag is
					' set, and the fetched flag stays False so the next read queries again.
					If Me._bankReturnsNewIfNotFound Then
						If shouldPerformFetch Then
							Me.Bank = newEntity
						ElseIf (Me._bank Is Nothing) Then
							Me.Bank = newEntity
						End If
					Else
						Me.Bank = Nothing
					End If
				End If
				Me._alreadyFetchedBank = hasResult
				If Me.ParticipatesInTransaction AndAlso (Not hasResult) Then
					' not fetched, remove newEntity from the transaction again and return previously fetched entity or Nothing
					Transaction.Remove(newEntity)
				End If
			End If
			Return Me._bank
		End Function


		''' <summary> Retrieves the related entity of type 'CurrencyEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return Me.GetSingleCurrency(False)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data of this collection and force a fetch.</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			If ((Me._alreadyFetchedCurrency = False) OrElse forceFetch OrElse Me._alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim hasResult As Boolean = False
				Dim shouldPerformFetch As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim newEntity As CurrencyEntity = New CurrencyEntity()
				If Me.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				hasResult = False
				If shouldPerformFetch Then
					hasResult = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If hasResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				Else
					' Same rule as for Account. A miss gives an empty CurrencyEntity when the flag
					' is set, and the fetched flag stays False so the next read queries again.
					If Me._currencyReturnsNewIfNotFound Then
						If shouldPerformFetch Then
							Me.Currency = newEntity
						ElseIf (Me._currency Is Nothing) Then
							Me.Currency = newEntity
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				Me._alreadyFetchedCurrency = hasResult
				If Me.ParticipatesInTransaction AndAlso (Not hasResult) Then
					' not fetched, remove newEntity from the transaction again and return previously fetched entity or Nothing
					Transaction.Remove(newEntity)
				End If
			End If
			Return Me._currency
		End Function

		''' <summary>Adds the internals to context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Both collections always exist after construction, while the single related entities
			' may be Nothing and are checked.
			Me._receiptVoucherDetail.ActiveContext = MyBase.ActiveContext
			Me._accountCollectionViaReceiptVoucherDetail.ActiveContext = MyBase.ActiveContext
			If Not Me._account Is Nothing Then
				Me._account.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._bank Is Nothing Then
				Me._bank.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._currency Is Nothing Then
				Me._currency.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		#Region "DAO Save/Delete overrides"

		''' <summary>
		''' Saves a new entity to the persistent storage. It uses the insertdao for this, which causes a direct insert.
		''' </summary>
		''' <returns>True if successful, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim saveQuery As ReceiptVoucherDAO = CType(Me.CreateDAOInstance(), ReceiptVoucherDAO)
			Return saveQuery.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>
		''' Saves changes made to an existing entity to the persistent storage. It uses the updatedao, which causes a direct update.
		''' </summary>
		''' <returns>True if successful, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim saveQuery As ReceiptVoucherDAO = CType(Me.CreateDAOInstance(), ReceiptVoucherDAO)
			Return saveQuery.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>
		''' Saves changes made to an existing entity to the persistent storage using a predicate expression. It uses the updatedao, which causes a direct update.
		''' </summary>
		''' <param name="updateRestriction">Predicate expression, which is used as the filter for the update query</param>
		''' <returns>True if successful, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim saveQuery As ReceiptVoucherDAO = CType(Me.CreateDAOInstance(), ReceiptVoucherDAO)
			Return saveQuery.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		#End Region

		#Region "Constructor Logic"

		''' <summary>
		''' Initializes the class with empty data, as if it is a new Entity.
		''' </summary>
		''' <param name="validatorToUse">The validator implementation to use for this entity.</param>			
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()
			' The fields exist before InitClassMembers, so member setup may read them.
			MyBase.Fields = Me.CreateFields()
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			Me.InitClassMembers()
			Me.OnInitialized()
		End Sub

		''' <summary> Creates the Fields object for this type.</summary>
		''' <returns>Valid IEntityFields object.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ReceiptVoucherEntity)
		End Function


		''' <summary> Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The requested level of isolation.</param>
		''' <param name="name">The requested name for the transaction.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Gathers all (navigational) data objects, related to this object.</summary>
		''' <returns>A Dictionary with the related entities, which can have 0 or more elements, keyed by the member name of the property the entity (or entity collection) is related with.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' Keys are member names. The values are the raw fields, so nothing is lazily loaded
			' here.
			toReturn.Add("Account", Me._account)
			toReturn.Add("Bank", Me._bank)
			toReturn.Add("Currency", Me._currency)
			toReturn.Add("ReceiptVoucherDetail", Me._receiptVoucherDetail)
			toReturn.Add("AccountCollectionViaReceiptVoucherDetail", Me._accountCollectionViaReceiptVoucherDetail)
			Return toReturn
		End Function

		''' <summary> Initializes the class with the passed in PK values and performs a fetch
		''' </summary>
		''' <param name="strReceiptVoucherId">PK Value field StrReceiptVoucherId of type System.String </param>
		''' <param name="validator">Validator implementation to use.</param>			
		''' <param name="prefetchPathToUse">The prefetch path to use.</param>			
		Protected Overridable Sub InitClassFetch(ByVal strReceiptVoucherId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()
			MyBase.Validator = validator
			' The member collections are built before the fetch because a prefetch path fills them
			' through SetRelatedEntityProperty. Without them, that call would reach a detail
			' collection that does not exist yet.
			Me.InitClassMembers()
			MyBase.Fields = Me.CreateFields()
			Dim success As Boolean = Me.Fetch(strReceiptVoucherId, prefetchPathToUse, Nothing, Nothing)
			' A failed fetch leaves the entity new, with the requested key already written into
			' its fields. A later save then inserts rather than updates.
			MyBase.IsNew = (success = False)

			Me.OnInitialized()
		End Sub


		''' <summary> Initializes the MemberCollections and other member variables and RelatedEntity variables</summary>
		Private Sub InitClassMembers()
			Me._receiptVoucherDetail = New ReceiptVoucherDetailCollection(New ReceiptVoucherDetailEntityFactory())
			Me._receiptVoucherDetail.SetContainingEntityInfo(Me, "ReceiptVoucher")
			Me._alwaysFetchReceiptVoucherDetail = False
			Me._alreadyFetchedReceiptVoucherDetail = False
			Me._accountCollectionViaReceiptVoucherDetail = New AccountCollection(New AccountEntityFactory())
			Me._alwaysFetchAccountCollectionViaReceiptVoucherDetail = False
			Me._alreadyFetchedAccountCollectionViaReceiptVoucherDetail = False
			Me._account = Nothing
			' True by default, so Account yields an empty new entity rather than Nothing when no
			' row matches StrAccountId.
			Me._accountReturnsNewIfNotFound = True
			Me._alwaysFetchAccount = False
			Me._alreadyFetchedAccount = False
			Me._bank = Nothing
			Me._bankReturnsNewIfNotFound = True
			Me._alwaysFetchBank = False
			Me._alreadyFetchedBank = False
			Me._currency = Nothing
			Me._currencyReturnsNewIfNotFound = True
			Me._alwaysFetchCurrency = False
			Me._alreadyFetchedCurrency = False

			Me.PerformDependencyInjection()
			Me.OnInitClassMembersComplete()
		End Sub


		#End Region

		#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Every field gets an empty dictionary, so a lookup by any mapped field name finds an
			' entry.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrReceiptVoucherId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntReceiptType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrChequeNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmChequeDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntMaxLineNoDetail", fieldHashtable)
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
		#End Region


		#Region "Table-Type Save handling"


		''' <summary> Desets the setup for sync of the related entity Account</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call into the related entity and will signal it to remove the relation to this entity</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The same handler delegate used in SetupSyncAccount must be passed here so it can be
			' detached. Only the StrAccountId field is reset, and only when resetFKFields is True.
			MyBase.PerformDesetupSyncRelatedEntity(DirectCast(Me._account, IEntity), AddressOf OnAccountPropertyChanged, "Account", Relations.AccountEntityUsingStrAccountId, _
				True, signalRelatedEntity, "ReceiptVoucher", resetFKFields, New Integer() { CInt(ReceiptVoucherFieldIndex.StrAccountId) } )
			Me._account = Nothing
		End Sub
		''' <summary> setups the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityBase</param>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing, which avoids a needless unhook and
			' rehook of the change handler.
			If Me._account IsNot relatedEntity Then
				' The old account is unhooked, signalled and its FK value reset before the new one
				' is wired in, so the voucher never holds two accounts at once.
				Me.DesetupSyncAccount(True, True)
				Me._account = CType(relatedEntity, AccountEntity)
				' The fetched flag is passed on, so this call should follow any update of
				' _alreadyFetchedAccount.
				MyBase.PerformSetupSyncRelatedEntity(Me._account, AddressOf OnAccountPropertyChanged, "Account", Relations.AccountEntityUsingStrAccountId, True, Me._alreadyFetchedAccount, New String() { })
			End If
		End Sub
		''' <summary> event handler which will be called when a property changed occurs in the related entity Account</summary>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' Serves as the change callback handed to the sync setup and teardown. It takes no
			' action on the change itself.
			Dim propertyName As String = e.PropertyName
		End Sub

		''' <summary> Desets the setup for sync of the related entity Bank</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call into the related entity and will signal it to remove the relation to this entity</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBank(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(DirectCast(Me._bank, IEntity), AddressOf OnBankPropertyChanged, "Bank", Relations.BankEntityUsingStrBankId, _
				True, signalRelatedEntity, "ReceiptVoucher", resetFKFields, New Integer() { CInt(ReceiptVoucherFieldIndex.StrBankId) } )
			Me._bank = Nothing
		End Sub
		''' <summary> setups the sync logic for member _bank</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityBase</param>
		Private Sub SetupSyncBank(ByVal relatedEntity As IEntity)
			If Me._bank IsNot relatedEntity Then
				' The old bank is unhooked, signalled and its FK value reset before the new one is
				' wired in.
				Me.DesetupSyncBank(True, True)
				Me._bank = CType(relatedEntity, BankEntity)
				MyBase.PerformSetupSyncRelatedEntity(Me._bank, AddressOf OnBankPropertyChanged, "Bank", Relations.BankEntityUsingStrBankId, True, Me._alreadyFetchedBank, New String() { })
			End If
		End Sub
		''' <summary> event handler which will be called when a property changed occurs in the related entity Bank</summary>
		Private Sub OnBankPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub

		''' <summary> Desets the setup for sync of the related entity Currency</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call into the related entity and will signal it to remove the relation to this entity</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(DirectCast(Me._currency, IEntity), AddressOf OnCurrencyPropertyChanged, "Currency", Relations.CurrencyEntityUsingStrCurrencyId, _
				True, signalRelatedEntity, "ReceiptVoucher", resetFKFields, New Integer() { CInt(ReceiptVoucherFieldIndex.StrCurrencyId) } )
			Me._currency = Nothing
		End Sub
		''' <summary> setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityBase</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			If Me._currency IsNot relatedEntity Then
				' The old currency is unhooked, signalled and its FK value reset before the new
				' one is wired in.
				Me.DesetupSyncCurrency(True, True)
				Me._currency = CType(relatedEntity, CurrencyEntity)
				MyBase.PerformSetupSyncRelatedEntity(Me._currency, AddressOf OnCurrencyPropertyChanged, "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, Me._alreadyFetchedCurrency, New String() { })
			End If
		End Sub
		''' <summary> event handler which will be called when a property changed occurs in the related entity Currency</summary>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub
		#End Region


		#Region "Fetch Logic"


		''' <summary> Fetches the contents of this entity from the persistent storage based on the passed in filter and sort expression, using the specified connection to the persistent storage.</summary>
		''' <param name="strReceiptVoucherId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which can be used for Linq to LLBLGen Pro</param>
		''' <param name="excludedIncludedFields">The optional list of fields which have to be excluded or included in the fetch</param>
		''' <returns>True if the fetch succeeded, false otherwise.</returns>
		Private Function Fetch(ByVal strReceiptVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean = False
			Try
				Me.OnFetch()
				Dim executor As IDao = Me.CreateDAOInstance()
				' The key goes straight into field position 1 before the fetch, and the DAO reads
				' it from there to build its filter. Position 1 must stay the StrReceiptVoucherId
				' field for this to look up the right row.
				CType(MyBase.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(CType(strReceiptVoucherId, System.String))
				executor.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged only by the field state after the fetch. A missing row gives
				' False here, not an exception.
				toReturn = (MyBase.Fields.State = EntityState.Fetched)
			Finally
				Me.OnFetchComplete()
			End Try
			Return toReturn
		End Function

		#End Region

		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateReceiptVoucherDAO()
		End Function
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New ReceiptVoucherEntityFactory()
		End Function
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As ReceiptVoucherRelations
			Get	
				' A new relations object is built on every call, so callers may change aliases on
				' a returned relation without affecting anyone else.
				Return New ReceiptVoucherRelations()
			End Get
		End Property

		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entities of type 'ReceiptVoucherDetail' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathReceiptVoucherDetail() As IPrefetchPathElement
			Get
				' The relation collection for this name holds a single relation, so index 0 is
				' that relation.
				Return New PrefetchPathElement(New ReceiptVoucherDetailCollection(), CType(GetRelationsForField("ReceiptVoucherDetail")(0), IEntityRelation), _
					CInt(LORLETO.MelvoLor.DAL.EntityType.ReceiptVoucherEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.ReceiptVoucherDetailEntity), 0, Nothing, Nothing, Nothing, "ReceiptVoucherDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entities of type 'Account' which are related to this entity via a relation of type 'm:n'. If the relation's underlying resultset is available in the prefetch path, the resultsets
		''' is available through the IPrefetchPathElement.SubPath object, as well as any possible subsequent 1:n/m:1 related entity to this m:n related entity.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaReceiptVoucherDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = ReceiptVoucherEntityBase.Relations.ReceiptVoucherDetailEntityUsingStrReceiptVoucherId
				' Setting aliases changes this relation object. That is harmless only because
				' Relations returns a new instance on every call.
				relation.SetAliases(String.Empty, "ReceiptVoucherDetail_")

				' The first relation leads from this voucher to its detail lines. The full aliased
				' chain to Account follows it, so the alias strings must agree with
				' GetRelationsForField.
				Return New PrefetchPathElement(New AccountCollection(), _
					relation, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.ReceiptVoucherEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaReceiptVoucherDetail"), "AccountCollectionViaReceiptVoucherDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entity of type 'Account' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), _
					CInt(LORLETO.MelvoLor.DAL.EntityType.ReceiptVoucherEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entity of type 'Bank' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathBank() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New BankCollection(), CType(GetRelationsForField("Bank")(0), IEntityRelation), _
					CInt(LORLETO.MelvoLor.DAL.EntityType.ReceiptVoucherEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankEntity), 0, Nothing, Nothing, Nothing, "Bank", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entity of type 'Currency' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), _
					CInt(LORLETO.MelvoLor.DAL.EntityType.ReceiptVoucherEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property


		''' <summary>
		''' The name of this entity type.
		''' </summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get 
				Return "ReceiptVoucherEntity"
			End Get
		End Property
		''' <summary>
		''' The custom properties for this entity type.
		''' </summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get 
				Return CustomProperties
			End Get
		End Property

		''' <summary> The custom properties for the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' The custom properties for the fields of the type of this entity instance.
		''' </summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> The CntId property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."CntId"<br/>
		''' Table field type characteristics: serial, not nullable, primary key, unique<br/>
		''' Table field behavior characteristics: read-only, </remarks>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' CntId is read-only here, and its value is set by the database on insert.
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.CntId), True), System.Int32)
			End Get
		End Property

		''' <summary> The StrReceiptVoucherId property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."StrReceiptVoucherId"<br/>
		''' Table field type characteristics: varchar, not nullable, primary key <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property StrReceiptVoucherId() As System.String
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.StrReceiptVoucherId), True), System.String)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.StrReceiptVoucherId), Value, True)
			End Set
		End Property

		''' <summary> The IntReceiptType property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."IntReceiptType"<br/>
		''' Table field type characteristics: int4, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property IntReceiptType() As System.Int32
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.IntReceiptType), True), System.Int32)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.IntReceiptType), Value, True)
			End Set
		End Property

		''' <summary> The IntPaymentTypeId property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."IntPaymentTypeId"<br/>
		''' Table field type characteristics: int4, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property IntPaymentTypeId() As System.Int32
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.IntPaymentTypeId), True), System.Int32)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.IntPaymentTypeId), Value, True)
			End Set
		End Property

		''' <summary> The DtmDate property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."DtmDate"<br/>
		''' Table field type characteristics: timestamp, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.DtmDate), True), System.DateTime)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.DtmDate), Value, True)
			End Set
		End Property

		''' <summary> The StrCurrencyId property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."StrCurrencyId"<br/>
		''' Table field type characteristics: varchar, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.StrCurrencyId), True), System.String)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.StrCurrencyId), Value, True)
			End Set
		End Property

		''' <summary> The DecExchangeRate property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."DecExchangeRate"<br/>
		''' Table field type characteristics: numeric, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.DecExchangeRate), True), System.Double)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.DecExchangeRate), Value, True)
			End Set
		End Property

		''' <summary> The DecAmountRate property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."DecAmountRate"<br/>
		''' Table field type characteristics: numeric, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.DecAmountRate), True), System.Double)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.DecAmountRate), Value, True)
			End Set
		End Property

		''' <summary> The DecAmount property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."DecAmount"<br/>
		''' Table field type characteristics: numeric, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.DecAmount), True), System.Double)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.DecAmount), Value, True)
			End Set
		End Property

		''' <summary> The StrChequeNo property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."StrChequeNo"<br/>
		''' Table field type characteristics: varchar, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property StrChequeNo() As System.String
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.StrChequeNo), True), System.String)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.StrChequeNo), Value, True)
			End Set
		End Property

		''' <summary> The DtmChequeDate property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."DtmChequeDate"<br/>
		''' Table field type characteristics: timestamp, nullable, <br/>
		''' Table field behavior characteristics:  nullable, </remarks>
		Public Overridable Property DtmChequeDate() As System.Nullable(Of System.DateTime)
			Get
				' Passing False makes a database null come back as Nothing, not as a default
				' DateTime.
				Dim value As Object = GetValue(CInt(ReceiptVoucherFieldIndex.DtmChequeDate), False) 
				Dim returnValue As System.Nullable(Of System.DateTime)
				If Not value Is Nothing Then
					returnValue = CType(value, System.Nullable(Of System.DateTime))
				Else
					returnValue = Nothing
				End If 
				Return returnValue
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.DtmChequeDate), Value, True)
			End Set
		End Property

		''' <summary> The StrBankId property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."StrBankId"<br/>
		''' Table field type characteristics: varchar, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property StrBankId() As System.String
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.StrBankId), True), System.String)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.StrBankId), Value, True)
			End Set
		End Property

		''' <summary> The StrAccountId property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."StrAccountId"<br/>
		''' Table field type characteristics: varchar, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property StrAccountId() As System.String
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.StrAccountId), True), System.String)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.StrAccountId), Value, True)
			End Set
		End Property

		''' <summary> The StrRemarks property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."StrRemarks"<br/>
		''' Table field type characteristics: varchar, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.StrRemarks), True), System.String)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.StrRemarks), Value, True)
			End Set
		End Property

		''' <summary> The IntMaxLineNoDetail property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."IntMaxLineNoDetail"<br/>
		''' Table field type characteristics: int4, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property IntMaxLineNoDetail() As System.Int32
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.IntMaxLineNoDetail), True), System.Int32)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.IntMaxLineNoDetail), Value, True)
			End Set
		End Property

		''' <summary> The BlnPosted property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."BlnPosted"<br/>
		''' Table field type characteristics: bool, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.BlnPosted), True), System.Boolean)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.BlnPosted), Value, True)
			End Set
		End Property

		''' <summary> The DtmPostedDate property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."DtmPostedDate"<br/>
		''' Table field type characteristics: timestamp, nullable, <br/>
		''' Table field behavior characteristics:  nullable, </remarks>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of System.DateTime)
			Get
				' Passing False makes a database null come back as Nothing, not as a default
				' DateTime.
				Dim value As Object = GetValue(CInt(ReceiptVoucherFieldIndex.DtmPostedDate), False) 
				Dim returnValue As System.Nullable(Of System.DateTime)
				If Not value Is Nothing Then
					returnValue = CType(value, System.Nullable(Of System.DateTime))
				Else
					returnValue = Nothing
				End If 
				Return returnValue
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.DtmPostedDate), Value, True)
			End Set
		End Property

		''' <summary> The StrGeneralLedgerId property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."StrGeneralLedgerId"<br/>
		''' Table field type characteristics: varchar, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.StrGeneralLedgerId), True), System.String)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.StrGeneralLedgerId), Value, True)
			End Set
		End Property

		''' <summary> The BlnReconciled property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."BlnReconciled"<br/>
		''' Table field type characteristics: bool, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property BlnReconciled() As System.Boolean
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.BlnReconciled), True), System.Boolean)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.BlnReconciled), Value, True)
			End Set
		End Property

		''' <summary> The DecAmountReconciled property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."DecAmountReconciled"<br/>
		''' Table field type characteristics: numeric, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property DecAmountReconciled() As System.Double
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.DecAmountReconciled), True), System.Double)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.DecAmountReconciled), Value, True)
			End Set
		End Property

		''' <summary> The BlnVoid property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."BlnVoid"<br/>
		''' Table field type characteristics: bool, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.BlnVoid), True), System.Boolean)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.BlnVoid), Value, True)
			End Set
		End Property

		''' <summary> The SintRecVer property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."SintRecVer"<br/>
		''' Table field type characteristics: int2, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.SintRecVer), True), System.Int16)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.SintRecVer), Value, True)
			End Set
		End Property

		''' <summary> The DtmDateEntered property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."DtmDateEntered"<br/>
		''' Table field type characteristics: timestamp, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.DtmDateEntered), True), System.DateTime)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.DtmDateEntered), Value, True)
			End Set
		End Property

		''' <summary> The StrUserName property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."StrUserName"<br/>
		''' Table field type characteristics: varchar, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.StrUserName), True), System.String)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.StrUserName), Value, True)
			End Set
		End Property

		''' <summary> The StrTerminalName property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."StrTerminalName"<br/>
		''' Table field type characteristics: varchar, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.StrTerminalName), True), System.String)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.StrTerminalName), Value, True)
			End Set
		End Property

		''' <summary> The StrVer property of the Entity ReceiptVoucher<br/><br/></summary>
		''' <remarks>Mapped on  table field: "sttReceiptVoucher"."StrVer"<br/>
		''' Table field type characteristics: varchar, not nullable, <br/>
		''' Table field behavior characteristics:  mandatory, </remarks>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(GetValue(CInt(ReceiptVoucherFieldIndex.StrVer), True), System.String)
			End Get
			Set 
				SetValue(CInt(ReceiptVoucherFieldIndex.StrVer), Value, True)
			End Set
		End Property

		''' <summary> Gets the related entities of type 'ReceiptVoucherDetailEntity' which have a 1:n relation to this entity.</summary>
		Public Overridable ReadOnly Property ReceiptVoucherDetail() As ReceiptVoucherDetailCollection
			Get
				Return GetMultiReceiptVoucherDetail(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchReceiptVoucherDetail() As Boolean
			Get
				Return Me._alwaysFetchReceiptVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchReceiptVoucherDetail = value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedReceiptVoucherDetail() As Boolean
			Get
				Return Me._alreadyFetchedReceiptVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				' Setting the flag back to False empties the loaded lines, so the next read
				' reloads them from the database.
				If Me._alreadyFetchedReceiptVoucherDetail AndAlso Not value AndAlso Not (Me._receiptVoucherDetail Is Nothing) Then
					Me._receiptVoucherDetail.Clear()
				End If
				Me._alreadyFetchedReceiptVoucherDetail = value
			End Set
		End Property
		''' <summary> Gets the related entities of type 'AccountEntity' which have a m:n relation to this entity of type 'ReceiptVoucher'.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaReceiptVoucherDetail() As AccountCollection
			Get
				Return GetMultiAccountCollectionViaReceiptVoucherDetail(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaReceiptVoucherDetail() As Boolean
			Get
				Return Me._alwaysFetchAccountCollectionViaReceiptVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchAccountCollectionViaReceiptVoucherDetail = value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaReceiptVoucherDetail() As Boolean
			Get
				Return Me._alreadyFetchedAccountCollectionViaReceiptVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				' Setting the flag back to False empties the loaded accounts, so the next read
				' reloads them.
				If Me._alreadyFetchedAccountCollectionViaReceiptVoucherDetail AndAlso Not value AndAlso Not (Me._accountCollectionViaReceiptVoucherDetail Is Nothing) Then
					Me._accountCollectionViaReceiptVoucherDetail.Clear()
				End If
				Me._alreadyFetchedAccountCollectionViaReceiptVoucherDetail = value
			End Set
		End Property
		''' <summary> Gets / sets related entity of type 'AccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
		<Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				Return Me.GetSingleAccount(False)
			End Get
			Set(ByVal value As AccountEntity)			
				' While deserializing, the reference is wired locally and the related entity is
				' not called into.
				If MyBase.IsDeserializing Then
					Me.SetupSyncAccount(value)
				Else
					If value Is Nothing Then
						If Not Me._account Is Nothing Then
							' Clearing goes through the current account under the role name
							' "ReceiptVoucher". Setting Nothing when no account is held does
							' nothing.
							Me._account.UnsetRelatedEntity(Me, "ReceiptVoucher")
						End If
					Else
						If Me._account IsNot value Then
							' Assignment goes through the new account under the role name
							' "ReceiptVoucher", and this setter does not touch the local field
							' itself. Assigning the instance already held does nothing.
							value.SetRelatedEntity(Me, "ReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property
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
				' Setting the flag back to False drops the reference without unhooking its change
				' handler or resetting the FK, so the next read fetches the account again.
				If Me._alreadyFetchedAccount AndAlso Not value Then
					Me._account = Nothing
				End If
				Me._alreadyFetchedAccount = value				
			End Set
		End Property
		<Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return Me._accountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._accountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'BankEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
		<Browsable(False)> _
		Public Overridable Property Bank() As BankEntity
			Get
				Return Me.GetSingleBank(False)
			End Get
			Set(ByVal value As BankEntity)			
				If MyBase.IsDeserializing Then
					Me.SetupSyncBank(value)
				Else
					If value Is Nothing Then
						If Not Me._bank Is Nothing Then
							' Clearing goes through the current bank under the role name
							' "ReceiptVoucher". Setting Nothing when no bank is held does nothing.
							Me._bank.UnsetRelatedEntity(Me, "ReceiptVoucher")
						End If
					Else
						If Me._bank IsNot value Then
							' Assignment goes through the new bank under the role name
							' "ReceiptVoucher". Assigning the instance already held does nothing.
							value.SetRelatedEntity(Me, "ReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchBank() As Boolean
			Get
				Return Me._alwaysFetchBank
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchBank = value				
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedBank() As Boolean
			Get
				Return Me._alreadyFetchedBank
			End Get
			Set(ByVal value As Boolean)
				' Setting the flag back to False drops the reference, so the next read fetches the
				' bank again.
				If Me._alreadyFetchedBank AndAlso Not value Then
					Me._bank = Nothing
				End If
				Me._alreadyFetchedBank = value				
			End Set
		End Property
		<Browsable(False)> _
		Public Property BankReturnsNewIfNotFound() As Boolean
			Get
				Return Me._bankReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._bankReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CurrencyEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return Me.GetSingleCurrency(False)
			End Get
			Set(ByVal value As CurrencyEntity)			
				If MyBase.IsDeserializing Then
					Me.SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If Not Me._currency Is Nothing Then
							' Clearing goes through the current currency under the role name
							' "ReceiptVoucher". Setting Nothing when no currency is held does
							' nothing.
							Me._currency.UnsetRelatedEntity(Me, "ReceiptVoucher")
						End If
					Else
						If Me._currency IsNot value Then
							' Assignment goes through the new currency under the role name
							' "ReceiptVoucher". Assigning the instance already held does nothing.
							value.SetRelatedEntity(Me, "ReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return Me._alwaysFetchCurrency
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchCurrency = value				
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return Me._alreadyFetchedCurrency
			End Get
			Set(ByVal value As Boolean)
				' Setting the flag back to False drops the reference, so the next read fetches the
				' currency again.
				If Me._alreadyFetchedCurrency AndAlso Not value Then
					Me._currency = Nothing
				End If
				Me._alreadyFetchedCurrency = value				
			End Set
		End Property
		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return Me._currencyReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._currencyReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>
		''' Gets the hierarchy type this entity instance is in, if any.
		''' </summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>
		''' Gets whether this entity is a subtype of another entity, i.e. if this entity is in an inheritance hierarchy and is a subtype.
		''' </summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>
		''' Gets the type value of this entity.
		''' </summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.ReceiptVoucherEntity)
			End Get
		End Property

		''' <summary>
		''' These strings must match the names used in GetRelationsForField, SetRelatedEntity and
		''' GetRelatedData.
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Account</summary>
			Public Shared ReadOnly Account As String = "Account"
			''' <summary>Member name Bank</summary>
			Public Shared ReadOnly Bank As String = "Bank"
			''' <summary>Member name Currency</summary>
			Public Shared ReadOnly Currency As String = "Currency"
			''' <summary>Member name ReceiptVoucherDetail</summary>
			Public Shared ReadOnly ReceiptVoucherDetail As String = "ReceiptVoucherDetail"
			''' <summary>Member name AccountCollectionViaReceiptVoucherDetail</summary>
			Public Shared ReadOnly AccountCollectionViaReceiptVoucherDetail As String = "AccountCollectionViaReceiptVoucherDetail"
			''' <summary>
			''' The private constructor keeps this class as a holder of constants only.
			''' </summary>
			Private Sub New()
				' no instances
			End Sub
		End Class

	End Class
End Namespace
