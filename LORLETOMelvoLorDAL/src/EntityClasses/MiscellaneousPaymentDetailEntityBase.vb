Option Strict On
Option Explicit On

Imports System
Imports System.Collections
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the basic version of a persistent Entity, which is not in an inheritance hierarchy.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class MiscellaneousPaymentDetailEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' For each relation, AlwaysFetch refetches on every read, AlreadyFetched suppresses
		''' further lazy loads, and ReturnsNewIfNotFound chooses an empty entity over Nothing when
		''' no row matches.
		''' </summary>
		Private WithEvents _miscellaneousExpense As MiscellaneousExpenseEntity
		Private _alwaysFetchMiscellaneousExpense, _alreadyFetchedMiscellaneousExpense, _miscellaneousExpenseReturnsNewIfNotFound As Boolean
		Private WithEvents _miscellaneousPayment As MiscellaneousPaymentEntity
		Private _alwaysFetchMiscellaneousPayment, _alreadyFetchedMiscellaneousPayment, _miscellaneousPaymentReturnsNewIfNotFound As Boolean

		''' <summary>
		''' Built once by the shared constructor and shared by every instance. The entity-level
		''' dictionary starts empty.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary>
		''' Builds an empty new entity without touching storage.
		''' </summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub


		''' <summary>CTor</summary>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32)
			' The constructor runs the fetch itself. A missing row does not throw but leaves IsNew
			' True.
			InitClassFetch(strMiscellaneousPaymentId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strMiscellaneousPaymentId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator)
			InitClassFetch(strMiscellaneousPaymentId, intLineNo, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			_miscellaneousExpense = CType(info.GetValue("_miscellaneousExpense", GetType(MiscellaneousExpenseEntity)), MiscellaneousExpenseEntity)
			' The AfterSave handler is attached only when a related entity was stored. A Nothing
			' written for an entity marked for deletion leaves nothing to hook.
			If (Not _miscellaneousExpense Is Nothing) Then
				AddHandler _miscellaneousExpense.AfterSave, AddressOf OnEntityAfterSave
			End If
			_miscellaneousExpenseReturnsNewIfNotFound = info.GetBoolean("_miscellaneousExpenseReturnsNewIfNotFound")
			_alwaysFetchMiscellaneousExpense = info.GetBoolean("_alwaysFetchMiscellaneousExpense")
			_alreadyFetchedMiscellaneousExpense = info.GetBoolean("_alreadyFetchedMiscellaneousExpense")

			_miscellaneousPayment = CType(info.GetValue("_miscellaneousPayment", GetType(MiscellaneousPaymentEntity)), MiscellaneousPaymentEntity)
			If (Not _miscellaneousPayment Is Nothing) Then
				AddHandler _miscellaneousPayment.AfterSave, AddressOf OnEntityAfterSave
			End If
			_miscellaneousPaymentReturnsNewIfNotFound = info.GetBoolean("_miscellaneousPaymentReturnsNewIfNotFound")
			_alwaysFetchMiscellaneousPayment = info.GetBoolean("_alwaysFetchMiscellaneousPayment")
			_alreadyFetchedMiscellaneousPayment = info.GetBoolean("_alreadyFetchedMiscellaneousPayment")

			' Runs only after both relation members and all their flags have been restored.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Performs the desync setup when a FK field is changed. Used internally for keeping the relations in sync, when a related entity is dirty / property was set.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed foreign key makes the held related entity stale. It is detached with the
			' related side signalled and resetFKFields False, so the value just set stays in
			' place. The fetched flag is cleared so the next read loads the entity for the new
			' key.
			Select Case CType(fieldIndex, MiscellaneousPaymentDetailFieldIndex)
				Case MiscellaneousPaymentDetailFieldIndex.StrMiscellaneousPaymentId
					DesetupSyncMiscellaneousPayment(True, False)
					_alreadyFetchedMiscellaneousPayment = False
				Case MiscellaneousPaymentDetailFieldIndex.StrMiscellaneousExpenseId
					DesetupSyncMiscellaneousExpense(True, False)
					_alreadyFetchedMiscellaneousExpense = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary> Does some post-xml-deserialization action.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After XML reading, a related entity present in the XML counts as fetched, so the
			' getter does not lazy-load over it. An absent one is loaded on first read.
			_alreadyFetchedMiscellaneousExpense = (Not (_miscellaneousExpense Is Nothing))
			_alreadyFetchedMiscellaneousPayment = (Not (_miscellaneousPayment Is Nothing))
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			' An unknown field name yields an empty collection rather than an error.
			Select Case fieldName
				Case "MiscellaneousExpense"
					toReturn.Add(Relations.MiscellaneousExpenseEntityUsingStrMiscellaneousExpenseId)
				Case "MiscellaneousPayment"
					toReturn.Add(Relations.MiscellaneousPaymentEntityUsingStrMiscellaneousPaymentId)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary> Implements the GetObjectData function of the ISerializable interface, it's GetObjectData() and sets it to serializable fields of this object</summary>
		''' <param name="info">The SerializationInfo to write the values to.</param>
		''' <param name="context">The streaming context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim disposableEntity As IEntity
			Dim disposableEntityCollection As IEntityCollection = Nothing
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END
			disposableEntity = Nothing
			disposableEntity = Nothing
			' A related entity is written only when this entity is not marked for deletion;
			' otherwise Nothing is stored under the key. The three flags are always written.
			If (Not Me.MarkedForDeletion) Then
				disposableEntity = _miscellaneousExpense
			End If
			' These key names must match the ones read back in the deserialization constructor.
			info.AddValue("_miscellaneousExpense", disposableEntity)
			info.AddValue("_miscellaneousExpenseReturnsNewIfNotFound", _miscellaneousExpenseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchMiscellaneousExpense", _alwaysFetchMiscellaneousExpense)
			info.AddValue("_alreadyFetchedMiscellaneousExpense", _alreadyFetchedMiscellaneousExpense)
			disposableEntity = Nothing
			If (Not Me.MarkedForDeletion) Then
				disposableEntity = _miscellaneousPayment
			End If
			info.AddValue("_miscellaneousPayment", disposableEntity)
			info.AddValue("_miscellaneousPaymentReturnsNewIfNotFound", _miscellaneousPaymentReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchMiscellaneousPayment", _alwaysFetchMiscellaneousPayment)
			info.AddValue("_alreadyFetchedMiscellaneousPayment", _alreadyFetchedMiscellaneousPayment)

			MyBase.GetObjectData(info, context)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Sets an IEntity related entity property to the entity specified. Used by prefetch path logic.</summary>
		''' <param name="propertyName">the name of the property to set</param>
		''' <param name="entity">entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			Select Case propertyName
				Case "MiscellaneousExpense"
					' The flag is set before the assignment so that any sync setup done during it
					' sees the relation as fetched, because SetupSyncMiscellaneousExpense passes
					' this flag on.
					_alreadyFetchedMiscellaneousExpense = True
					Me.MiscellaneousExpense = CType(entity, MiscellaneousExpenseEntity)
				Case "MiscellaneousPayment"
					' Set before the assignment for the same reason as the expense case:
					' SetupSyncMiscellaneousPayment passes this flag on.
					_alreadyFetchedMiscellaneousPayment = True
					Me.MiscellaneousPayment = CType(entity, MiscellaneousPaymentEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "MiscellaneousExpense"
					SetupSyncMiscellaneousExpense(relatedEntity)
				Case "MiscellaneousPayment"
					SetupSyncMiscellaneousPayment(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property to NULL, to remove the relation. Used by prefetch path logic.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "MiscellaneousExpense"
					' Detaches without signalling the related entity back and resets the foreign
					' key field.
					DesetupSyncMiscellaneousExpense(False, True)
				Case "MiscellaneousPayment"
					DesetupSyncMiscellaneousPayment(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entity instances which have to be saved prior to this entity instance.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always returns an empty list.
			Dim toReturn As New List(Of IEntity)()

			Return toReturn
		End Function

		''' <summary>Gets a list of all entity instances which this entity depends on.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Lists only the two many-to-one references that are currently held. Relations not yet
			' loaded are not fetched to build this list.
			Dim toReturn As New List(Of IEntity)()
			If (_miscellaneousExpense IsNot Nothing) Then
				toReturn.Add(_miscellaneousExpense)
			End If
			If (_miscellaneousPayment IsNot Nothing) Then
				toReturn.Add(_miscellaneousPayment)
			End If

			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collection instances which are members of this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' Always returns an empty list; this entity holds no entity collections.
			Dim toReturn As New List(Of IEntityCollection)()

			Return toReturn
		End Function


		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32) As Boolean
			Return FetchUsingPK(strMiscellaneousPaymentId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strMiscellaneousPaymentId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key. The Context instance will be passed to the fetch.</summary>
		''' <param name="contextToUse">The Context instance to use for this fetch.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strMiscellaneousPaymentId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		Public Function FetchUsingPK(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strMiscellaneousPaymentId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage using the primary key values of the current fields.</summary>
		''' <returns>True if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the current values of the key properties, so a key changed in memory is the one
			' fetched.
			Return Fetch(Me.StrMiscellaneousPaymentId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests original value of the field of the instance for null. Not usable for fields which aren't mapped onto a database field.</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As MiscellaneousPaymentDetailFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests current value of the field of the instance for null. Not usable for fields which aren't mapped onto a database field.</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As MiscellaneousPaymentDetailFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Returns all the relations the EntityType specified has.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New MiscellaneousPaymentDetailRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'MiscellaneousExpenseEntity'.</summary>
		Public Overridable Function GetSingleMiscellaneousExpense() As MiscellaneousExpenseEntity
			Return GetSingleMiscellaneousExpense(False)
		End Function


		''' <summary>Retrieves the related entity of type 'MiscellaneousExpenseEntity'. If force fetch is requested, it will discard any previously loaded version of the related entity and will always fetch the entity from the persistent storage.</summary>
		Public Overridable Function GetSingleMiscellaneousExpense(ByVal forceFetch As Boolean) As MiscellaneousExpenseEntity
			' A load is tried only when the relation is not yet marked fetched, a forced fetch is
			' requested, or AlwaysFetch is set. It is never tried while this entity is
			' serializing, deserializing or in design mode, so reading the property from those
			' paths does not query storage.
			If ((Not _alreadyFetchedMiscellaneousExpense) Or forceFetch Or _alwaysFetchMiscellaneousExpense) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldLazyLoad As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.MiscellaneousExpenseEntityUsingStrMiscellaneousExpenseId)
				Dim newEntity As MiscellaneousExpenseEntity = New MiscellaneousExpenseEntity()
				' The placeholder joins this entity's transaction so its fetch runs inside it. It
				' is taken out again below when nothing was fetched, so an unfetched object does
				' not stay enlisted.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If shouldLazyLoad Then
					fetchResult = newEntity.FetchUsingPK(Me.StrMiscellaneousExpenseId)
				End If
				If fetchResult Then
					' With an active context, the fetched object is swapped for the instance the
					' context returns for it, and that instance is the one stored in the relation.
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.[Get](newEntity), MiscellaneousExpenseEntity)
					End If
					Me.MiscellaneousExpense = newEntity
				ElseIf _miscellaneousExpenseReturnsNewIfNotFound Then
					' When lazy loading was skipped, a reference already held is kept, and the
					' empty placeholder is assigned only if none exists. When a load was tried and
					' found nothing, the placeholder replaces whatever was held.
					If shouldLazyLoad OrElse (Not shouldLazyLoad AndAlso _miscellaneousExpense Is Nothing) Then
						Me.MiscellaneousExpense = newEntity
					End If
				Else
					Me.MiscellaneousExpense = Nothing
				End If
				' The flag follows the fetch result, not the reference. An empty placeholder from
				' the not-found branch leaves it False, so the next read tries storage again.
				_alreadyFetchedMiscellaneousExpense = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _miscellaneousExpense
		End Function

		''' <summary>Retrieves the related entity of type 'MiscellaneousPaymentEntity'.</summary>
		Public Overridable Function GetSingleMiscellaneousPayment() As MiscellaneousPaymentEntity
			Return GetSingleMiscellaneousPayment(False)
		End Function


		''' <summary>Retrieves the related entity of type 'MiscellaneousPaymentEntity'. If force fetch is requested, it will discard any previously loaded version of the related entity and will always fetch the entity from the persistent storage.</summary>
		Public Overridable Function GetSingleMiscellaneousPayment(ByVal forceFetch As Boolean) As MiscellaneousPaymentEntity
			If ((Not _alreadyFetchedMiscellaneousPayment) Or forceFetch Or _alwaysFetchMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldLazyLoad As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.MiscellaneousPaymentEntityUsingStrMiscellaneousPaymentId)
				Dim newEntity As MiscellaneousPaymentEntity = New MiscellaneousPaymentEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If shouldLazyLoad Then
					fetchResult = newEntity.FetchUsingPK(Me.StrMiscellaneousPaymentId)
				End If
				If fetchResult Then
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.[Get](newEntity), MiscellaneousPaymentEntity)
					End If
					Me.MiscellaneousPayment = newEntity
				ElseIf _miscellaneousPaymentReturnsNewIfNotFound Then
					If shouldLazyLoad OrElse (Not shouldLazyLoad AndAlso _miscellaneousPayment Is Nothing) Then
						Me.MiscellaneousPayment = newEntity
					End If
				Else
					Me.MiscellaneousPayment = Nothing
				End If
				' The flag follows the fetch result, so a placeholder payment does not count as
				' fetched and the next read tries again.
				_alreadyFetchedMiscellaneousPayment = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _miscellaneousPayment
		End Function

		Protected Overrides Sub AddInternalsToContext()
			If Not (_miscellaneousExpense Is Nothing) Then
				_miscellaneousExpense.ActiveContext = Me.ActiveContext
			End If
			If Not (_miscellaneousPayment Is Nothing) Then
				_miscellaneousPayment.ActiveContext = Me.ActiveContext
			End If
		End Sub

		Protected Overrides Function InsertEntity() As Boolean
			' A new DAO is created on each call, and the entity's current Transaction is passed
			' through to it.
			Dim imd As MiscellaneousPaymentDetailDAO = CType(Me.CreateDAOInstance(), MiscellaneousPaymentDetailDAO)
			Return imd.AddNew(Fields, Transaction)
		End Function

		Protected Overrides Function UpdateEntity() As Boolean
			Dim imd As MiscellaneousPaymentDetailDAO = CType(Me.CreateDAOInstance(), MiscellaneousPaymentDetailDAO)
			Return imd.UpdateExisting(Fields, Transaction)
		End Function

		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim imd As MiscellaneousPaymentDetailDAO = CType(Me.CreateDAOInstance(), MiscellaneousPaymentDetailDAO)
			' The restriction predicate is passed to the DAO together with the fields and the
			' transaction.
			Return imd.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			Fields = CreateFields()
			' A new entity created here has default field values and no related entities loaded.
			IsNew = True
			Validator = validatorToUse


			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

		''' <summary>Creates the Fields object for this type.</summary>
		''' <remarks>Used by InitClassEmpty to initialize the Fields member.</remarks>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousPaymentDetailEntity)
		End Function

		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new ITypeDefaultValue instance which is used to by the entity to retrieve default values for fields of a certain type.</summary>
		''' <returns>ITypeDefaultValue implementation to use in this entity.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all the attached related data to this entity in a dictionary, with as key the relation name and as value the related data.</summary>
		''' <remarks>This method is type specific, it has to be re-implemented in derived classes</remarks>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("MiscellaneousExpense", _miscellaneousExpense)
			toReturn.Add("MiscellaneousPayment", _miscellaneousPayment)
			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in values.</summary>
		Protected Overridable Sub InitClassFetch(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator

			InitClassMembers()
			' Fields must exist before Fetch writes the key values into them.
			Me.Fields = CreateFields()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END

			Dim wasSuccesful As Boolean = Fetch(strMiscellaneousPaymentId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' When no row matched, the instance stays new and keeps the key values that Fetch
			' wrote into its fields.
			IsNew = (wasSuccesful=False)


			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_miscellaneousExpense = Nothing
			' Both relations start with ReturnsNewIfNotFound True. Until that flag is cleared, the
			' getters return an empty new entity instead of Nothing when no row matches.
			_miscellaneousExpenseReturnsNewIfNotFound = True
			_alwaysFetchMiscellaneousExpense = False
			_alreadyFetchedMiscellaneousExpense = False
			_miscellaneousPayment = Nothing
			_miscellaneousPaymentReturnsNewIfNotFound = True
			_alwaysFetchMiscellaneousPayment = False
			_alreadyFetchedMiscellaneousPayment = False


			' Runs after the defaults above are set, so any values it assigns to these members are
			' not overwritten by them.
			PerformDependencyInjection()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitClassMembersComplete()
		End Sub

		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each of the eight mapped fields gets its own empty dictionary, keyed by property
			' name.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMiscellaneousPaymentId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMiscellaneousExpenseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDetail", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _miscellaneousExpense</summary>
		Private Sub DesetupSyncMiscellaneousExpense(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			PerformDesetupSyncRelatedEntity(_miscellaneousExpense, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnMiscellaneousExpensePropertyChanged), "MiscellaneousExpense", Relations.MiscellaneousExpenseEntityUsingStrMiscellaneousExpenseId, True, signalRelatedEntity, "MiscellaneousPaymentDetail", resetFKFields, New Integer() { CInt(MiscellaneousPaymentDetailFieldIndex.StrMiscellaneousExpenseId) })
			_miscellaneousExpense = Nothing
		End Sub

		''' <summary>setups the sync logic for member _miscellaneousExpense</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncMiscellaneousExpense(ByVal relatedEntity As IEntity)
			' Assigning the instance already held is a no-op. The old entity must be detached
			' before the field is overwritten, because DesetupSyncMiscellaneousExpense clears the
			' field when it finishes.
			If _miscellaneousExpense IsNot relatedEntity Then
				DesetupSyncMiscellaneousExpense(True, True)
				_miscellaneousExpense = CType(relatedEntity, MiscellaneousExpenseEntity)
				PerformSetupSyncRelatedEntity(_miscellaneousExpense, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnMiscellaneousExpensePropertyChanged), "MiscellaneousExpense", Relations.MiscellaneousExpenseEntityUsingStrMiscellaneousExpenseId, True, _alreadyFetchedMiscellaneousExpense, New String() { })
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnMiscellaneousExpensePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub
		''' <summary>Removes the sync logic for member _miscellaneousPayment</summary>
		Private Sub DesetupSyncMiscellaneousPayment(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			PerformDesetupSyncRelatedEntity(_miscellaneousPayment, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnMiscellaneousPaymentPropertyChanged), "MiscellaneousPayment", Relations.MiscellaneousPaymentEntityUsingStrMiscellaneousPaymentId, True, signalRelatedEntity, "MiscellaneousPaymentDetail", resetFKFields, New Integer() { CInt(MiscellaneousPaymentDetailFieldIndex.StrMiscellaneousPaymentId) })
			_miscellaneousPayment = Nothing
		End Sub

		''' <summary>setups the sync logic for member _miscellaneousPayment</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncMiscellaneousPayment(ByVal relatedEntity As IEntity)
			' The old payment is detached first because DesetupSyncMiscellaneousPayment clears the
			' field; the same instance is a no-op.
			If _miscellaneousPayment IsNot relatedEntity Then
				DesetupSyncMiscellaneousPayment(True, True)
				_miscellaneousPayment = CType(relatedEntity, MiscellaneousPaymentEntity)
				PerformSetupSyncRelatedEntity(_miscellaneousPayment, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnMiscellaneousPaymentPropertyChanged), "MiscellaneousPayment", Relations.MiscellaneousPaymentEntityUsingStrMiscellaneousPaymentId, True, _alreadyFetchedMiscellaneousPayment, New String() { })
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnMiscellaneousPaymentPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Private Fetch method. Do not use. Use one of the other Fetch methods instead.</summary>
		Private Function Fetch(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Try
				OnFetch()


				Dim dao As IDao = CreateDAOInstance()

				' Indices 1 and 2 are the same field positions the StrMiscellaneousPaymentId and
				' IntLineNo properties use. The key values are written straight into the fields
				' before the DAO reads this entity to fetch it.
				Fields(1).ForcedCurrentValueWrite(strMiscellaneousPaymentId)
				Fields(2).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row does not throw. The fields just do not reach the Fetched state,
				' False is returned, and the requested key values stay in the fields.
				toReturn = (Me.Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates a new DAO instance so code further up the inheritance hierarchy can use it to persist the entity.</summary>
		''' <returns>A new DAO instance suitable for this entity.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateMiscellaneousPaymentDetailDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>factory to create new, related entities</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New MiscellaneousPaymentDetailEntityFactory()
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary> The CustomProperties for this entity type</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
#End Region

		''' <summary> Creates a new relations object.</summary>
		Public Shared ReadOnly Property Relations() As MiscellaneousPaymentDetailRelations
			Get
				' A new relations object is built on every access.
				Return New MiscellaneousPaymentDetailRelations()
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement, with path step of this entity to related entity MiscellaneousExpense</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousExpense() As IPrefetchPathElement
			Get
				' The relation is taken as item 0 of GetRelationsForField, which relies on the
				' "MiscellaneousExpense" case adding a relation. The first entity type is the one
				' LLBLGenProEntityTypeValue returns.
				Return New PrefetchPathElement(New MiscellaneousExpenseCollection(), CType(GetRelationsForField("MiscellaneousExpense")(0), IEntityRelation), CInt(EntityType.MiscellaneousPaymentDetailEntity), CInt(EntityType.MiscellaneousExpenseEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousExpense", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement, with path step of this entity to related entity MiscellaneousPayment</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousPayment() As IPrefetchPathElement
			Get
				' Item 0 relies on the "MiscellaneousPayment" case of GetRelationsForField adding
				' a relation. The first entity type is the one LLBLGenProEntityTypeValue returns.
				Return New PrefetchPathElement(New MiscellaneousPaymentCollection(), CType(GetRelationsForField("MiscellaneousPayment")(0), IEntityRelation), CInt(EntityType.MiscellaneousPaymentDetailEntity), CInt(EntityType.MiscellaneousPaymentEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "MiscellaneousPaymentDetailEntity"
			End Get
		End Property
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		<XmlIgnoreAttribute(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
		''' <summary>The CntId property of the Entity MiscellaneousPaymentDetail<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Read-only, with no setter. The indices 0 to 7 in these properties must agree
				' with the positions Fetch writes through Fields(1) and Fields(2).
				Return CType(MyBase.GetValue(0, True), System.Int32)
			End Get
		End Property
		''' <summary>The StrMiscellaneousPaymentId property of the Entity MiscellaneousPaymentDetail<br/><br/></summary>
		Public Overridable Property StrMiscellaneousPaymentId() As String
			Get
				Return CType(MyBase.GetValue(1, True), System.String)
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(1, value, True)
			End Set
		End Property
		''' <summary>The IntLineNo property of the Entity MiscellaneousPaymentDetail<br/><br/></summary>
		Public Overridable Property IntLineNo() As Integer
			Get
				Return CType(MyBase.GetValue(2, True), System.Int32)
			End Get
			Set(ByVal value As Integer)
				MyBase.SetValue(2, value, True)
			End Set
		End Property
		''' <summary>The StrMiscellaneousExpenseId property of the Entity MiscellaneousPaymentDetail<br/><br/></summary>
		Public Overridable Property StrMiscellaneousExpenseId() As String
			Get
				Return CType(MyBase.GetValue(3, True), System.String)
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(3, value, True)
			End Set
		End Property
		''' <summary>The IntSort property of the Entity MiscellaneousPaymentDetail<br/><br/></summary>
		Public Overridable Property IntSort() As Integer
			Get
				Return CType(MyBase.GetValue(4, True), System.Int32)
			End Get
			Set(ByVal value As Integer)
				MyBase.SetValue(4, value, True)
			End Set
		End Property
		''' <summary>The StrDetail property of the Entity MiscellaneousPaymentDetail<br/><br/></summary>
		Public Overridable Property StrDetail() As String
			Get
				Return CType(MyBase.GetValue(5, True), System.String)
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(5, value, True)
			End Set
		End Property
		''' <summary>The DecAmount property of the Entity MiscellaneousPaymentDetail<br/><br/></summary>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CType(MyBase.GetValue(6, True), System.Double)
			End Get
			Set(ByVal value As Double)
				MyBase.SetValue(6, value, True)
			End Set
		End Property
		''' <summary>The DecAmountRate property of the Entity MiscellaneousPaymentDetail<br/><br/></summary>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				Return CType(MyBase.GetValue(7, True), System.Double)
			End Get
			Set(ByVal value As Double)
				MyBase.SetValue(7, value, True)
			End Set
		End Property

		<Browsable(False)> _
		Public Overridable Property MiscellaneousExpense() As MiscellaneousExpenseEntity
			Get
				Return GetSingleMiscellaneousExpense(False)
			End Get
			Set(ByVal value As MiscellaneousExpenseEntity)
				' During deserialization the reference is wired directly. Otherwise the field is
				' not written here; the change is handed to the related entity's SetRelatedEntity
				' or UnsetRelatedEntity with this entity and the name
				' "MiscellaneousPaymentDetail". Assigning the instance already held, or Nothing
				' when none is held, does nothing.
				If Me.IsDeserializing Then
					SetupSyncMiscellaneousExpense(value)
				Else
					If value Is Nothing Then
						If _miscellaneousExpense IsNot Nothing Then
							_miscellaneousExpense.UnsetRelatedEntity(Me, "MiscellaneousPaymentDetail")
						End If
					Else
						If _miscellaneousExpense IsNot value Then
							value.SetRelatedEntity(Me, "MiscellaneousPaymentDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets a value which determines whether the related entity of type 'MiscellaneousExpense' will always be fetched / refetched from the persistent storage, also when it's already loaded.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousExpense() As Boolean
			Get
				Return _alwaysFetchMiscellaneousExpense
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchMiscellaneousExpense = value
			End Set
		End Property

		''' <summary>Gets / sets a value which determines whether the related entity of type 'MiscellaneousExpense' was already fetched/set.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousExpense() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousExpense
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False also drops the held reference, so the next
				' read fetches again. Setting it to True loads nothing.
				If _alreadyFetchedMiscellaneousExpense AndAlso Not value Then
					Me._miscellaneousExpense = Nothing
				End If
				_alreadyFetchedMiscellaneousExpense = value
			End Set
		End Property

		''' <summary>Gets / sets a value which determines whether GetSingleMiscellaneousExpense will return a new object if no related entity is found. If true, a new object is always returned, if false, Nothing is returned.</summary>
		<Browsable(False)> _
		Public Property MiscellaneousExpenseReturnsNewIfNotFound() As Boolean
			Get
				Return _miscellaneousExpenseReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_miscellaneousExpenseReturnsNewIfNotFound = value
			End Set
		End Property

		<Browsable(False)> _
		Public Overridable Property MiscellaneousPayment() As MiscellaneousPaymentEntity
			Get
				Return GetSingleMiscellaneousPayment(False)
			End Get
			Set(ByVal value As MiscellaneousPaymentEntity)
				' The same rules as the MiscellaneousExpense setter apply: direct wiring while
				' deserializing, otherwise the change goes through the payment entity, and no-ops
				' for the same instance or Nothing over Nothing.
				If Me.IsDeserializing Then
					SetupSyncMiscellaneousPayment(value)
				Else
					If value Is Nothing Then
						If _miscellaneousPayment IsNot Nothing Then
							_miscellaneousPayment.UnsetRelatedEntity(Me, "MiscellaneousPaymentDetail")
						End If
					Else
						If _miscellaneousPayment IsNot value Then
							value.SetRelatedEntity(Me, "MiscellaneousPaymentDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets a value which determines whether the related entity of type 'MiscellaneousPayment' will always be fetched / refetched from the persistent storage, also when it's already loaded.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchMiscellaneousPayment
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>Gets / sets a value which determines whether the related entity of type 'MiscellaneousPayment' was already fetched/set.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousPayment
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag drops the held payment so the next read fetches again.
				If _alreadyFetchedMiscellaneousPayment AndAlso Not value Then
					Me._miscellaneousPayment = Nothing
				End If
				_alreadyFetchedMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>Gets / sets a value which determines whether GetSingleMiscellaneousPayment will return a new object if no related entity is found. If true, a new object is always returned, if false, Nothing is returned.</summary>
		<Browsable(False)> _
		Public Property MiscellaneousPaymentReturnsNewIfNotFound() As Boolean
			Get
				Return _miscellaneousPaymentReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_miscellaneousPaymentReturnsNewIfNotFound = value
			End Set
		End Property


		<XmlIgnoreAttribute(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property
		<Browsable(False), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.MiscellaneousPaymentDetailEntity)
			End Get
		End Property

		''' <summary>Member names class, which is nested in this class. Used for type-safe databinding in Windows Forms</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name MiscellaneousExpense</summary>
			Public Shared ReadOnly MiscellaneousExpense As String = "MiscellaneousExpense"
			''' <summary>Member name MiscellaneousPayment</summary>
			Public Shared ReadOnly MiscellaneousPayment As String = "MiscellaneousPayment"

			''' <summary>Private CTor, not usable.</summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
