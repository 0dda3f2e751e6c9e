Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	'''<summary>
	''' Base class for the Entity which is mapped onto the 'PospaymentDetail' table. 
	''' <br/><br/>
	''' </summary>
<Serializable()> _
Public MustInherit Class PospaymentDetailEntityBase
	Inherits CommonEntityBase

#Region "Class Member Declarations"
#Region "Navigator class member variables"
		Private WithEvents _paymentType As PaymentTypeEntity
		Private _alwaysFetchPaymentType, _alreadyFetchedPaymentType, _paymentTypeReturnsNewIfNotFound As Boolean
		Private WithEvents _pos As PosEntity
		Private _alwaysFetchPos, _alreadyFetchedPos, _posReturnsNewIfNotFound As Boolean
#End Region

#Region "Custom Property Hashtables for Type based and Field Based Custom Properties"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

#End Region

	''' <summary>
	''' Runs once per type before first use. The dictionaries it fills are shared by every instance
	''' and every thread.
	''' </summary>
	Shared Sub New()
		SetupCustomPropertyHashtables()
	End Sub 
	Public Sub New()
		MyBase.New()
		Me.InitClassEmpty(Nothing)
		

	End Sub 'ctor

	''' <summary> Creates a new PospaymentDetailEntity instance</summary>
	Public Sub New(ByVal strPosid As System.String, ByVal intPaymentMethodId As System.Int32)
		MyBase.New()
		Me.InitClassFetch(strPosid, intPaymentMethodId, Nothing, Nothing)
		

	End Sub 'New

		''' <summary> Creates a new PospaymentDetailEntity instance</summary>
		''' <param name="strPosid">PK value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
			''' <param name="intPaymentMethodId">PK value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
		Public Sub New(strPosid As System.String, intPaymentMethodId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
				MyBase.New()
			Me.InitClassFetch(strPosid, intPaymentMethodId, Nothing, prefetchPathToUse)
		End Sub
		''' <summary> Creates a new PospaymentDetailEntity instance</summary>
		''' <param name="strPosid">PK value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
			''' <param name="intPaymentMethodId">PK value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
		Public Sub New(strPosid As System.String, intPaymentMethodId As System.Int32, ByVal validator As IValidator)
				MyBase.New()
			Me.InitClassFetch(strPosid, intPaymentMethodId, validator, Nothing)
		End Sub
		''' <summary> CTor for deserialization</summary>
	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START CustomDeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		Me._paymentType = CType(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity)
		If Not Me._paymentType Is Nothing Then
			' The AfterSave handler is attached again on the restored instance, because the
			' deserialized field alone carries no subscription from this object.
			AddHandler Me._paymentType.AfterSave, AddressOf OnEntityAfterSave
		End If
		Me._paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
		Me._alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
		Me._alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")

		Me._pos = CType(info.GetValue("_pos", GetType(PosEntity)), PosEntity)
		If Not Me._pos Is Nothing Then
			AddHandler Me._pos.AfterSave, AddressOf OnEntityAfterSave
		End If
		Me._posReturnsNewIfNotFound = info.GetBoolean("_posReturnsNewIfNotFound")
		Me._alwaysFetchPos = info.GetBoolean("_alwaysFetchPos")
		Me._alreadyFetchedPos = info.GetBoolean("_alreadyFetchedPos")


		' Runs after both related entities and their flags are restored, so the base fixup sees
		' the complete graph.
		Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
		' __LLBLGENPRO_USER_CODE_REGION_END

	End Sub

	''' <summary>Performs the desync setup when a FK field changes value.</summary>
	''' <param name="fieldIndex">The fieldindex.</param>
	Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
		Select Case fieldIndex
				Case CInt(PospaymentDetailFieldIndex.StrPosid)
					' The FK field has just been given its new value, so the old register is
					' detached without resetting FK fields. Clearing the flag makes the next read
					' load the register matching the new value.
					DesetupSyncPos(True, False)
					Me._alreadyFetchedPos = False
				Case CInt(PospaymentDetailFieldIndex.IntPaymentMethodId)
					' Same as for Pos: detach the stale payment type, keep the new FK value, and
					' force a reload on next access.
					DesetupSyncPaymentType(True, False)
					Me._alreadyFetchedPaymentType = False
			Case Else
				MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Select
	End Sub


	''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
	''' <returns>Inheritance info provider instance of the project this entity instance is located in</returns>
	Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
		Return InheritanceInfoProviderSingleton.GetInstance()
	End Function

	''' <summary>Post read XML additional actions. Override this method in a partial class of the concrete entity class if you want to perform actions after the entity has been read in by XML.</summary>
	Protected Overrides Sub PostReadXmlFixups()

		' After an XML read, an entity that was present counts as fetched and will not be
		' overwritten by a lazy load. A missing one loads on first access.
		Me._alreadyFetchedPaymentType = (Not (Me._paymentType) Is Nothing)
		Me._alreadyFetchedPos = (Not (Me._pos) Is Nothing)


	End Sub

	''' <summary>Gets all relations of this entity, with the exception of relations of entities targeted by an inheritance type relation of this entity's class.</summary>
	''' <returns>A list of all relations this entity has.</returns>
	Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
		Return GetRelationsForField(fieldName)
	End Function

	''' <summary>Gets the relations this entity object has for a field of the specified field name.</summary>
	''' <returns>A list of relations for a field, empty list if field isn't mapped or is mapped but has no relations</returns>
	Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
		Dim toReturn As New RelationCollection()
		Select Case fieldName
			Case "PaymentType"
				toReturn.Add(Relations.PaymentTypeEntityUsingIntPaymentMethodId)
			Case "Pos"
				toReturn.Add(Relations.PosEntityUsingStrPosid)
			Case Else
				' no relations defined 
		End Select
		Return toReturn
	End Function

	''' <summary>Stores the related entities and their fetch flags in the serialization info, followed by the data of the base class.</summary>
	''' <param name="info">The serialization info to fill</param>
	''' <param name="context">The streaming context</param>
	<EditorBrowsable(EditorBrowsableState.Never)> _
	Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
		Dim toSerialize As IEntity = Nothing
		Dim toSerializeCollection As IEntityCollection = Nothing

		' Only the first related entity is written under this key. Each key string here must match
		' the one read back in the deserialization constructor.
		toSerialize = Nothing
		toSerialize = Nothing
		' An entity marked for deletion serializes Nothing for its related entity, while the fetch
		' flags below are still written unchanged.
		If Not Me.MarkedForDeletion Then 
			toSerialize = Me._paymentType
		End If
		info.AddValue("_paymentType", toSerialize)
		info.AddValue("_paymentTypeReturnsNewIfNotFound", Me._paymentTypeReturnsNewIfNotFound)
		info.AddValue("_alwaysFetchPaymentType", Me._alwaysFetchPaymentType)
		info.AddValue("_alreadyFetchedPaymentType", Me._alreadyFetchedPaymentType)


		toSerialize = Nothing
		If Not Me.MarkedForDeletion Then 
			toSerialize = Me._pos
		End If
		info.AddValue("_pos", toSerialize)
		info.AddValue("_posReturnsNewIfNotFound", Me._posReturnsNewIfNotFound)
		info.AddValue("_alwaysFetchPos", Me._alwaysFetchPos)
		info.AddValue("_alreadyFetchedPos", Me._alreadyFetchedPos)


		MyBase.GetObjectData(info, context)

	End Sub


	''' <summary>Sets the related entity property to the entity specified. For example, if the fieldName specified is "MyOrders" and relatedEntity is an instance of OrderEntity, it will set the Order property of this instance to relatedEntity</summary>
	''' <param name="entity">Instance to set as the related entity of type entityType</param>
	''' <param name="propertyName">Name of the property on which the relation is mapped on the related entity's containing entity</param>
	<EditorBrowsable(EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, entity As IEntity)
		Select Case propertyName
		
			Case "PaymentType"
				' The flag is set before assignment because SetupSyncPaymentType passes
				' _alreadyFetchedPaymentType to the base sync. Reversing the order would register
				' the entity as not yet fetched.
				Me._alreadyFetchedPaymentType = True
				Me.PaymentType = CType(entity, PaymentTypeEntity)
			Case "Pos"
				' Set before assigning for the same reason: SetupSyncPos reads _alreadyFetchedPos.
				Me._alreadyFetchedPos = True
				Me.Pos = CType(entity, PosEntity)
		End Select
	End Sub

	''' <summary>Sets the related entity property to the entity specified. For example, if the fieldName specified is "MyOrders" and relatedEntity is an instance of OrderEntity, it will set the Order property of this instance to relatedEntity</summary>
	''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
	''' <param name="fieldName">Name of the field according to which the relation is mapped on the related entity's containing entity</param>
	<EditorBrowsable(EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
		Select Case fieldName
			
			Case "PaymentType"
				Me.SetupSyncPaymentType(relatedEntity)
			Case "Pos"
				Me.SetupSyncPos(relatedEntity)
		End Select
	End Sub

	''' <summary>Unsets the related entity property to the entity specified. If the PropertyName specified is "MyOrders" and the relation is 1:n, it will remove relatedEntity from MyOrders. If the relation is 1:1 it will set the property corresponding with the property name to nothing. If the collection is not loaded, unsetting the related entity will not work.</summary>
	''' <param name="relatedEntity">the related entity to unset, if the related entity should be found automatically (for a 1:1 relation), use Nothing</param>
	''' <param name="fieldName">The name of the FieldName which's mapped on a navigator to unset the relation for</param>
	''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone related entity that the relation was unset. For SyncRelatedEntities, callee is responsible for doing this, not the Add/UnsetRelatedEntity method callee.</param>
	<EditorBrowsable(EditorBrowsableState.Never)> _
	Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
		Select Case fieldName
			
			Case "PaymentType"
				' The related entity is not signalled back (False), since this call is the unset
				' path. FK fields are reset (True).
				DesetupSyncPaymentType(False, True)
			Case "Pos"
				DesetupSyncPos(False, True)
		End Select
	End Sub
	''' <summary>Gets the related entities which depend on this entity (this entity is the PK Side of those relations).</summary>
	''' <returns>A list it selected any dependent related entities, otherwise empty list</returns>
	Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
		Dim toReturn As New List(Of IEntity)()

		' Always empty: no relation has this entity on its primary-key side.
		Return toReturn
	End Function

	''' <summary>Gets the related entities which this entity depends on (this entity is the FK Side of those relations).</summary>
	''' <returns>A list of EntityBase instances, which are the entities this entity depends on through the defined relations for this entity.</returns>
	Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
		Dim toReturn As New List(Of IEntity)()
			' Reads the backing fields, not the properties, so collecting dependencies never
			' triggers a lazy load. Entities not yet loaded are left out.
			If Not Me._paymentType Is Nothing Then
				toReturn.Add(Me._paymentType)
			End If
			If Not Me._pos Is Nothing Then
				toReturn.Add(Me._pos)
			End If


		Return toReturn
	End Function


	''' <summary>Gets the member entity collections and singles of this entity, to get nested descendant members.</summary>
	''' <returns>A list of EntityBase instances which are the member collections/singles of this entity.</returns>
	Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
		Dim toReturn As new List(Of IEntityCollection)()

		Return toReturn
	End Function
		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key </summary>
		Public Function FetchUsingPK(ByVal strPosid As System.String, ByVal intPaymentMethodId As System.Int32) As Boolean

			Return Me.FetchUsingPK(strPosid, intPaymentMethodId, Nothing, Nothing, Nothing)

		End Function

		'''<summary>Fetches the contents of this entity from the persistent storage using the primary key </summary>
		Public Function FetchUsingPK(ByVal strPosid As System.String, ByVal intPaymentMethodId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return Me.FetchUsingPK(strPosid, intPaymentMethodId, prefetchPathToUse, Nothing, Nothing)

		End Function

		'''<summary>Fetches the contents of this entity from the persistent storage using the primary key </summary>
		Public Function FetchUsingPK(ByVal strPosid As System.String, ByVal intPaymentMethodId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean

			Return Fetch(strPosid, intPaymentMethodId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		'''<summary>Fetches the contents of this entity from the persistent storage using the primary key </summary>
		Public Function FetchUsingPK(ByVal strPosid As System.String, ByVal intPaymentMethodId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

			Return Fetch(strPosid, intPaymentMethodId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

	''' <summary>Refetches this entity using the current primary key value(s). Any changes made to the entity are discarded.</summary>
	''' <returns>True if succeeded, false otherwise.</returns>
	Public Overrides Function Refetch() As Boolean
		' Uses the key currently in the properties. If the key was changed in memory, the row for
		' the new key is loaded and unsaved changes are lost.
		Return Me.Fetch(StrPosid, IntPaymentMethodId, Nothing, Nothing, Nothing)
	End Function
		''' <summary>
		''' Tests the original value of the given field for null.
		''' </summary>
		''' <param name="fieldIndex">Index of the field.</param>
		''' <returns>True if original value is null</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PospaymentDetailFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function
		''' <summary>
		''' Tests the current value of the given field for null.
		''' </summary>
		''' <param name="fieldIndex">Index of the field.</param>
		''' <returns>True if current value is null</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PospaymentDetailFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


	''' <summary>Gets all relations of this entity.</summary>
	''' <returns>A list of all relations of this entity.</returns>
	Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
		Return New PospaymentDetailRelations().GetAllRelations()
	End Function
	''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' which is related to this entity.</summary>
	''' <returns>PaymentTypeEntity</returns>
	Public Overridable Function GetSinglePaymentType() As PaymentTypeEntity
		Return GetSinglePaymentType(False)
	End Function

	''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' which is related to this entity. If the entity is not yet fetched for this entity, it will be fetched. If the entity was already retrieved, a cached version is returned unless forceFetch is set to true.</summary>
	''' <returns>PaymentTypeEntity</returns>
	''' <param name="forceFetch">Force the retrieval of the entity, will discard the cache if true.</param>
	Public Overridable Function GetSinglePaymentType(ByVal forceFetch As Boolean) As PaymentTypeEntity
		' Nothing is loaded while serializing, deserializing or in design mode. In those states
		' the cached value, possibly Nothing, comes back unchanged.
		If ( (Not Me._alreadyFetchedPaymentType) Or forceFetch Or Me._alwaysFetchPaymentType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.PaymentTypeEntityUsingIntPaymentMethodId)
			Dim newEntity As PaymentTypeEntity = New PaymentTypeEntity()
			If Me.ParticipatesInTransaction = True Then
				' The lookup entity joins this entity's transaction before fetching, so the read
				' runs on the same connection and sees uncommitted changes made in that
				' transaction.
				Me.Transaction.Add(newEntity)
			End If
			Dim success As Boolean = False
			If performLazyLoading Then
				success = newEntity.FetchUsingPK(Me.IntPaymentMethodId)
			End If

			If success Then
				If Not Me.ActiveContext Is Nothing Then
					' With an active context, the instance already tracked for that row takes the
					' place of the fresh one, so one row maps to one object.
					newEntity = CType(Me.ActiveContext.Get(newEntity), PaymentTypeEntity)
				End If
				Me.PaymentType = newEntity
			Else
				If Me._paymentTypeReturnsNewIfNotFound Then
					' AndAlso binds tighter than OrElse, so this reads: performLazyLoading OrElse
					' (Not performLazyLoading AndAlso _paymentType Is Nothing). After a failed
					' load, an empty PaymentTypeEntity replaces whatever was held. When no load
					' was attempted, an entity already held is kept and only Nothing is replaced.
					If performLazyLoading OrElse Not performLazyLoading AndAlso (Me._paymentType Is Nothing) Then
						Me.PaymentType = newEntity
					End If
				Else
					' With ReturnsNewIfNotFound off, a failed or skipped load clears the related
					' entity through the property setter, even if one was held before.
					Me.PaymentType = Nothing
				End If
			End If
			' A failed or skipped load leaves the flag False, so every later read queries again.
			' This includes the case where an empty new entity was handed back.
			Me._alreadyFetchedPaymentType = success
			If Me.ParticipatesInTransaction AndAlso Not success Then
				' The unused entity is taken back out of the transaction, so only a successfully
				' fetched one stays enlisted.
				Me.Transaction.Remove(newEntity)
			End If
		End If
		Return Me._paymentType
	End Function

	''' <summary> Retrieves the related entity of type 'PosEntity' which is related to this entity.</summary>
	''' <returns>PosEntity</returns>
	Public Overridable Function GetSinglePos() As PosEntity
		Return GetSinglePos(False)
	End Function

	''' <summary> Retrieves the related entity of type 'PosEntity' which is related to this entity. If the entity is not yet fetched for this entity, it will be fetched. If the entity was already retrieved, a cached version is returned unless forceFetch is set to true.</summary>
	''' <returns>PosEntity</returns>
	''' <param name="forceFetch">Force the retrieval of the entity, will discard the cache if true.</param>
	Public Overridable Function GetSinglePos(ByVal forceFetch As Boolean) As PosEntity
		If ( (Not Me._alreadyFetchedPos) Or forceFetch Or Me._alwaysFetchPos) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.PosEntityUsingStrPosid)
			Dim newEntity As PosEntity = New PosEntity()
			If Me.ParticipatesInTransaction = True Then
				Me.Transaction.Add(newEntity)
			End If
			Dim success As Boolean = False
			If performLazyLoading Then
				' Only StrPosid is used as the key here. The second key field plays no part in
				' finding the register.
				success = newEntity.FetchUsingPK(Me.StrPosid)
			End If

			If success Then
				If Not Me.ActiveContext Is Nothing Then
					newEntity = CType(Me.ActiveContext.Get(newEntity), PosEntity)
				End If
				Me.Pos = newEntity
			Else
				If Me._posReturnsNewIfNotFound Then
					' Same rule as for PaymentType: after a load attempt the empty PosEntity
					' always replaces the held one. Without an attempt, it only fills an empty
					' slot.
					If performLazyLoading OrElse Not performLazyLoading AndAlso (Me._pos Is Nothing) Then
						Me.Pos = newEntity
					End If
				Else
					Me.Pos = Nothing
				End If
			End If
			Me._alreadyFetchedPos = success
			If Me.ParticipatesInTransaction AndAlso Not success Then
				Me.Transaction.Remove(newEntity)
			End If
		End If
		Return Me._pos
	End Function


	''' <summary>Adds the internals to the active context of this entity.</summary>
	Protected Overrides Sub AddInternalsToContext()
		If Not Me._paymentType Is Nothing Then
				Me._paymentType.ActiveContext = Me.ActiveContext
		End If
		If Not Me._pos Is Nothing Then
				Me._pos.ActiveContext = Me.ActiveContext
		End If
	End Sub

	''' <summary>Performs the insert query for this entity.</summary>
	''' <returns>True if succeeded, false otherwise</returns>
	Protected Overrides Function InsertEntity() As Boolean
		Dim dao As PospaymentDetailDAO = CType(Me.CreateDAOInstance(), PospaymentDetailDAO)
		Return dao.AddNew(Me.Fields, Me.Transaction)
	End Function
	''' <summary>Updates the current entity in the persistent storage.</summary>
	''' <returns>True if succeeded, false otherwise</returns>
	Protected Overrides Function UpdateEntity() As Boolean
		Dim dao As PospaymentDetailDAO = CType(Me.CreateDAOInstance(), PospaymentDetailDAO)
		return dao.UpdateExisting(Me.Fields, Me.Transaction)
	End Function


	''' <summary>Tries to updates the current entity in the persistent storage, but only changed fields, using the predicates specified. It also applies the values in updateValues.</summary>
	''' <param name="updateRestriction">Predicate expression, used to limit the scope of the update action. Only if the predicates in the filter evaluate to true, the update takes place.</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
		Dim dao As PospaymentDetailDAO = CType(Me.CreateDAOInstance(), PospaymentDetailDAO)
		return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
	End Function


	Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
		Me.OnInitializing()
		Me.Fields = Me.CreateFields()
		' Marked new so that a save inserts rather than updates.
		Me.IsNew = True

		Me.Validator = validatorToUse



		Me.InitClassMembers()


		Me.OnInitialized()
	End Sub

	''' <summary>
	''' Creates a new IEntityFields object which is meant to contain the fields for this type of Entity. It will be initialized with the field definitions currently found in the database. 
	''' </summary>
	''' <returns>IEntityFields object</returns>
	Protected Overridable Function CreateFields() As IEntityFields
		Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PospaymentDetailEntity)
	End Function

	''' <summary>
	''' Creates a new ITransaction instance, which will use the IsolationLevel specified
	''' </summary>
	''' <param name="levelOfIsolation">The level of isolation needed</param>
	''' <param name="name">The name of the transaction</param>
	Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
		Return New Transaction(levelOfIsolation, name)
	End Function


	''' <summary>
	''' Gets a ITypeDefaultValue implementation, which will be responsible to generate default values for fields mapped onto a .Net type. 
	''' </summary>
	''' <returns>ITypeDefaultValue implementation</returns>
	Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
		Return New TypeDefaultValue()
	End Function

	''' <summary>Creates a list with all fieldnames and their related value, gathered from the current related entity objects in memory, related to this instance. Entities which are marked deleted are skipped.</summary>
	''' <returns>A Dictionary of all fieldnames along with their kept-in-memory value, gathered from the current Related Entities in memory.</returns>
	''' <remarks>Meant for refetching entity collections in ORMQuery.</remarks>
	Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
		Dim toReturn As New Dictionary(Of String, Object)()
		' Backing fields are read directly, so no lazy load happens and either value may be
		' Nothing.
		toReturn.Add("PaymentType", Me._paymentType)
		toReturn.Add("Pos", Me._pos)
		Return toReturn
	End Function


	''' <summary>Initializes the class by loading the object the given unique identifier points to into this object.</summary>
	''' <param name="validator">The validator object for this PospaymentDetailEntity</param>
			''' <param name="strPosid">PK value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
			''' <param name="intPaymentMethodId">PK value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
	''' <param name="prefetchPathToUse">Prefetch path to use for fetching the initial graph, can be Nothing.</param>
	Protected Overridable Sub InitClassFetch(strPosid As System.String, intPaymentMethodId As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
		Me.OnInitializing()
		' The validator is in place before the fetch, so it is active during the fetch and any
		' later save.
		Me.Validator = validator
		Me.InitClassMembers()

		'__LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
		'__LLBLGENPRO_USER_CODE_REGION_END
		Me.Fields = Me.CreateFields()
		' Fetch
		Dim wasSuccesful As Boolean = Fetch(strPosid, intPaymentMethodId, prefetchPathToUse, Nothing, Nothing)
		' A key with no matching row leaves the entity marked new instead of failing. The key
		' values were already written into the fields by Fetch.
		Me.IsNew = Not(wasSuccesful)

		Me.OnInitialized()
	End Sub

	''' <summary>Initializes the member collections and member elements of this class.</summary>
		Private Sub InitClassMembers()
			' Setup the navigators 
			Me._paymentType = Nothing
			' By default a missing related row yields an empty new entity rather than Nothing, so
			' callers can read it without a null check.
			Me._paymentTypeReturnsNewIfNotFound = True
			Me._alwaysFetchPaymentType = False
			Me._alreadyFetchedPaymentType = False
			Me._pos = Nothing
			Me._posReturnsNewIfNotFound = True
			Me._alwaysFetchPos = False
			Me._alreadyFetchedPos = False


		' Runs after the navigator defaults, so injected values are not overwritten by them.
		PerformDependencyInjection()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END

		OnInitClassMembersComplete()
	End Sub


	''' <summary>Initializes the hashtables for the type based and field based custom properties.</summary>
	Private Shared Sub SetupCustomPropertyHashtables()
		_customProperties = New Dictionary(Of String, String)()
		_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
		Dim fieldHashtable As Dictionary(Of String, String) = Nothing
				fieldHashtable = New Dictionary(Of String, String)()
		' Every mapped field gets its own empty dictionary, including the read-only CntId. Keys
		' must match the property names.
		_fieldsCustomProperties.Add("CntId", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrPosid", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("IntPaymentMethodId", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("IntSort", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrCardNumber", fieldHashtable)
				fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrAuthorizationCode", fieldHashtable)
	End Sub


	Private Sub DesetupSyncPaymentType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
		' A new delegate can still remove the earlier subscription, because .NET delegates compare
		' equal when target and method match. The index array names the FK field to reset when
		' resetFKFields is True.
		MyBase.PerformDesetupSyncRelatedEntity(Me._paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentMethodId, True, signalRelatedEntity, "PospaymentDetail", resetFKFields, New Integer() { CInt(PospaymentDetailFieldIndex.IntPaymentMethodId) } )
		Me._paymentType = Nothing
	End Sub
	''' <summary>setups the sync logic for member _paymentType</summary>
	''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
	Private Sub SetupSyncPaymentType(ByVal relatedEntity As IEntity)
		' Assigning the instance already held is a no-op. This avoids detaching the entity and
		' resetting its FK fields only to attach it again.
		If Not Me._paymentType Is relatedEntity Then
			' The previous payment type is detached, with notification and FK reset, before the
			' new one is stored and synced.
			DesetupSyncPaymentType(True, True)
			Me._paymentType = CType(relatedEntity, PaymentTypeEntity)
			MyBase.PerformSetupSyncRelatedEntity(Me._paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentMethodId, True, Me._alreadyFetchedPaymentType, New String(){ })
		End If
	End Sub
	
	 ''' <summary> Handles property changed events of related entity of type 'PaymentTypeEntity'. These events can be used to do other things, like prefetching other dependent data related through the related entity, adjusting relations, etc.</summary>
	 ''' <param name="sender">The sender object, an object of type PaymentTypeEntity</param>
	 ''' <param name="e">field changed event args</param>
	 Private Sub OnPaymentTypePropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs)
		Select Case e.PropertyName
			Case Else
		End Select
	End Sub

	
	Private Sub DesetupSyncPos(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
		MyBase.PerformDesetupSyncRelatedEntity(Me._pos, New PropertyChangedEventHandler(AddressOf OnPosPropertyChanged), "Pos", Relations.PosEntityUsingStrPosid, True, signalRelatedEntity, "PospaymentDetail", resetFKFields, New Integer() { CInt(PospaymentDetailFieldIndex.StrPosid) } )
		Me._pos = Nothing
	End Sub
	''' <summary>setups the sync logic for member _pos</summary>
	''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
	Private Sub SetupSyncPos(ByVal relatedEntity As IEntity)
		If Not Me._pos Is relatedEntity Then
			' The previous register is detached, with notification and FK reset, before the new
			' one is stored and synced.
			DesetupSyncPos(True, True)
			Me._pos = CType(relatedEntity, PosEntity)
			MyBase.PerformSetupSyncRelatedEntity(Me._pos, New PropertyChangedEventHandler(AddressOf OnPosPropertyChanged), "Pos", Relations.PosEntityUsingStrPosid, True, Me._alreadyFetchedPos, New String(){ })
		End If
	End Sub
	
	 ''' <summary> Handles property changed events of related entity of type 'PosEntity'. These events can be used to do other things, like prefetching other dependent data related through the related entity, adjusting relations, etc.</summary>
	 ''' <param name="sender">The sender object, an object of type PosEntity</param>
	 ''' <param name="e">field changed event args</param>
	 Private Sub OnPosPropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs)
		Select Case e.PropertyName
			Case Else
		End Select
	End Sub


	
		''' <summary> Fetches the contents of this entity from the persistent storage.</summary>
		''' <returns>True if successful, false otherwise</returns>
		''' <param name="strPosid">PK value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
			''' <param name="intPaymentMethodId">PK value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use, will overrule the includes of the excludedIncludedFields object</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <param name="excludedIncludedFields">ExcludeIncludeFieldsList instance which is used to specify in/excludes for the fetch</param>
		Private Function Fetch(ByVal strPosid As System.String, ByVal intPaymentMethodId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' Fields are addressed by position here, not by name. Positions 1 and 2 must stay
				' the StrPosid and IntPaymentMethodId slots of the field set. If the field order
				' changes, the key values land in the wrong fields and the fetch looks up the
				' wrong row.
				Me.Fields(1).ForcedCurrentValueWrite(strPosid)
				Me.Fields(2).ForcedCurrentValueWrite(intPaymentMethodId)

				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success is judged by the field state, not by a value from the DAO. When no row
				' matches the key, the state never becomes Fetched and this returns False.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when OnFetch or the DAO throws, so the start and
				' complete hooks always come in pairs.
				OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates a new instance of the DAO class for this entity</summary>
		''' <returns>A new DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreatePospaymentDetailDAO()
		End Function


		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>factory to create entities of the same type as this entity</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New PospaymentDetailEntityFactory()
		End Function
		
	''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
	Public Shared ReadOnly Property Relations() As PospaymentDetailRelations
		Get
			' A new relations object is built on every access.
			return New PospaymentDetailRelations()
		End Get
	End Property

	''' <summary>Returns a hashtable with custom properties for this type. Use only read-only.</summary>
	Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
		Get
			return _customProperties
		End Get
	End Property

	''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentTypeEntity' for this entity.</summary>
	''' <returns>Prefetch path element, ready to be used in a Prefetch Path</returns>
	Public Shared ReadOnly Property PrefetchPathPaymentType() As IPrefetchPathElement
		Get
			' Index 0 relies on GetRelationsForField returning exactly one relation for
			' "PaymentType". A name not matched there gives an empty collection and this indexing
			' throws.
			Return New PrefetchPathElement(New PaymentTypeCollection(), GetRelationsForField("PaymentType")(0), CInt(EntityType.PospaymentDetailEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", RelationType.ManyToOne)
		End Get
	End Property

	''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PosEntity' for this entity.</summary>
	''' <returns>Prefetch path element, ready to be used in a Prefetch Path</returns>
	Public Shared ReadOnly Property PrefetchPathPos() As IPrefetchPathElement
		Get
			' Same reliance on the single relation registered for "Pos".
			Return New PrefetchPathElement(New PosCollection(), GetRelationsForField("Pos")(0), CInt(EntityType.PospaymentDetailEntity), CInt(EntityType.PosEntity), 0, Nothing, Nothing, Nothing, "Pos", RelationType.ManyToOne)
		End Get
	End Property

	''' <summary>Returns the name of the related entity. Used by DataBinding stuff</summary>
	<Browsable(False), XmlIgnore()> _
	Public Overrides ReadOnly Property LLBLGenProEntityName() As String
		Get
			Return "PospaymentDetailEntity"
		End Get
	End Property
		
	''' <summary>Returns a hashtable with custom properties for this type. Use only read-only.</summary>
	<Browsable(False), XmlIgnore()> _
	Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
		Get
			return PospaymentDetailEntityBase.CustomProperties
		End Get
	End Property
	
	''' <summary>Returns a hashtable with custom properties for the fields for this type. Use only read-only.</summary>
	Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
		Get
			return _fieldsCustomProperties
		End Get
	End Property
			
	''' <summary>Returns a hashtable with custom properties for the fields for this type. Use only read-only.</summary>
	<XmlIgnore(), Browsable(False)> _
	Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
		Get
			return PospaymentDetailEntityBase.FieldsCustomProperties
		End Get
	End Property
	
	''' <summary> Gets the value of the CntId field.<br/><br/></summary>
	Public Overridable ReadOnly Property CntId() As System.Int32
		Get
			' No setter: this value is only read from the row, never assigned through the entity.
			Return CType(GetValue(PospaymentDetailFieldIndex.CntId, True), System.Int32)
		End Get
	End Property

	''' <summary> Gets / sets the value of the StrPosid field.<br/><br/>
	''' Other field properties:
	''' <list type="bullet">
	''' <item><term>PK</term><description> This field is part of the primary key</description></item>.
	''' <item><term>FK</term><description> This field is part of a foreign key</description></item>.</list></summary>
	Public Overridable Property StrPosid() As System.String
		Get
			Return CType(GetValue(PospaymentDetailFieldIndex.StrPosid, True), System.String)
				End Get
		Set(ByVal value As System.String)
			SetValue(PospaymentDetailFieldIndex.StrPosid, value, True)
		End Set
	End Property

	''' <summary> Gets / sets the value of the IntPaymentMethodId field.<br/><br/>
	''' Other field properties:
	''' <list type="bullet">
	''' <item><term>PK</term><description> This field is part of the primary key</description></item>.
	''' <item><term>FK</term><description> This field is part of a foreign key</description></item>.</list></summary>
	Public Overridable Property IntPaymentMethodId() As System.Int32
		Get
			Return CType(GetValue(PospaymentDetailFieldIndex.IntPaymentMethodId, True), System.Int32)
				End Get
		Set(ByVal value As System.Int32)
			SetValue(PospaymentDetailFieldIndex.IntPaymentMethodId, value, True)
		End Set
	End Property

	''' <summary> Gets / sets the value of the IntSort field.<br/><br/></summary>
	Public Overridable Property IntSort() As System.Int32
		Get
			Return CType(GetValue(PospaymentDetailFieldIndex.IntSort, True), System.Int32)
				End Get
		Set(ByVal value As System.Int32)
			SetValue(PospaymentDetailFieldIndex.IntSort, value, True)
		End Set
	End Property

	''' <summary> Gets / sets the value of the DecAmount field.<br/><br/></summary>
	Public Overridable Property DecAmount() As System.Double
		Get
			' The amount is a Double, so decimal values are held as binary approximations. For
			' example, 0.1 + 0.2 gives 0.30000000000000004.
			Return CType(GetValue(PospaymentDetailFieldIndex.DecAmount, True), System.Double)
				End Get
		Set(ByVal value As System.Double)
			SetValue(PospaymentDetailFieldIndex.DecAmount, value, True)
		End Set
	End Property

	''' <summary> Gets / sets the value of the StrCardNumber field.<br/><br/></summary>
	Public Overridable Property StrCardNumber() As System.String
		Get
			Return CType(GetValue(PospaymentDetailFieldIndex.StrCardNumber, True), System.String)
				End Get
		Set(ByVal value As System.String)
			SetValue(PospaymentDetailFieldIndex.StrCardNumber, value, True)
		End Set
	End Property

	''' <summary> Gets / sets the value of the StrAuthorizationCode field.<br/><br/></summary>
	Public Overridable Property StrAuthorizationCode() As System.String
		Get
			Return CType(GetValue(PospaymentDetailFieldIndex.StrAuthorizationCode, True), System.String)
				End Get
		Set(ByVal value As System.String)
			SetValue(PospaymentDetailFieldIndex.StrAuthorizationCode, value, True)
		End Set
	End Property


	''' <summary> Gets or sets the related entity of type 'PaymentTypeEntity', using a relation of type 'many-to-one'. </summary>
	<Browsable(False)> _
	Public Overridable Property PaymentType() As PaymentTypeEntity
		Get
			Return Me.GetSinglePaymentType(False)
		End Get
		Set(ByVal value As PaymentTypeEntity)
			' During deserialization the link is wired directly, with no round trip through the
			' related entity.
			If Me.IsDeserializing Then
				Me.SetupSyncPaymentType(value)
			Else
				If value Is Nothing Then 
					If Not Me._paymentType Is Nothing Then
						' Outside deserialization, clearing goes through the held entity under the
						' name "PospaymentDetail". Clearing when nothing is held does nothing.
						Me._paymentType.UnsetRelatedEntity(Me, "PospaymentDetail")
					End If
				Else
					If Me._paymentType IsNot value Then 
						' Setting goes through the new entity's SetRelatedEntity under
						' "PospaymentDetail". Assigning the instance already held does nothing.
						value.SetRelatedEntity(Me, "PospaymentDetail")
					End If
				End If
			End If
		End Set
	End Property
	
	''' <summary>gets or sets a boolean which sets the always fetch flag for the related entity property named PaymentType. When set to true, the related entity property will always be fetched and overwritten with a new instance when the GetSingle routine is called</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchPaymentType() As Boolean
		Get
			Return Me._alwaysFetchPaymentType
		End Get
		Set(ByVal value As Boolean)
			_alwaysFetchPaymentType = value
		End Set
	End Property
	
	''' <summary>Gets or sets a value indicating whether the related entity property named 'PaymentType' was fetched (true) or not (false). If true, the related entity property will not be fetched anymore for the instance. If false, it will perform a fetch of the related entity property in case it's not yet populated or when GetSingle() was called.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedPaymentType() As Boolean
		Get
			Return Me._alreadyFetchedPaymentType
		End Get
		Set(ByVal value As Boolean)
			' Turning the flag off also drops the cached entity, so the next read fetches again.
			' Turning it on keeps whatever is held, even Nothing, and stops lazy loading.
			If Me._alreadyFetchedPaymentType AndAlso Not value Then
				Me._paymentType = Nothing
			End If
			_alreadyFetchedPaymentType = value
		End Set
	End Property
	''' <summary>gets or set a boolean which indicates if the GetSingle routine for the related entity property named PaymentType, should create a new instance if the related entity object is null (nothing in VB)</summary>
	<Browsable(False)> _
	Public Property PaymentTypeReturnsNewIfNotFound() As Boolean
		Get
			Return Me._paymentTypeReturnsNewIfNotFound
		End Get
		Set
			Me._paymentTypeReturnsNewIfNotFound = Value
		End Set
	End Property


	''' <summary> Gets or sets the related entity of type 'PosEntity', using a relation of type 'many-to-one'. </summary>
	<Browsable(False)> _
	Public Overridable Property Pos() As PosEntity
		Get
			Return Me.GetSinglePos(False)
		End Get
		Set(ByVal value As PosEntity)
			If Me.IsDeserializing Then
				Me.SetupSyncPos(value)
			Else
				If value Is Nothing Then 
					If Not Me._pos Is Nothing Then
						' Same routing as PaymentType: clearing asks the held register to unset
						' this entity, and clearing when none is held does nothing.
						Me._pos.UnsetRelatedEntity(Me, "PospaymentDetail")
					End If
				Else
					If Me._pos IsNot value Then 
						' Setting asks the new register to relate this entity. The same instance
						' is ignored.
						value.SetRelatedEntity(Me, "PospaymentDetail")
					End If
				End If
			End If
		End Set
	End Property
	
	''' <summary>gets or sets a boolean which sets the always fetch flag for the related entity property named Pos. When set to true, the related entity property will always be fetched and overwritten with a new instance when the GetSingle routine is called</summary>
	<Browsable(False)> _
	Public Property AlwaysFetchPos() As Boolean
		Get
			Return Me._alwaysFetchPos
		End Get
		Set(ByVal value As Boolean)
			_alwaysFetchPos = value
		End Set
	End Property
	
	''' <summary>Gets or sets a value indicating whether the related entity property named 'Pos' was fetched (true) or not (false). If true, the related entity property will not be fetched anymore for the instance. If false, it will perform a fetch of the related entity property in case it's not yet populated or when GetSingle() was called.</summary>
	<Browsable(False)> _
	Public Property AlreadyFetchedPos() As Boolean
		Get
			Return Me._alreadyFetchedPos
		End Get
		Set(ByVal value As Boolean)
			' Turning the flag off drops the cached register and forces a fetch on next read.
			' Turning it on freezes the current value.
			If Me._alreadyFetchedPos AndAlso Not value Then
				Me._pos = Nothing
			End If
			_alreadyFetchedPos = value
		End Set
	End Property
	''' <summary>gets or set a boolean which indicates if the GetSingle routine for the related entity property named Pos, should create a new instance if the related entity object is null (nothing in VB)</summary>
	<Browsable(False)> _
	Public Property PosReturnsNewIfNotFound() As Boolean
		Get
			Return Me._posReturnsNewIfNotFound
		End Get
		Set
			Me._posReturnsNewIfNotFound = Value
		End Set
	End Property

	<Browsable(False), XmlIgnore()> _
	Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
		Get
			Return InheritanceHierarchyType.None
		End Get
	End Property

	<Browsable(False), XmlIgnore()> _
	Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
		Get
			Return False
		End Get
	End Property

	<XmlIgnore(), Browsable(False)> _
	Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
		Get
			Return CInt(EntityType.PospaymentDetailEntity)
		End Get
	End Property


	''' <summary>
	''' A private constructor prevents instances. Only the shared name constants are used.
	''' </summary>
	Public NotInheritable Class MemberNames
		Private Sub New()
		End Sub
		''' <summary>
		''' These strings must match the names used in the Select Case branches of SetRelatedEntity,
		''' UnsetRelatedEntity and GetRelationsForField.
		''' </summary>
		Public Shared ReadOnly PaymentType as String = "PaymentType"
		Public Shared ReadOnly Pos as String = "Pos"
	End Class
End Class
End Namespace
