Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>Entity base class which is used as the base class of the entities related to the entity 'CustomerDebitMemo'.<br/><br/></summary>
	<Serializable()> _
	Public MustInherit Class CustomerDebitMemoEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' Each related entity has four members: the instance, AlwaysFetch, AlreadyFetched and
		''' ReturnsNewIfNotFound. GetObjectData and the deserialization constructor must list the
		''' same names.
		''' </summary>
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency As Boolean
		Private _alreadyFetchedCurrency As Boolean
		Private _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _customer As CustomerEntity
		Private _alwaysFetchCustomer As Boolean
		Private _alreadyFetchedCustomer As Boolean
		Private _customerReturnsNewIfNotFound As Boolean
		Private WithEvents _debitMemoPurpose As DebitMemoPurposeEntity
		Private _alwaysFetchDebitMemoPurpose As Boolean
		Private _alreadyFetchedDebitMemoPurpose As Boolean
		Private _debitMemoPurposeReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New()
			' This runs once per AppDomain, before the first instance is built, so the shared
			' dictionaries are always set up before any property reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCustomerDebitMemoId"></param>
		Public Sub New(ByVal strCustomerDebitMemoId As System.String)
			MyBase.New()
			' If no row has this id, the instance ends up with IsNew True (see InitClassFetch).
			Me.InitClassFetch(strCustomerDebitMemoId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCustomerDebitMemoId"></param>
		Public Sub New(ByVal strCustomerDebitMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			Me.InitClassFetch(strCustomerDebitMemoId, Nothing, prefetchPathToUse)
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="validator">The IValidator instance which will be used for validating the Entity.</param>
		''' <param name="strCustomerDebitMemoId"></param>
		Public Sub New(ByVal strCustomerDebitMemoId As System.String, ByVal validator As IValidator)
			MyBase.New()
			Me.InitClassFetch(strCustomerDebitMemoId, validator, Nothing)
		End Sub
		
		''' <summary> Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' The related entity is assigned straight to the field here, not through the Currency
			' property, so the AfterSave handler has to be attached by hand. A Nothing value, as
			' written for a deleted entity, gets no handler.
			_currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If Not _currency Is Nothing Then
				AddHandler _currency.AfterSave, AddressOf Me.OnEntityAfterSave
			End If
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")
			_customer = CType(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
			If Not _customer Is Nothing Then
				AddHandler _customer.AfterSave, AddressOf Me.OnEntityAfterSave
			End If
			_customerReturnsNewIfNotFound = info.GetBoolean("_customerReturnsNewIfNotFound")
			_alwaysFetchCustomer = info.GetBoolean("_alwaysFetchCustomer")
			_alreadyFetchedCustomer = info.GetBoolean("_alreadyFetchedCustomer")
			_debitMemoPurpose = CType(info.GetValue("_debitMemoPurpose", GetType(DebitMemoPurposeEntity)), DebitMemoPurposeEntity)
			If Not _debitMemoPurpose Is Nothing Then
				AddHandler _debitMemoPurpose.AfterSave, AddressOf Me.OnEntityAfterSave
			End If
			_debitMemoPurposeReturnsNewIfNotFound = info.GetBoolean("_debitMemoPurposeReturnsNewIfNotFound")
			_alwaysFetchDebitMemoPurpose = info.GetBoolean("_alwaysFetchDebitMemoPurpose")
			_alreadyFetchedDebitMemoPurpose = info.GetBoolean("_alreadyFetchedDebitMemoPurpose")
			' This runs only after all three related members and their flags are restored, so the
			' base fix-up sees the complete graph.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary> Performs a desync setup for the passed field index which represents a FK field. Used by the set accessor of the related property(-ies) mapped onto this field.</summary>
		''' <param name="fieldIndex">Index of the FK field.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Changing an FK field detaches the cached related entity and clears its fetched flag,
			' so the next property access lazily loads the entity the new key points to.
			' DesetupSync is called with resetFKFields False because the caller is in the middle
			' of setting that FK field itself.
			Select Case fieldIndex
				Case CInt(CustomerDebitMemoFieldIndex.StrCustomerId)
					Me.DesetupSyncCustomer(True, False)
					Me._alreadyFetchedCustomer = False
				Case CInt(CustomerDebitMemoFieldIndex.StrDebitMemoPurposeId)
					Me.DesetupSyncDebitMemoPurpose(True, False)
					Me._alreadyFetchedDebitMemoPurpose = False
				Case CInt(CustomerDebitMemoFieldIndex.StrCurrencyId)
					Me.DesetupSyncCurrency(True, False)
					Me._alreadyFetchedCurrency = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary> Gets the InheritanceInfoProvider instance used by this entity.</summary>
		''' <returns>the InheritanceInfoProvider instance to use.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary> Post XmlReadDeserialization cleanup routine so object is left in a fully consistent state</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After XML deserialization, a related entity present in the XML counts as fetched. An
			' absent one stays unfetched and will be lazily loaded on first access.
			Me._alreadyFetchedCurrency = (Not (Me._currency Is Nothing))
			Me._alreadyFetchedCustomer = (Not (Me._customer Is Nothing))
			Me._alreadyFetchedDebitMemoPurpose = (Not (Me._debitMemoPurpose Is Nothing))
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return CustomerDebitMemoEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				' The names must match the related property names. Any other name returns an empty
				' collection.
				Case "Currency" : toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Customer" : toReturn.Add(Relations.CustomerEntityUsingStrCustomerId)
				Case "DebitMemoPurpose" : toReturn.Add(Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>For Serialization purposes, it populates the FieldInfo objects with values so they can be serialized</summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' _currency
			Dim deserializationWorkaroundCurrency As IEntity = Nothing
			' When the entity is marked for deletion, its related entities are written as Nothing.
			' A deserialized copy of a deleted memo then comes back with no Currency, Customer or
			' DebitMemoPurpose and no AfterSave handlers attached.
			If Not MarkedForDeletion Then
				deserializationWorkaroundCurrency = _currency
			End If
			' The flags are written regardless of deletion state, so they can claim a fetched
			' entity whose value was stored as Nothing.
			info.AddValue("_currency", deserializationWorkaroundCurrency)
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)
			' _customer
			Dim deserializationWorkaroundCustomer As IEntity = Nothing
			If Not MarkedForDeletion Then
				deserializationWorkaroundCustomer = _customer
			End If
			info.AddValue("_customer", deserializationWorkaroundCustomer)
			info.AddValue("_customerReturnsNewIfNotFound", _customerReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomer", _alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", _alreadyFetchedCustomer)
			' _debitMemoPurpose
			Dim deserializationWorkaroundDebitMemoPurpose As IEntity = Nothing
			If Not MarkedForDeletion Then
				deserializationWorkaroundDebitMemoPurpose = _debitMemoPurpose
			End If
			info.AddValue("_debitMemoPurpose", deserializationWorkaroundDebitMemoPurpose)
			info.AddValue("_debitMemoPurposeReturnsNewIfNotFound", _debitMemoPurposeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchDebitMemoPurpose", _alwaysFetchDebitMemoPurpose)
			info.AddValue("_alreadyFetchedDebitMemoPurpose", _alreadyFetchedDebitMemoPurpose)

			MyBase.GetObjectData(info, context)

		End Sub


		''' <summary>Sets the related entity property to the entity specified. For internal usage only. Don't call from your own code. Use the related entity property, or if it's a 1:n, add the entity to the collection</summary>
		''' <param name="propertyName">Name of the property to set the related entity to</param>
		''' <param name="entity">Entity to set as related entity</param>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Currency"
					' The fetched flag is set before the assignment because SetupSyncCurrency
					' passes _alreadyFetchedCurrency on to the sync setup. The entity handed in by
					' the framework therefore counts as loaded, and the getter will not refetch
					' it.
					Me._alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Customer"
					' The flag is set first for the same reason as with Currency.
					Me._alreadyFetchedCustomer = True
					Me.Customer = CType(entity, CustomerEntity)
				Case "DebitMemoPurpose"
					' The flag is set first for the same reason as with Currency.
					Me._alreadyFetchedDebitMemoPurpose = True
					Me.DebitMemoPurpose = CType(entity, DebitMemoPurposeEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. For internal usage only. Don't call from your own code. Use the related entity property, or if it's a 1:n, add the entity to the collection</summary>
		''' <param name="relatedEntity">Entity to set as related entity</param>
		''' <param name="fieldName">Name of the field which mapped fields are targetted for the new relatedEntity</param>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Currency"
					Me.SetupSyncCurrency(relatedEntity)
				Case "Customer"
					Me.SetupSyncCustomer(relatedEntity)
				Case "DebitMemoPurpose"
					Me.SetupSyncDebitMemoPurpose(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity based on the field name specified.</summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Currency"
					' The related entity started this unset, so it is not signalled back (False),
					' which avoids a loop. The FK field StrCurrencyId is reset (True).
					Me.DesetupSyncCurrency(False, True)
				Case "Customer"
					Me.DesetupSyncCustomer(False, True)
				Case "DebitMemoPurpose"
					Me.DesetupSyncDebitMemoPurpose(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entities which depend on the current entity and which will be saved after saving the current entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' No entity depends on a memo, so nothing is saved after it.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities to which the current entity has a dependency on, and which will be saved prior to saving the current entity.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' The related entities are returned in the order currency, customer, purpose, and only
			' those that are set. These are the ones saved before this memo, so their keys exist
			' when the memo row is written.
			Dim toReturn As New List(Of IEntity)()
			If Not Me._currency Is Nothing Then
				toReturn.Add(Me._currency)
			End If
			If Not Me._customer Is Nothing Then
				toReturn.Add(Me._customer)
			End If
			If Not Me._debitMemoPurpose Is Nothing Then
				toReturn.Add(Me._debitMemoPurpose)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' The entity holds no member collections, so this list is always empty.
			Dim toReturn As New List(Of IEntityCollection)()

			Return toReturn
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerDebitMemoId">PK value for CustomerDebitMemo which data should be fetched into this CustomerDebitMemo object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerDebitMemoId As System.String) As Boolean
			' Overloads that are not given a prefetch path, context or field list pass Nothing for
			' them.
			Return FetchUsingPK(strCustomerDebitMemoId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerDebitMemoId">PK value for CustomerDebitMemo which data should be fetched into this CustomerDebitMemo object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerDebitMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCustomerDebitMemoId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerDebitMemoId">PK value for CustomerDebitMemo which data should be fetched into this CustomerDebitMemo object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerDebitMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strCustomerDebitMemoId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerDebitMemoId">PK value for CustomerDebitMemo which data should be fetched into this CustomerDebitMemo object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerDebitMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCustomerDebitMemoId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' This refetches by the current StrCustomerDebitMemoId value, so changing that field
			' first loads a different row.
			Return Fetch(Me.StrCustomerDebitMemoId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerDebitMemoFieldIndex) As Boolean
			' This reads the value as fetched from storage, not any later change.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerDebitMemoFieldIndex) As Boolean
			' This reads the current, possibly changed value.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New RelationClasses.CustomerDebitMemoRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' The fetch runs when nothing has been fetched yet, when forceFetch is set, or when
			' AlwaysFetchCurrency is on. It is skipped while serializing, deserializing or in
			' design mode, and then the cached _currency is returned as it is, possibly Nothing.
			If (Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As CurrencyEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				newEntity = New CurrencyEntity()
				' The probe entity joins the current transaction so its fetch reads inside the
				' same transaction. It is removed again further down if nothing was fetched.
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If fetchResult Then
					' With an active context, the instance already held in that context for the
					' same row is used, so one row maps to one object.
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				Else
					' By default (see InitClassMembers) a missing row yields an empty new
					' CurrencyEntity rather than Nothing. When lazy loading was suppressed, an
					' entity that is already set is kept and only a Nothing slot is filled with
					' the empty one.
					If _currencyReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _currency Is Nothing) Then
							Me.Currency = newEntity
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				' The flag records only a real fetch. After a miss or an empty placeholder, the
				' next access tries the database again.
				_alreadyFetchedCurrency = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function

		''' <summary>Retrieves the related entity of type 'CustomerEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CustomerEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomer() As CustomerEntity
			Return GetSingleCustomer(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CustomerEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CustomerEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomer(ByVal forceFetch As Boolean) As CustomerEntity
			' Same lazy-load rules as GetSingleCurrency, keyed on StrCustomerId.
			If (Not _alreadyFetchedCustomer Or forceFetch Or _alwaysFetchCustomer) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As CustomerEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CustomerEntityUsingStrCustomerId)
				newEntity = New CustomerEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCustomerId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), CustomerEntity)
					End If
					Me.Customer = newEntity
				Else
					If _customerReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _customer Is Nothing) Then
							Me.Customer = newEntity
						End If
					Else
						Me.Customer = Nothing
					End If
				End If
				_alreadyFetchedCustomer = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _customer
		End Function

		''' <summary>Retrieves the related entity of type 'DebitMemoPurposeEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'DebitMemoPurposeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleDebitMemoPurpose() As DebitMemoPurposeEntity
			Return GetSingleDebitMemoPurpose(False)
		End Function

		''' <summary>Retrieves the related entity of type 'DebitMemoPurposeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'DebitMemoPurposeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleDebitMemoPurpose(ByVal forceFetch As Boolean) As DebitMemoPurposeEntity
			' Same lazy-load rules as GetSingleCurrency, keyed on StrDebitMemoPurposeId.
			If (Not _alreadyFetchedDebitMemoPurpose Or forceFetch Or _alwaysFetchDebitMemoPurpose) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As DebitMemoPurposeEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId)
				newEntity = New DebitMemoPurposeEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrDebitMemoPurposeId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), DebitMemoPurposeEntity)
					End If
					Me.DebitMemoPurpose = newEntity
				Else
					If _debitMemoPurposeReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _debitMemoPurpose Is Nothing) Then
							Me.DebitMemoPurpose = newEntity
						End If
					Else
						Me.DebitMemoPurpose = Nothing
					End If
				End If
				_alreadyFetchedDebitMemoPurpose = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _debitMemoPurpose
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _currency Is Nothing Then
				_currency.ActiveContext = MyBase.ActiveContext
			End If
			If Not _customer Is Nothing Then
				_customer.ActiveContext = MyBase.ActiveContext
			End If
			If Not _debitMemoPurpose Is Nothing Then
				_debitMemoPurpose.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The insert runs in the entity's current transaction, which may be Nothing.
			Dim dao As CustomerDebitMemoDAO = CType(CreateDAOInstance(), CustomerDebitMemoDAO)
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CustomerDebitMemoDAO = CType(CreateDAOInstance(), CustomerDebitMemoDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CustomerDebitMemoDAO = CType(CreateDAOInstance(), CustomerDebitMemoDAO)
			' A row that fails updateRestriction is not updated, and the DAO result reports that.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' Unlike InitClassFetch, the fields are created before the validator is set and the
			' members are initialised.
			OnInitializing()
			MyBase.Fields = CreateFields()
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDebitMemoEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name.</summary>
		''' <returns>Dictionary with per name the related referenced data element.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' All three keys are always present, with Nothing for any related entity not loaded.
			toReturn.Add("Currency", _currency)
			toReturn.Add("Customer", _customer)
			toReturn.Add("DebitMemoPurpose", _debitMemoPurpose)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strCustomerDebitMemoId">PK value for CustomerDebitMemo which data should be fetched into this CustomerDebitMemo object</param>
		''' <param name="validator">The validator object for this CustomerDebitMemoEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerDebitMemoId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			InitClassMembers()
			' Fields must exist before Fetch, because Fetch writes the primary key into them.
			MyBase.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strCustomerDebitMemoId, prefetchPathToUse, Nothing, Nothing)
			' If no row matches the key, the entity is left as new. A later Save then inserts it
			' rather than updating it.
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_currency = Nothing
			' Missing related rows produce empty new entities by default, for all three relations.
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = False
			_alreadyFetchedCurrency = False
			_customer = Nothing
			_customerReturnsNewIfNotFound = True
			_alwaysFetchCustomer = False
			_alreadyFetchedCustomer = False
			_debitMemoPurpose = Nothing
			_debitMemoPurposeReturnsNewIfNotFound = True
			_alwaysFetchDebitMemoPurpose = False
			_alreadyFetchedDebitMemoPurpose = False
			' Injection runs after the members are reset, so injected values are not overwritten
			' here.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Fills the custom properties hashtables with the custom properties defined in the user partial class for this entity and the elements related to it.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' The dictionaries are built once, in the static constructor, and shared by all
			' instances. Every field gets its own empty dictionary keyed by its property name, and
			' _customProperties stays empty.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerDebitMemoId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerId", fieldHashtable)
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
#End Region

		''' <summary> Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The field is cleared only after PerformDesetupSyncRelatedEntity has used it, because
			' that call needs the old instance to unhook the change handler.
			Me.PerformDesetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf Me.OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "CustomerDebitMemo", resetFKFields, New Integer() { CInt(CustomerDebitMemoFieldIndex.StrCurrencyId) } )
			Me._currency = Nothing
		End Sub

		''' <summary> setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing. Otherwise the old entity is
			' detached first, FK fields included, and only then is the new one stored and wired
			' up.
			If Not Object.ReferenceEquals(Me._currency, relatedEntity) Then
				Me.DesetupSyncCurrency(True, True)
				Me._currency = CType(relatedEntity, CurrencyEntity)
				Me.PerformSetupSyncRelatedEntity( _currency, New PropertyChangedEventHandler( AddressOf Me.OnCurrencyPropertyChanged ), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {} )
			End If
		End Sub

		''' <summary>Handles property change notifications which are propagated by the related entity _currency. It will map relevant field changes back to this entity.</summary>
		Private Sub OnCurrencyPropertyChanged( sender As Object, e As PropertyChangedEventArgs)
			' The Select is empty, so no field of the related currency is copied back into this
			' memo.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _customer</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_customer, New PropertyChangedEventHandler(AddressOf Me.OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingStrCustomerId, True, signalRelatedEntity, "CustomerDebitMemo", resetFKFields, New Integer() { CInt(CustomerDebitMemoFieldIndex.StrCustomerId) } )
			Me._customer = Nothing
		End Sub

		''' <summary> setups the sync logic for member _customer</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCustomer(ByVal relatedEntity As IEntity)
			If Not Object.ReferenceEquals(Me._customer, relatedEntity) Then
				Me.DesetupSyncCustomer(True, True)
				Me._customer = CType(relatedEntity, CustomerEntity)
				Me.PerformSetupSyncRelatedEntity( _customer, New PropertyChangedEventHandler( AddressOf Me.OnCustomerPropertyChanged ), "Customer", Relations.CustomerEntityUsingStrCustomerId, True, _alreadyFetchedCustomer, New String() {} )
			End If
		End Sub

		''' <summary>Handles property change notifications which are propagated by the related entity _customer. It will map relevant field changes back to this entity.</summary>
		Private Sub OnCustomerPropertyChanged( sender As Object, e As PropertyChangedEventArgs)
			' The Select is empty, so no field of the related customer is copied back into this
			' memo.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _debitMemoPurpose</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncDebitMemoPurpose(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_debitMemoPurpose, New PropertyChangedEventHandler(AddressOf Me.OnDebitMemoPurposePropertyChanged), "DebitMemoPurpose", Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, True, signalRelatedEntity, "CustomerDebitMemo", resetFKFields, New Integer() { CInt(CustomerDebitMemoFieldIndex.StrDebitMemoPurposeId) } )
			Me._debitMemoPurpose = Nothing
		End Sub

		''' <summary> setups the sync logic for member _debitMemoPurpose</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncDebitMemoPurpose(ByVal relatedEntity As IEntity)
			If Not Object.ReferenceEquals(Me._debitMemoPurpose, relatedEntity) Then
				Me.DesetupSyncDebitMemoPurpose(True, True)
				Me._debitMemoPurpose = CType(relatedEntity, DebitMemoPurposeEntity)
				Me.PerformSetupSyncRelatedEntity( _debitMemoPurpose, New PropertyChangedEventHandler( AddressOf Me.OnDebitMemoPurposePropertyChanged ), "DebitMemoPurpose", Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, True, _alreadyFetchedDebitMemoPurpose, New String() {} )
			End If
		End Sub

		''' <summary>Handles property change notifications which are propagated by the related entity _debitMemoPurpose. It will map relevant field changes back to this entity.</summary>
		Private Sub OnDebitMemoPurposePropertyChanged( sender As Object, e As PropertyChangedEventArgs)
			' The Select is empty, so no field of the related purpose is copied back into this
			' memo.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub


		''' <summary> Retrieves the entity using a persistent storage location into this Entity object.</summary>
		''' <param name="strCustomerDebitMemoId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use, if any. Pass Nothing to not use a prefetch path.</param>
		''' <param name="contextToUse">Context to use for fetch. If Nothing, no context will be used.</param>
		''' <param name="excludedIncludedFields">An IExcludeIncludeFieldsList instance for skipping or forcing the inclusion of fields. Pass Nothing to not use any.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strCustomerDebitMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean = False
			Try
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()

				' The key is written straight into the PK field so that the DAO fetch uses it as
				' its filter.
				Me.Fields(CInt(CustomerDebitMemoFieldIndex.StrCustomerDebitMemoId)).ForcedCurrentValueWrite(strCustomerDebitMemoId)

				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields ended in the Fetched state. A missing row yields False
				' rather than an exception.
				toReturn = (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even if the DAO fetch throws, so the exception still
				' reaches the caller after the hook.
				Me.OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Returns the requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerDebitMemoDAO()
		End Function

		''' <summary>Creates a new instance of the related EntityFactory class.</summary>
		''' <returns>Returns the requested EntityFactory instance</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerDebitMemoEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.CustomerDebitMemoRelations
			Get
				' A new relations object is created on every access.
				Return New RelationClasses.CustomerDebitMemoRelations()
			End Get
		End Property

		''' <summary>Returns in a new hashtable all defined custom properties, for the used normal fields and all related entities</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' This returns the shared dictionary itself, not a copy, so changes to it affect
				' all instances.
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns a prefetch path element which can be used for eager loading of related 'Currency' entity</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				' Index 0 assumes GetRelationsForField("Currency") returns one relation. A renamed
				' field would make this indexer fail.
				Return New PrefetchPathElement( New CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.CustomerDebitMemoEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a prefetch path element which can be used for eager loading of related 'Customer' entity</summary>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
			Get
				' Index 0 relies on the "Customer" case in GetRelationsForField.
				Return New PrefetchPathElement( New CustomerCollection(), CType(GetRelationsForField("Customer")(0), IEntityRelation), CInt(EntityType.CustomerDebitMemoEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, Nothing, "Customer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a prefetch path element which can be used for eager loading of related 'DebitMemoPurpose' entity</summary>
		Public Shared ReadOnly Property PrefetchPathDebitMemoPurpose() As IPrefetchPathElement
			Get
				' Index 0 relies on the "DebitMemoPurpose" case in GetRelationsForField.
				Return New PrefetchPathElement( New DebitMemoPurposeCollection(), CType(GetRelationsForField("DebitMemoPurpose")(0), IEntityRelation), CInt(EntityType.CustomerDebitMemoEntity), CInt(EntityType.DebitMemoPurposeEntity), 0, Nothing, Nothing, Nothing, "DebitMemoPurpose", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property


		''' <summary>Returns the name of the related entity of this Entity Type</summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		<System.ComponentModel.Browsable(false)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CustomerDebitMemoEntity"
			End Get
		End Property
		''' <summary>Returns a hashtable with all custom property values which are defined with the fields of this entity, for the related FieldCustomProperties property.</summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		<System.ComponentModel.Browsable(false)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property
		''' <summary>Returns a hashtable with all the dictionary objects which define custom field properties for the fields related to this entity.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This returns the shared dictionary itself, not a copy.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns a hashtable with all the dictionary objects which define custom field properties for the fields related to this entity.</summary>
		<System.ComponentModel.Browsable(false)> _
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		 Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Read-only: the class exposes no setter for CntId.
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.CntId, True), System.Int32)
			End Get
		End Property

		 Public Overridable Property StrCustomerDebitMemoId() As String
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.StrCustomerDebitMemoId, True), System.String)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.StrCustomerDebitMemoId, value, True)
			End Set
		End Property

		 Public Overridable Property DtmDate() As Date
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.DtmDate, True), System.DateTime)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.DtmDate, value, True)
			End Set
		End Property

		 Public Overridable Property StrCustomerId() As String
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.StrCustomerId, True), System.String)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.StrCustomerId, value, True)
			End Set
		End Property

		 Public Overridable Property StrDebitMemoPurposeId() As String
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.StrDebitMemoPurposeId, True), System.String)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.StrDebitMemoPurposeId, value, True)
			End Set
		End Property

		 Public Overridable Property StrCurrencyId() As String
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.StrCurrencyId, True), System.String)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.StrCurrencyId, value, True)
			End Set
		End Property

		 Public Overridable Property DecExchangeRate() As Double
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.DecExchangeRate, True), System.Double)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.DecExchangeRate, value, True)
			End Set
		End Property

		 Public Overridable Property DecAmountRate() As Double
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.DecAmountRate, True), System.Double)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.DecAmountRate, value, True)
			End Set
		End Property

		 Public Overridable Property DecAmount() As Double
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.DecAmount, True), System.Double)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.DecAmount, value, True)
			End Set
		End Property

		 Public Overridable Property StrRemarks() As String
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.StrRemarks, True), System.String)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.StrRemarks, value, True)
			End Set
		End Property

		 Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.BlnPosted, True), System.Boolean)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		 Public Overridable Property DtmPostedDate() As Nullable(Of Date)
			Get
				' Passing False skips the default-value substitution the other getters request
				' with True, so a NULL posted date comes back as Nothing.
				Dim value As Object = Me.GetValue(CustomerDebitMemoFieldIndex.DtmPostedDate, False)
				If value Is Nothing Then
					Return Nothing
				else
					Return CType(value, Nullable(Of System.DateTime))
				End If
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		 Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.StrGeneralLedgerId, True), System.String)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property

		 Public Overridable Property BlnReconciled() As Boolean
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.BlnReconciled, True), System.Boolean)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.BlnReconciled, value, True)
			End Set
		End Property

		 Public Overridable Property DecAmountReconciled() As Double
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.DecAmountReconciled, True), System.Double)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.DecAmountReconciled, value, True)
			End Set
		End Property

		 Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.BlnAllocated, True), System.Boolean)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.BlnAllocated, value, True)
			End Set
		End Property

		 Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.DecAmountAllocated, True), System.Double)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.DecAmountAllocated, value, True)
			End Set
		End Property

		 Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.BlnVoid, True), System.Boolean)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		 Public Overridable Property SintRecVer() As Short
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.SintRecVer, True), System.Int16)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		 Public Overridable Property DtmDateEntered() As Date
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.DtmDateEntered, True), System.DateTime)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		 Public Overridable Property StrUserName() As String
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.StrUserName, True), System.String)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.StrUserName, value, True)
			End Set
		End Property

		 Public Overridable Property StrTerminalName() As String
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.StrTerminalName, True), System.String)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		 Public Overridable Property StrVer() As String
			Get
				Return CType(Me.GetValue(CustomerDebitMemoFieldIndex.StrVer, True), System.String)
			End Get
			Set
				Me.SetValue(CustomerDebitMemoFieldIndex.StrVer, value, True)
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return Me.GetSingleCurrency(False)
			End Get
			Set
				' During deserialization the sync is wired directly. Otherwise the change goes
				' through the related entity, with this memo and the name "CustomerDebitMemo".
				' Assigning Nothing when no currency is set does nothing.
				If Me.IsDeserializing Then
					Me.SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If Not Me._currency Is Nothing Then
							Me._currency.UnsetRelatedEntity(Me, "CustomerDebitMemo")
						End If
					Else
						If Not Object.ReferenceEquals(Me._currency, value) Then
							value.SetRelatedEntity(Me, "CustomerDebitMemo")
						End If
					End If
				End If
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				' When True, every read of Currency goes back to the database.
				Return Me._alwaysFetchCurrency
			End Get
			Set
				Me._alwaysFetchCurrency = value
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return Me._alreadyFetchedCurrency
			End Get
			Set
				' Only a change from True to False drops the cached currency, which forces a
				' reload on next access. Setting True loads nothing.
				If _alreadyFetchedCurrency AndAlso Not value Then
					Me._currency = Nothing
				End If
				Me._alreadyFetchedCurrency = value
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return Me._currencyReturnsNewIfNotFound
			End Get
			Set
				' When False, a missing currency row makes the getter return Nothing instead of an
				' empty new entity.
				Me._currencyReturnsNewIfNotFound = value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				Return Me.GetSingleCustomer(False)
			End Get
			Set
				' Same routing rules as the Currency setter.
				If Me.IsDeserializing Then
					Me.SetupSyncCustomer(value)
				Else
					If value Is Nothing Then
						If Not Me._customer Is Nothing Then
							Me._customer.UnsetRelatedEntity(Me, "CustomerDebitMemo")
						End If
					Else
						If Not Object.ReferenceEquals(Me._customer, value) Then
							value.SetRelatedEntity(Me, "CustomerDebitMemo")
						End If
					End If
				End If
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				Return Me._alwaysFetchCustomer
			End Get
			Set
				Me._alwaysFetchCustomer = value
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				Return Me._alreadyFetchedCustomer
			End Get
			Set
				' Only a change from True to False drops the cached customer. Setting True loads
				' nothing.
				If _alreadyFetchedCustomer AndAlso Not value Then
					Me._customer = Nothing
				End If
				Me._alreadyFetchedCustomer = value
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property CustomerReturnsNewIfNotFound() As Boolean
			Get
				Return Me._customerReturnsNewIfNotFound
			End Get
			Set
				Me._customerReturnsNewIfNotFound = value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Overridable Property DebitMemoPurpose() As DebitMemoPurposeEntity
			Get
				Return Me.GetSingleDebitMemoPurpose(False)
			End Get
			Set
				' Same routing rules as the Currency setter.
				If Me.IsDeserializing Then
					Me.SetupSyncDebitMemoPurpose(value)
				Else
					If value Is Nothing Then
						If Not Me._debitMemoPurpose Is Nothing Then
							Me._debitMemoPurpose.UnsetRelatedEntity(Me, "CustomerDebitMemo")
						End If
					Else
						If Not Object.ReferenceEquals(Me._debitMemoPurpose, value) Then
							value.SetRelatedEntity(Me, "CustomerDebitMemo")
						End If
					End If
				End If
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchDebitMemoPurpose() As Boolean
			Get
				Return Me._alwaysFetchDebitMemoPurpose
			End Get
			Set
				Me._alwaysFetchDebitMemoPurpose = value
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedDebitMemoPurpose() As Boolean
			Get
				Return Me._alreadyFetchedDebitMemoPurpose
			End Get
			Set
				' Only a change from True to False drops the cached purpose. Setting True loads
				' nothing.
				If _alreadyFetchedDebitMemoPurpose AndAlso Not value Then
					Me._debitMemoPurpose = Nothing
				End If
				Me._alreadyFetchedDebitMemoPurpose = value
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property DebitMemoPurposeReturnsNewIfNotFound() As Boolean
			Get
				Return Me._debitMemoPurposeReturnsNewIfNotFound
			End Get
			Set
				Me._debitMemoPurposeReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		<System.ComponentModel.Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Indicates whether this entity is a subtype</summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		<System.ComponentModel.Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Gets the type of the entity</summary>
		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.CustomerDebitMemoEntity)
			End Get
		End Property
#End Region


		''' <summary>Member names class, which is static and contains the fieldnames of this entity as const strings</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances; the class only holds the shared names.
			''' </summary>
			Private Sub New()
				' no instances
			End Sub
			Public Shared ReadOnly [Currency] As String = "Currency"
			Public Shared ReadOnly [Customer] As String = "Customer"
			Public Shared ReadOnly [DebitMemoPurpose] As String = "DebitMemoPurpose"
		End Class
	End Class
End Namespace
