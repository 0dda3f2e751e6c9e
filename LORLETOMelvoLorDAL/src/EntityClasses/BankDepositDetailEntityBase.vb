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
	''' <summary>
	''' Entity base class which is used to condense commonly used code into a single base class, used by the entity.</summary>
	<Serializable> _
	Public MustInherit Class BankDepositDetailEntityBase
		Inherits CommonEntityBase

		Private WithEvents _bankDeposit As BankDepositEntity
		''' <summary>
		''' AlreadyFetched stops repeated lazy loads, AlwaysFetch makes every get refetch, and
		''' ReturnsNewIfNotFound chooses between an empty entity and Nothing for a missing row.
		''' </summary>
		Private _alwaysFetchBankDeposit, _alreadyFetchedBankDeposit, _bankDepositReturnsNewIfNotFound As Boolean
		Private WithEvents _paymentType As PaymentTypeEntity
		Private _alwaysFetchPaymentType, _alreadyFetchedPaymentType, _paymentTypeReturnsNewIfNotFound As Boolean
		''' <summary>
		''' These are shared by all instances and filled once by the static constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity type.</summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			' No validator is set, and the entity starts as new with fresh fields.
			InitClassEmpty(Nothing)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="guid">PK value for BankDepositDetail which data should be fetched into this BankDepositDetail object</param>
		Public Sub New(guid As System.String)
			MyBase.New()
			' If no row has this key, the entity stays new with the Guid already set.
			InitClassFetch(guid, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="guid">PK value for BankDepositDetail which data should be fetched into this BankDepositDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetch</param>
		Public Sub New(guid As System.String, prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			InitClassFetch(guid, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="guid">PK value for BankDepositDetail which data should be fetched into this BankDepositDetail object</param>
		''' <param name="validator">The custom validator object for this BankDepositDetailEntity</param>
		Public Sub New(guid As System.String, validator As IValidator)
			MyBase.New()
			InitClassFetch(guid, validator, Nothing)
		End Sub


		''' <summary>Private CTor for deserialization</summary>
		''' <param name="info">The serialization info</param>
		''' <param name="context">The serialization context</param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			_bankDeposit = DirectCast(info.GetValue("_bankDeposit", GetType(BankDepositEntity)), BankDepositEntity)
			If Not _bankDeposit Is Nothing Then
				AddHandler _bankDeposit.AfterSave, AddressOf OnEntityAfterSave
			End If
			_bankDepositReturnsNewIfNotFound = info.GetBoolean("_bankDepositReturnsNewIfNotFound")
			_alwaysFetchBankDeposit = info.GetBoolean("_alwaysFetchBankDeposit")
			_alreadyFetchedBankDeposit = info.GetBoolean("_alreadyFetchedBankDeposit")
			_paymentType = DirectCast(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity)
			If Not _paymentType Is Nothing Then
				AddHandler _paymentType.AfterSave, AddressOf OnEntityAfterSave
			End If
			_paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
			_alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
			_alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")

			' The fixup runs after all members are restored, so it sees the related entities and
			' flags.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor_AfterFixup
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Syncs the FK fields to the related entity (if it's in the state to do so) for the setup of the relation of which this entity is related to through the relation of the passed in fieldIndex. Will recursively call itself to loop through all (cascading) relationships.</summary>
		''' <param name="fieldIndex">TFields</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Select Case CType(fieldIndex, BankDepositDetailFieldIndex)
				Case BankDepositDetailFieldIndex.StrBankDepositId
					' The FK value was just changed here, so the old deposit is detached with
					' resetFKFields False, which keeps the new FK value. Clearing the flag makes
					' the next get load the deposit for the new key.
					Me.DesetupSyncBankDeposit(True, False)
					Me._alreadyFetchedBankDeposit = False
				Case BankDepositDetailFieldIndex.IntPaymentTypeId
					' As for the deposit: detach without resetting the new FK value, then force a
					' reload on next access.
					Me.DesetupSyncPaymentType(True, False)
					Me._alreadyFetchedPaymentType = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Returns the InheritanceInfoProvider instance, which stores any super type / sub type information for this and all related entity types in this project</summary>
		''' <returns>Inheritance information for this and related entity types</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Performs post-deserialization import tasks for both the entity and the fields.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, an entity counts as fetched exactly when the related object was
			' present in the XML.
			_alreadyFetchedBankDeposit = Not (Me._bankDeposit Is Nothing)
			_alreadyFetchedPaymentType = Not (Me._paymentType Is Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As System.String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(fieldName As System.String) As RelationCollection
			Dim toReturn As New RelationCollection()
			' The case strings must match the related property names. An unknown name returns an
			' empty collection, not an error.
			Select Case fieldName
				Case "BankDeposit"
					toReturn.Add(BankDepositDetailEntityBase.Relations.BankDepositEntityUsingStrBankDepositId)
				Case "PaymentType"
					toReturn.Add(BankDepositDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Case Else
			End Select

			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The serialization info</param>
		''' <param name="context">The serialization context</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			Dim toAdd As IEntity = Nothing
			toAdd = Nothing
			' Related entities are left out of the stream when this entity is marked for deletion.
			' Their flags are still written, so the keys below always exist for the
			' deserialization constructor.
			If Not Me.MarkedForDeletion Then
				toAdd = _bankDeposit
			End If
			' These key names must match the ones read in the deserialization constructor.
			info.AddValue("_bankDeposit", toAdd)
			info.AddValue("_bankDepositReturnsNewIfNotFound", _bankDepositReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBankDeposit", _alwaysFetchBankDeposit)
			info.AddValue("_alreadyFetchedBankDeposit", _alreadyFetchedBankDeposit)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _paymentType
			End If
			info.AddValue("_paymentType", toAdd)
			info.AddValue("_paymentTypeReturnsNewIfNotFound", _paymentTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPaymentType", _alwaysFetchPaymentType)
			info.AddValue("_alreadyFetchedPaymentType", _alreadyFetchedPaymentType)

			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as a related entity.</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
			' The fetched flag is set before the property is assigned, so that
			' SetupSyncBankDeposit, which passes the flag on to the sync setup, sees True if the
			' assignment reaches it.
			Select Case propertyName
				Case "BankDeposit"
					Me._alreadyFetchedBankDeposit = True
					Me.BankDeposit = DirectCast(entity, BankDepositEntity)
				Case "PaymentType"
					' The flag is set first for the same reason as for BankDeposit above.
					Me._alreadyFetchedPaymentType = True
					Me.PaymentType = DirectCast(entity, PaymentTypeEntity)
				' Unknown property names are ignored.
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity.</param>
		''' <param name="fieldName">Name of the field which related entity to set</param>
		''' <remarks>Is also used by the Synchronization mechanism.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			Select Case fieldName
				Case "BankDeposit"
					Me.SetupSyncBankDeposit(relatedEntity)
				Case "PaymentType"
					Me.SetupSyncPaymentType(relatedEntity)
				' Unknown field names are ignored.
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property for the related entity over the property with the name specified.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity.</param>
		''' <param name="fieldName">Name of the field which related entity to unset</param>
		''' <param name="signalRelatedEntityManyToOne">true if the passed relatedEntity was connected to this entity using a N:1 relation, meaning it'll call the UnsetRelatedEntity priv or false otherwise. It will not execute the code when it was false during a Delete() call by the related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "BankDeposit"
					' The related entity started this unset, so it is not signalled back (False),
					' which avoids a call loop. The FK field StrBankDepositId is reset (True).
					Me.DesetupSyncBankDeposit(False, True)
				Case "PaymentType"
					' The related side is not signalled back; the FK field IntPaymentTypeId is
					' reset.
					Me.DesetupSyncPaymentType(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Returns a collection of related entities referred to by this entity, which are Depending on this entity, which should be saved before this entity is saved.</summary>
		''' <returns>A collection with entity references which have to be saved before this entity can be saved, or an empty collection if no such related entities are present</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' __LLBLGENPRO_USER_CODE_REGION_START GetDependingRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return New List(Of IEntity)()
		End Function

		''' <summary>Returns a collection of related entities this entity depends on, which have to be saved before this entity is saved.</summary>
		''' <returns>A collection with entity references this entity depends on, or an empty collection if no such related entities are present</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' __LLBLGENPRO_USER_CODE_REGION_START GetDependentRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim toReturn As New List(Of IEntity)()
			' The deposit and the payment type are the rows this entity's FK fields point to. They
			' are returned so they are saved before this entity.
			If Not Me._bankDeposit Is Nothing Then
				toReturn.Add(Me._bankDeposit)
			End If
			If Not Me._paymentType Is Nothing Then
				toReturn.Add(Me._paymentType)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>A list of all entity collections stored as member variables in this entity. The contents of the ArrayList is used by the DataAccessAdapter to perform recursive saves.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity has no collection members, so the recursive save walks none.
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function


		' __LLBLGENPRO_USER_CODE_REGION_START CustomMethods
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary>Retrieves BankDepositDetailEntity object using the passed in value for the Primary Key containing criteria. If the PK value isn't present, this method returns silently leaving the fields empty.</summary>
		''' <param name="guid">PK to fetch the entity for.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(guid As System.String) As Boolean
			Return FetchUsingPK(guid, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves BankDepositDetailEntity object using the passed in value for the Primary Key containing criteria. If the PK value isn't present, this method returns silently leaving the fields empty.</summary>
		''' <param name="guid">PK to fetch the entity for.</param>
		''' <param name="prefetchPathToUse">The (graph) prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(guid As System.String, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(guid, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves BankDepositDetailEntity object using the passed in value for the Primary Key containing criteria. If the PK value isn't present, this method returns silently leaving the fields empty.</summary>
		''' <param name="guid">PK to fetch the entity for.</param>
		''' <param name="prefetchPathToUse">The (graph) prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context instance to use. Ignored if NULL.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(guid As System.String, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			Return Fetch(guid, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves BankDepositDetailEntity object using the passed in value for the Primary Key containing criteria. If the PK value isn't present, this method returns silently leaving the fields empty.</summary>
		''' <param name="guid">PK to fetch the entity for.</param>
		''' <param name="prefetchPathToUse">The (graph) prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context instance to use. Ignored if NULL.</param>
		''' <param name="excludedIncludedFields">The fields to exclude from the retrieval (NULL to ignore).</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(guid As System.String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(guid, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' The refetch uses the current Guid value. If Guid was changed since the last fetch, a
			' different row is loaded.
			Return Fetch(Me.Guid, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests the original value for the field to be null.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to check the original value of</param>
		''' <returns>True if the field value is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As BankDepositDetailFieldIndex) As Boolean
			Return CType(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests the current value for the field to be null. </summary>
		''' <param name="fieldIndex">FieldIndex of the field to check the current value of</param>
		''' <returns>True if the current field value is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As BankDepositDetailFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New BankDepositDetailRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'BankDepositEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'BankDepositEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBankDeposit() As BankDepositEntity
			Return GetSingleBankDeposit(False)
		End Function

		''' <summary>Retrieves the related entity of type 'BankDepositEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'BankDepositEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBankDeposit(forceFetch As Boolean) As BankDepositEntity
			' A fetch is tried when the deposit has not been fetched yet, when the caller forces
			' it, or when AlwaysFetchBankDeposit is set. It is never tried while this entity is
			' being serialized or deserialized, or in design mode; in those cases the getter
			' returns whatever _bankDeposit already holds, which may be Nothing.
			If (Not _alreadyFetchedBankDeposit Or forceFetch Or _alwaysFetchBankDeposit) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As BankDepositEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(BankDepositDetailEntityBase.Relations.BankDepositEntityUsingStrBankDepositId)
				newEntity = New BankDepositEntity()
				' The new entity joins this entity's transaction before its fetch, so the read
				' runs in the same transaction. It is removed again further down if nothing was
				' fetched.
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrBankDepositId)
				End If
				If fetchResult Then
					' When a context is active, the instance the context already tracks for this
					' key is used in place of the fresh copy. This keeps one object per row within
					' that context.
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = DirectCast(MyBase.ActiveContext.Get(newEntity), BankDepositEntity)
					End If
					Me.BankDeposit = newEntity
				Else
					If _bankDepositReturnsNewIfNotFound Then
						' This is the same as "performLazyLoading OrElse _bankDeposit Is Nothing".
						' When lazy loading was skipped, a deposit that is already assigned is
						' kept and only an empty slot gets the new entity. When a fetch was
						' attempted and failed, the old reference is replaced.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _bankDeposit Is Nothing) Then
							Me.BankDeposit = newEntity
						End If
					Else
						Me.BankDeposit = Nothing
					End If
				End If
				' The flag follows the fetch result, not the assignment. If the row was not found,
				' the flag stays False even when an empty new entity was assigned, so the next get
				' tries the database again. For example, with the flag False and
				' ReturnsNewIfNotFound True, a missing row gives a new entity, the flag stays
				' False, and the next access fetches again.
				_alreadyFetchedBankDeposit = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _bankDeposit
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'PaymentTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePaymentType() As PaymentTypeEntity
			Return GetSinglePaymentType(False)
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'PaymentTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePaymentType(forceFetch As Boolean) As PaymentTypeEntity
			' Same fetch rule as GetSingleBankDeposit: fetch when not yet fetched, when forced, or
			' when AlwaysFetchPaymentType is set. Nothing is fetched during serialization,
			' deserialization or design mode.
			If (Not _alreadyFetchedPaymentType Or forceFetch Or _alwaysFetchPaymentType) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As PaymentTypeEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(BankDepositDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				newEntity = New PaymentTypeEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.IntPaymentTypeId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = DirectCast(MyBase.ActiveContext.Get(newEntity), PaymentTypeEntity)
					End If
					Me.PaymentType = newEntity
				Else
					If _paymentTypeReturnsNewIfNotFound Then
						' This is the same as "performLazyLoading OrElse _paymentType Is Nothing".
						' Without lazy loading, an existing payment type is kept.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _paymentType Is Nothing) Then
							Me.PaymentType = newEntity
						End If
					Else
						Me.PaymentType = Nothing
					End If
				End If
				' A failed fetch leaves the flag False, so the next access retries even if an
				' empty entity was assigned.
				_alreadyFetchedPaymentType = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _paymentType
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _bankDeposit Is Nothing Then
				_bankDeposit.ActiveContext = MyBase.ActiveContext
			End If
			If Not _paymentType Is Nothing Then
				_paymentType.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As BankDepositDetailDAO = CType(CreateDAOInstance(), BankDepositDetailDAO)
			' The fields are inserted inside this entity's transaction, when it has one.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As BankDepositDetailDAO = CType(CreateDAOInstance(), BankDepositDetailDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As BankDepositDetailDAO = CType(CreateDAOInstance(), BankDepositDetailDAO)
			' The restriction is added to the update, so a row that no longer matches it is not
			' updated.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			OnInitializing()
			MyBase.Fields = CreateFields()
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankDepositDetailEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("BankDeposit", _bankDeposit)
			toReturn.Add("PaymentType", _paymentType)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="guid">PK value for BankDepositDetail which data should be fetched into this BankDepositDetail object</param>
		''' <param name="validator">The validator object for this BankDepositDetailEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(guid As System.String, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			InitClassMembers()
			MyBase.Fields = CreateFields()
			' Unlike InitClassEmpty, the validator and members are set before the fields are
			' created. IsNew ends up True when no row matched, so a later save inserts a row with
			' the requested Guid.
			Dim wasSuccesful As Boolean = Fetch(guid, prefetchPathToUse, Nothing, Nothing)
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_bankDeposit = Nothing
			' By default a missing deposit gives an empty new BankDepositEntity instead of
			' Nothing.
			_bankDepositReturnsNewIfNotFound = True
			_alwaysFetchBankDeposit = False
			_alreadyFetchedBankDeposit = False
			_paymentType = Nothing
			' By default a missing payment type gives an empty new PaymentTypeEntity instead of
			' Nothing.
			_paymentTypeReturnsNewIfNotFound = True
			_alwaysFetchPaymentType = False
			_alreadyFetchedPaymentType = False
			' Injection runs after the members are reset, so injected values are not overwritten
			' here.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region " Custom Property Hashtable Setup "
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty dictionary. The keys must match the field property
			' names.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("Guid", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankDepositId", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionId", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrChequeNo", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDetailEn", fieldHashtable)

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDetailAr", fieldHashtable)
		End Sub
#End Region

		''' <summary>Removes the sync logic for member _bankDeposit</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBankDeposit(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			' "BankDepositDetail" is the name under which the deposit knows this entity. The
			' integer array lists the FK field(s) that are reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(Me._bankDeposit, New PropertyChangedEventHandler(AddressOf Me.OnBankDepositPropertyChanged), "BankDeposit", BankDepositDetailEntityBase.Relations.BankDepositEntityUsingStrBankDepositId, True, signalRelatedEntity, "BankDepositDetail", resetFKFields, New Integer() {CInt(BankDepositDetailFieldIndex.StrBankDepositId)})
			Me._bankDeposit = Nothing
		End Sub

		''' <summary>setups the sync logic for member _bankDeposit</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncBankDeposit(relatedEntity As IEntity)
			' Assigning the same instance again does nothing, so the sync is not torn down and
			' rebuilt.
			If Not Me._bankDeposit Is relatedEntity Then
				' The old deposit is signalled and the FK field reset before the new reference is
				' stored. This way the new entity's sync setup starts from a clean FK.
				Me.DesetupSyncBankDeposit(True, True)
				Me._bankDeposit = DirectCast(relatedEntity, BankDepositEntity)
				Me.PerformSetupSyncRelatedEntity(Me._bankDeposit, New PropertyChangedEventHandler(AddressOf Me.OnBankDepositPropertyChanged), "BankDeposit", BankDepositDetailEntityBase.Relations.BankDepositEntityUsingStrBankDepositId, True, _alreadyFetchedBankDeposit, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnBankDepositPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _paymentType</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPaymentType(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._paymentType, New PropertyChangedEventHandler(AddressOf Me.OnPaymentTypePropertyChanged), "PaymentType", BankDepositDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, signalRelatedEntity, "BankDepositDetail", resetFKFields, New Integer() {CInt(BankDepositDetailFieldIndex.IntPaymentTypeId)})
			Me._paymentType = Nothing
		End Sub

		''' <summary>setups the sync logic for member _paymentType</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPaymentType(relatedEntity As IEntity)
			If Not Me._paymentType Is relatedEntity Then
				' The old payment type is detached, with signal and FK reset, before the new one
				' is stored.
				Me.DesetupSyncPaymentType(True, True)
				Me._paymentType = DirectCast(relatedEntity, PaymentTypeEntity)
				Me.PerformSetupSyncRelatedEntity(Me._paymentType, New PropertyChangedEventHandler(AddressOf Me.OnPaymentTypePropertyChanged), "PaymentType", BankDepositDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, _alreadyFetchedPaymentType, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnPaymentTypePropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Private method which actually fetches the entity using the PK values specified. PK values have to be typed exactly according to the type of the PK field(s)</summary>
		''' <param name="guid">PK to fetch the entity for.</param>
		''' <param name="prefetchPathToUse">The (graph) prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context instance to use. Ignored if NULL.</param>
		''' <param name="excludedIncludedFields">The fields to exclude from the retrieval (NULL to ignore).</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Private Function Fetch(guid As System.String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()

				' The key is written straight into field index 0 before the fetch, so the Guid
				' field must stay first in the field order. After a failed fetch the entity
				' therefore still carries the requested key.
				DirectCast(Me.Fields(0), IEntityFieldCore).ForcedCurrentValueWrite(guid)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' A missing row is not an error. It leaves the state other than Fetched, so the
				' method returns False instead of throwing.
				toReturn = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates the DAO instance for this entity type.</summary>
		''' <returns>The requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateBankDepositDetailDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>factory to create entities of the same type as this entity</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New BankDepositDetailEntityFactory()
		End Function

		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As BankDepositDetailRelations
			Get
				' A new relations object is built on every access.
				Return New BankDepositDetailRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns all related entities of type 'BankDepositEntity' using a relation of type 'n:1', used by the entity prefetch manager</summary>
		''' <returns>PrefetchPathElement</returns>
		Public Shared ReadOnly Property PrefetchPathBankDeposit() As IPrefetchPathElement
			Get
				' BankDepositDetailEntity matches LLBLGenProEntityTypeValue of this entity.
				' Element (0) exists because "BankDeposit" always adds one relation.
				Return New PrefetchPathElement(New BankDepositCollection(), DirectCast(GetRelationsForField("BankDeposit")(0), IEntityRelation), CInt(EntityType.BankDepositDetailEntity), CInt(EntityType.BankDepositEntity), 0, Nothing, Nothing, Nothing, "BankDeposit", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns all related entities of type 'PaymentTypeEntity' using a relation of type 'n:1', used by the entity prefetch manager</summary>
		''' <returns>PrefetchPathElement</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentType() As IPrefetchPathElement
			Get
				' BankDepositDetailEntity matches LLBLGenProEntityTypeValue. "PaymentType" always
				' yields one relation, so index 0 is present.
				Return New PrefetchPathElement(New PaymentTypeCollection(), DirectCast(GetRelationsForField("PaymentType")(0), IEntityRelation), CInt(EntityType.BankDepositDetailEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets the name of the linq entity.</summary>
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "BankDepositDetailEntity"
			End Get
		End Property

		''' <summary>Gets the hashtable with the CustomProperties for this EntityType</summary>
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the CustomProperties for the fields of this EntityType</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the CustomProperties for the fields of this EntityType, accessed by instance</summary>
		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property


		''' <summary>The Guid property of the Entity BankDepositDetail<br/><br/></summary>
		Public Overridable Property Guid() As System.String
			Get
				Return CType(GetValue(BankDepositDetailFieldIndex.Guid, True), String)
			End Get
			Set
				SetValue(BankDepositDetailFieldIndex.Guid, value, True)
			End Set
		End Property

		''' <summary>The StrBankDepositId property of the Entity BankDepositDetail<br/><br/></summary>
		Public Overridable Property StrBankDepositId() As System.String
			Get
				Return CType(GetValue(BankDepositDetailFieldIndex.StrBankDepositId, True), String)
			End Get
			Set
				SetValue(BankDepositDetailFieldIndex.StrBankDepositId, value, True)
			End Set
		End Property

		''' <summary>The IntSort property of the Entity BankDepositDetail<br/><br/></summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CType(GetValue(BankDepositDetailFieldIndex.IntSort, True), Int32)
			End Get
			Set
				SetValue(BankDepositDetailFieldIndex.IntSort, value, True)
			End Set
		End Property

		''' <summary>The StrEntityType property of the Entity BankDepositDetail<br/><br/></summary>
		Public Overridable Property StrEntityType() As System.String
			Get
				Return CType(GetValue(BankDepositDetailFieldIndex.StrEntityType, True), String)
			End Get
			Set
				SetValue(BankDepositDetailFieldIndex.StrEntityType, value, True)
			End Set
		End Property

		''' <summary>The StrTransactionId property of the Entity BankDepositDetail<br/><br/></summary>
		Public Overridable Property StrTransactionId() As System.String
			Get
				Return CType(GetValue(BankDepositDetailFieldIndex.StrTransactionId, True), String)
			End Get
			Set
				SetValue(BankDepositDetailFieldIndex.StrTransactionId, value, True)
			End Set
		End Property

		''' <summary>The IntPaymentTypeId property of the Entity BankDepositDetail<br/><br/></summary>
		Public Overridable Property IntPaymentTypeId() As System.Int32
			Get
				Return CType(GetValue(BankDepositDetailFieldIndex.IntPaymentTypeId, True), Int32)
			End Get
			Set
				SetValue(BankDepositDetailFieldIndex.IntPaymentTypeId, value, True)
			End Set
		End Property

		''' <summary>The StrChequeNo property of the Entity BankDepositDetail<br/><br/></summary>
		Public Overridable Property StrChequeNo() As System.String
			Get
				Return CType(GetValue(BankDepositDetailFieldIndex.StrChequeNo, True), String)
			End Get
			Set
				SetValue(BankDepositDetailFieldIndex.StrChequeNo, value, True)
			End Set
		End Property

		''' <summary>The DecAmount property of the Entity BankDepositDetail<br/><br/></summary>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CType(GetValue(BankDepositDetailFieldIndex.DecAmount, True), Double)
			End Get
			Set
				SetValue(BankDepositDetailFieldIndex.DecAmount, value, True)
			End Set
		End Property

		''' <summary>The StrDetailEn property of the Entity BankDepositDetail<br/><br/></summary>
		Public Overridable Property StrDetailEn() As System.String
			Get
				Return CType(GetValue(BankDepositDetailFieldIndex.StrDetailEn, True), String)
			End Get
			Set
				SetValue(BankDepositDetailFieldIndex.StrDetailEn, value, True)
			End Set
		End Property

		''' <summary>The StrDetailAr property of the Entity BankDepositDetail<br/><br/></summary>
		Public Overridable Property StrDetailAr() As System.String
			Get
				Return CType(GetValue(BankDepositDetailFieldIndex.StrDetailAr, True), String)
			End Get
			Set
				SetValue(BankDepositDetailFieldIndex.StrDetailAr, value, True)
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'BankDepositEntity' which has to be handled as an entity which is related to this entity (FK), and hence its life-time is linked to this entity.</summary>
		<Browsable(False)> _
		Public Overridable Property BankDeposit() As BankDepositEntity
			Get
				Return GetSingleBankDeposit(False)
			End Get
			Set
				' During deserialization the sync is set up directly, without calling into the
				' related entity, whose state may not be complete yet.
				If MyBase.IsDeserializing Then
					SetupSyncBankDeposit(value)
				Else
					' Setting Nothing asks the current deposit to unset this entity. This setter
					' does not clear _bankDeposit itself. Setting Nothing when nothing is assigned
					' has no effect.
					If value Is Nothing Then
						If Not Me._bankDeposit Is Nothing Then
							Me._bankDeposit.UnsetRelatedEntity(Me, "BankDepositDetail")
						End If
					Else
						' A different deposit is attached by asking it to set this entity as
						' related. Assigning the instance already held does nothing.
						If Not Me._bankDeposit Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "BankDepositDetail")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankDeposit() As Boolean
			Get
				Return _alwaysFetchBankDeposit
			End Get
			Set
				_alwaysFetchBankDeposit = Value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankDeposit() As Boolean
			Get
				Return _alreadyFetchedBankDeposit
			End Get
			Set

				' Turning the flag from True to False drops the cached deposit, so the next get
				' fetches it. Setting it to True keeps whatever reference is held.
				If _alreadyFetchedBankDeposit AndAlso Not value Then
					_bankDeposit = Nothing

				End If
				_alreadyFetchedBankDeposit = Value
			End Set
		End Property

		<Browsable(False)> _
		Public Property BankDepositReturnsNewIfNotFound() As Boolean
			Get
				Return _bankDepositReturnsNewIfNotFound
			End Get
			Set
				_bankDepositReturnsNewIfNotFound = Value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity' which has to be handled as an entity which is related to this entity (FK), and hence its life-time is linked to this entity.</summary>
		<Browsable(False)> _
		Public Overridable Property PaymentType() As PaymentTypeEntity
			Get
				Return GetSinglePaymentType(False)
			End Get
			Set
				' During deserialization the sync is set up directly, without calling into the
				' payment type.
				If MyBase.IsDeserializing Then
					SetupSyncPaymentType(value)
				Else
					' Nothing unsets through the current payment type, and a different instance
					' attaches through the new one. The same instance is a no-op.
					If value Is Nothing Then
						If Not Me._paymentType Is Nothing Then
							Me._paymentType.UnsetRelatedEntity(Me, "BankDepositDetail")
						End If
					Else
						If Not Me._paymentType Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "BankDepositDetail")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentType() As Boolean
			Get
				Return _alwaysFetchPaymentType
			End Get
			Set
				_alwaysFetchPaymentType = Value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentType() As Boolean
			Get
				Return _alreadyFetchedPaymentType
			End Get
			Set

				' Turning the flag from True to False drops the cached payment type, so the next
				' get fetches it.
				If _alreadyFetchedPaymentType AndAlso Not value Then
					_paymentType = Nothing

				End If
				_alreadyFetchedPaymentType = Value
			End Set
		End Property

		<Browsable(False)> _
		Public Property PaymentTypeReturnsNewIfNotFound() As Boolean
			Get
				Return _paymentTypeReturnsNewIfNotFound
			End Get
			Set
				_paymentTypeReturnsNewIfNotFound = Value
			End Set
		End Property


		<Browsable(False), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False), XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False), XmlIgnore> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The same type, BankDepositDetailEntity, is passed to the prefetch path elements.
				Return CInt(EntityType.BankDepositDetailEntity)
			End Get
		End Property

		''' <summary>Names of the related member properties of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These values must match the names used in the Select Case blocks of the related
			''' entity methods.
			''' </summary>
			Public Shared ReadOnly BankDeposit As String = "BankDeposit"
			Public Shared ReadOnly PaymentType As String = "PaymentType"

			''' <summary>
			''' The private constructor stops instances; the class only holds shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
