Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses
	''' <summary>Base class for the PaymentVoucherDetailEntity class.</summary>
	<Serializable()> _
	Public MustInherit Class PaymentVoucherDetailEntityBase
		Inherits CommonEntityBase

		Private WithEvents _account As AccountEntity
		Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean
		Private WithEvents _paymentVoucher As PaymentVoucherEntity
		Private _alwaysFetchPaymentVoucher, _alreadyFetchedPaymentVoucher, _paymentVoucherReturnsNewIfNotFound As Boolean

		''' <summary>
		''' Shared by all instances of the type.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Property Declarations"
		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Account</summary>
			Public Shared ReadOnly Account As String = "Account"
			''' <summary>Member name PaymentVoucher</summary>
			Public Shared ReadOnly PaymentVoucher As String = "PaymentVoucher"

			''' <summary>
			''' The private constructor means the class only holds shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region

		''' <summary>CustomPropertyHashtable singleton implementation. Effectively resets the property hashatbles when called.</summary>
		Shared Sub New()
			' Runs once, before the type is first used, so the shared dictionaries exist before
			' any instance reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strPaymentVoucherId">FK value</param>
		''' <param name="intLineNo">PK value</param>
		Public Sub New(ByVal strPaymentVoucherId As String, ByVal intLineNo As Integer)
			Me.InitClassFetch(strPaymentVoucherId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strPaymentVoucherId">FK value</param>
		''' <param name="intLineNo">PK value</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strPaymentVoucherId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strPaymentVoucherId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strPaymentVoucherId">FK value</param>
		''' <param name="intLineNo">PK value</param>
		''' <param name="validator">The custom validator object for this PaymentVoucherDetailEntity</param>
		Public Sub New(ByVal strPaymentVoucherId As String, ByVal intLineNo As Integer, ByVal validator As IValidator)
			Me.InitClassFetch(strPaymentVoucherId, intLineNo, validator, Nothing)
		End Sub

		''' <summary>Protected constructor for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Related entities are restored before FixupDeserialization so the fixup sees them.
			' The keys read here must match those written in GetObjectData.
			Me._account = DirectCast(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			If (Not Me._account Is Nothing) Then

				' Event subscriptions are not part of the serialized data, so the AfterSave
				' handler is attached again to a restored Account.
				AddHandler Me._account.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			Me._alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			Me._alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			Me._paymentVoucher = DirectCast(info.GetValue("_paymentVoucher", GetType(PaymentVoucherEntity)), PaymentVoucherEntity)
			If (Not Me._paymentVoucher Is Nothing) Then

				' As for Account, the AfterSave handler is attached again to a restored voucher.
				AddHandler Me._paymentVoucher.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._paymentVoucherReturnsNewIfNotFound = info.GetBoolean("_paymentVoucherReturnsNewIfNotFound")
			Me._alwaysFetchPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentVoucher")
			Me._alreadyFetchedPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentVoucher")

			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, PaymentVoucherDetailFieldIndex)
				' Changing the voucher key detaches and signals the held PaymentVoucher. FK fields
				' are not reset because the field already holds the new value. Clearing the flag
				' makes the next read load the voucher for the new key.
				Case PaymentVoucherDetailFieldIndex.StrPaymentVoucherId
					DesetupSyncPaymentVoucher(True, False)
					Me._alreadyFetchedPaymentVoucher = False
				' Example: after StrAccountId is set to another account id, the cached Account is
				' dropped and the next read fetches it by the new id.
				Case PaymentVoucherDetailFieldIndex.StrAccountId
					DesetupSyncAccount(True, False)
					Me._alreadyFetchedAccount = False
				' Fields that carry no relation are left to the base class.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>ready to use inheritance info provider instance.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, a related entity present in the XML counts as loaded, so the
			' first read does not replace it with a database copy. A related entity absent from
			' the XML will be lazy loaded.
			Me._alreadyFetchedAccount = Not (Me._account Is Nothing)
			Me._alreadyFetchedPaymentVoucher = Not (Me._paymentVoucher Is Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is mapped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is mapped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' An unknown field name returns an empty collection rather than failing.
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				Case "Account"
					toReturn.Add(Relations.AccountEntityUsingStrAccountId)
				Case "PaymentVoucher"
					toReturn.Add(Relations.PaymentVoucherEntityUsingStrPaymentVoucherId)
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The info.</param>
		''' <param name="context">The context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toAdd As IEntity = Nothing
			' An entity marked for deletion serializes Nothing in place of its Account, so the
			' related entity is not carried along. The fetch flags are written unchanged either
			' way.
			If Not Me.MarkedForDeletion Then
				toAdd = Me._account
			End If
			info.AddValue("_account", toAdd)
			info.AddValue("_accountReturnsNewIfNotFound", Me._accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", Me._alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", Me._alreadyFetchedAccount)
			toAdd = Nothing
			' Same rule for the voucher: a deleted line serializes no related PaymentVoucher.
			If Not Me.MarkedForDeletion Then
				toAdd = Me._paymentVoucher
			End If
			info.AddValue("_paymentVoucher", toAdd)
			info.AddValue("_paymentVoucherReturnsNewIfNotFound", Me._paymentVoucherReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPaymentVoucher", Me._alwaysFetchPaymentVoucher)
			info.AddValue("_alreadyFetchedPaymentVoucher", Me._alreadyFetchedPaymentVoucher)
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <param name="propertyName">Name of the property according to which the related entity should be set</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Account"
					' The flag is set before the assignment because the setter round-trips through
					' the related entity back into SetRelatedEntity and SetupSyncAccount, which
					' pass the current flag on to the sync setup. Setting it afterwards would
					' register the prefetched Account as not yet fetched.
					Me._alreadyFetchedAccount = True
					Me.Account = DirectCast(entity, AccountEntity)
				Case "PaymentVoucher"
					' Same ordering as for Account. The flag must already be True when the setter
					' reaches SetupSyncPaymentVoucher.
					Me._alreadyFetchedPaymentVoucher = True
					Me.PaymentVoucher = DirectCast(entity, PaymentVoucherEntity)
			End Select
		End Sub

		''' <summary>Sets the related entity property for a related entity which is represent by a field in this entity to the entity specified.</summary>
		''' <param name="relatedEntity">IEntity to set as an related entity</param>
		''' <param name="fieldName">Name of the ralated entity according to which the related entity should be set (which is one field here)</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Account"
					' Called back from the related entity when it adopts this line. This side
					' stores the reference and hooks its change handler.
					Me.SetupSyncAccount(relatedEntity)
				Case "PaymentVoucher"
					Me.SetupSyncPaymentVoucher(relatedEntity)
			End Select
		End Sub

		''' <summary>Unsets the related entity property for a related entity mapped by a field in this entity.</summary>
		''' <param name="relatedEntity">IEntity to unset.</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
					' The related side started the removal, so it is not signalled again (False).
					' The foreign key field is reset (True).
					DesetupSyncAccount(False, True)
				Case "PaymentVoucher"
					DesetupSyncPaymentVoucher(False, True)
			End Select
		End Sub

		''' <summary>Returns a collection of all entites of type 'PaymentVoucherDetailEntity' which are related to this entity.</summary>
		''' <returns>A List containing Entity instances. This list can be empty if no related entities are available</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This entity holds no related collections, so the list is always empty.
			Dim toReturn As New List(Of IEntity)()

			Return toReturn
		End Function

		''' <summary>Returns a collection of all entites of type 'PaymentVoucherDetailEntity' to which this entity has a relation.</summary>
		''' <returns>A List containing Entity instances. This list can be empty if no related entities are available</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Only related entities currently held in memory are listed. Nothing is loaded here.
			If Not Me._account Is Nothing Then
				toReturn.Add(Me._account)
			End If
			If Not Me._paymentVoucher Is Nothing Then
				toReturn.Add(Me._paymentVoucher)
			End If

			Return toReturn
		End Function

		''' <summary>Returns a List with all Related Entity Collections that this entity has Referential Constraints for. </summary>
		''' <returns>List from type IEntityCollection computed from all Related Entity Collections in this entity.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' There are no member collections here, so the list is always empty.
			Dim toReturn As New List(Of IEntityCollection)()

			Return toReturn
		End Function

		''' <summary>Fetches the entity from the persistent storage. Will also fetch all sub-types and move that data into this instance. Uses the field values currently in the entity.</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="intLineNo">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function FetchUsingPK(ByVal strPaymentVoucherId As String, ByVal intLineNo As Integer) As Boolean
			Return Me.FetchUsingPK(strPaymentVoucherId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity from the persistent storage. Will also fetch all sub-types and move that data into this instance. Uses the field values currently in the entity.</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="intLineNo">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function FetchUsingPK(ByVal strPaymentVoucherId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strPaymentVoucherId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity from the persistent storage. Will also fetch all sub-types and move that data into this instance. Uses the field values currently in the entity.</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="intLineNo">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function FetchUsingPK(ByVal strPaymentVoucherId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Me.Fetch(strPaymentVoucherId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the entity from the persistent storage using a prefetchPath. Will also fetch all sub-types and move that data into this instance. Uses the field values currently in the entity for the fetch.</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="intLineNo">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overloads Function FetchUsingPK(ByVal strPaymentVoucherId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strPaymentVoucherId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage. If the entity is new, it will return false. Any field with changed made to the fields will be discarded. 
		''' It will reset the fields to the value found in the persistent storage. Any related entities which have been previously fetched are abandoned. </summary>
		''' <returns>True if refetch was successful, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the key values currently in the fields. If the key properties were
			' changed in memory, it loads the row for the new key.
			Return Me.Fetch(Me.StrPaymentVoucherId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests if the original value of the field of the entity is null (or DBNull)</summary>
		''' <param name="fieldIndex">Index of the field to test if is null</param>
		''' <returns>true if null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PaymentVoucherDetailFieldIndex) As Boolean
			Return CBool(Fields(CInt(fieldIndex)).IsNull)
		End Function

		''' <summary>Tests if the current value of the field of the entity is null (or DBNull)</summary>
		''' <param name="fieldIndex">Index of the field to test if is null</param>
		''' <returns>true if null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PaymentVoucherDetailFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the PaymentVoucherDetailEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PaymentVoucherDetailRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount() As AccountEntity
			Return Me.GetSingleAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			' Lazy loading runs only when the Account is not cached, a refetch is forced or
			' always-fetch is on. It never runs while serializing, deserializing or in design
			' mode, so walking the object graph for those purposes does not query the database.
			If (Not Me._alreadyFetchedAccount Or forceFetch Or Me._alwaysFetchAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				Dim toFetch As New AccountEntity()
				' The probe entity joins this entity's transaction so the fetch runs inside it. It
				' is taken out again below when nothing was fetched.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(toFetch)
				End If
				Dim didFetch As Boolean = False
				If shouldFetch Then
					didFetch = toFetch.FetchUsingPK(Me.StrAccountId)
				End If
				If didFetch Then
					' use the related entity stored in the context, if any.
					If (Me.ActiveContext IsNot Nothing) Then
						' With an active context, the instance already tracked there for the same
						' key is used instead. That way one in-memory object stands for each
						' account row.
						toFetch = DirectCast(Me.ActiveContext.[Get](toFetch), AccountEntity)
					End If

					Me.Account = toFetch
				Else
					If Me._accountReturnsNewIfNotFound Then
						' A real fetch that found no row replaces whatever was held with the empty
						' instance. When lazy loading was suppressed, an existing Account is kept
						' and the empty instance only fills a missing one.
						If shouldFetch OrElse (Not shouldFetch AndAlso Me._account Is Nothing) Then
							Me.Account = toFetch
						End If
					Else
						' Without returns-new, any miss leaves Account as Nothing and drops a
						' previously held instance. This includes a suppressed load.
						Me.Account = Nothing
					End If
				End If
				' Only a successful fetch marks the relation as loaded. After a miss, the next
				' read tries the database again, even if an empty instance was assigned.
				Me._alreadyFetchedAccount = didFetch
				If Me.ParticipatesInTransaction AndAlso Not didFetch Then
					Me.Transaction.Remove(toFetch)
				End If
			End If
			Return Me._account
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentVoucherEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'PaymentVoucherEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePaymentVoucher() As PaymentVoucherEntity
			Return Me.GetSinglePaymentVoucher(False)
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentVoucherEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'PaymentVoucherEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePaymentVoucher(ByVal forceFetch As Boolean) As PaymentVoucherEntity
			' Same lazy-load rules as GetSingleAccount, applied to the PaymentVoucher relation.
			If (Not Me._alreadyFetchedPaymentVoucher Or forceFetch Or Me._alwaysFetchPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.PaymentVoucherEntityUsingStrPaymentVoucherId)
				Dim toFetch As New PaymentVoucherEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(toFetch)
				End If
				Dim didFetch As Boolean = False
				If shouldFetch Then
					didFetch = toFetch.FetchUsingPK(Me.StrPaymentVoucherId)
				End If
				If didFetch Then
					' use the related entity stored in the context, if any.
					If (Me.ActiveContext IsNot Nothing) Then
						toFetch = DirectCast(Me.ActiveContext.[Get](toFetch), PaymentVoucherEntity)
					End If

					Me.PaymentVoucher = toFetch
				Else
					If Me._paymentVoucherReturnsNewIfNotFound Then
						' After a real miss the empty instance replaces the held voucher. After a
						' suppressed load it only fills a missing one.
						If shouldFetch OrElse (Not shouldFetch AndAlso Me._paymentVoucher Is Nothing) Then
							Me.PaymentVoucher = toFetch
						End If
					Else
						Me.PaymentVoucher = Nothing
					End If
				End If
				' A miss leaves the flag False, so the next read of PaymentVoucher queries again.
				Me._alreadyFetchedPaymentVoucher = didFetch
				If Me.ParticipatesInTransaction AndAlso Not didFetch Then
					Me.Transaction.Remove(toFetch)
				End If
			End If
			Return Me._paymentVoucher
		End Function

		Protected Overrides Sub AddInternalsToContext()
			If Not Me._account Is Nothing Then

				' Related entities are put into this entity's context so lookups there return the
				' same instances.
				Me._account.ActiveContext = Me.ActiveContext
			End If
			If Not Me._paymentVoucher Is Nothing Then

				Me._paymentVoucher.ActiveContext = Me.ActiveContext
			End If
		End Sub

		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As PaymentVoucherDetailDAO = DirectCast(CreateDAOInstance(), PaymentVoucherDetailDAO)
			' The insert runs in this entity's transaction when it takes part in one.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As PaymentVoucherDetailDAO = DirectCast(CreateDAOInstance(), PaymentVoucherDetailDAO)
			' The update runs in this entity's transaction when it takes part in one.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As PaymentVoucherDetailDAO = DirectCast(CreateDAOInstance(), PaymentVoucherDetailDAO)
			' The update is also restricted by the given predicate.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()
			Me.Fields = CreateFields()
			' A freshly constructed entity is new, so saving it inserts a row.
			Me.IsNew = True


			Me.Validator = validatorToUse
			Me.InitClassMembers()

			Me.OnInitialized()
		End Sub

		''' <summary>Creates the Fields object needed for this entity instance.</summary>
		''' <returns></returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentVoucherDetailEntity)
		End Function

		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates the ITypeDefaultValue implementation singleton instance which will be set on FieldInfoProviderSingleton.TypedDefaultValueProvider so it's available 
		''' to all classes needing it for default values of a primitive type.</summary>
		''' <returns>ITypeDefaultValue implementation singleton instance</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' Keys match the member names and map to Nothing when a relation is not loaded.
			toReturn.Add("Account", Me._account)
			toReturn.Add("PaymentVoucher", Me._paymentVoucher)

			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in values as the new values</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="intLineNo">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="validator">The validator object for this PaymentVoucherDetailEntity</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Protected Overridable Sub InitClassFetch(ByVal strPaymentVoucherId As String, ByVal intLineNo As Integer, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()
			Me.Validator = validator
			' Related members are reset before the fetch because a prefetch path fills them during
			' it, and a later reset would wipe them.
			Me.InitClassMembers()
			Me.Fields = CreateFields()
			Me.IsNew = Not (Me.Fetch(strPaymentVoucherId, intLineNo, prefetchPathToUse, Nothing, Nothing))

			Me.OnInitialized()
		End Sub

		Private Sub InitClassMembers()
			Me._account = Nothing
			' By default a missing related row yields an empty new entity rather than Nothing.
			Me._accountReturnsNewIfNotFound = True
			Me._alwaysFetchAccount = False
			Me._alreadyFetchedAccount = False

			Me._paymentVoucher = Nothing
			Me._paymentVoucherReturnsNewIfNotFound = True
			Me._alwaysFetchPaymentVoucher = False
			Me._alreadyFetchedPaymentVoucher = False

			Me.PerformDependencyInjection()
			Me.OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' One empty entry per mapped field. The keys must match the field names for lookups by
			' field to find them.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPaymentVoucherId", fieldHashtable)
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

#Region "Related Entity Fixup Methods"

		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
					Me._account, _
					New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), _
					"Account", _
					Relations.AccountEntityUsingStrAccountId, _
					True, signalRelatedEntity, "PaymentVoucherDetail", resetFKFields, New Integer() {CInt(PaymentVoucherDetailFieldIndex.StrAccountId)} )
			' The reference is cleared even when none was held, so the method can be called on an
			' empty relation.
			Me._account = Nothing
		End Sub

		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing, which also ends the callback loop
			' between the two sides. Otherwise the old Account is detached first, signalled, and
			' its foreign key field reset.
			If Not Me._account Is relatedEntity Then
				DesetupSyncAccount(True, True)
				Me._account = DirectCast(relatedEntity, AccountEntity)
				Me.PerformSetupSyncRelatedEntity( _
						Me._account, _
						New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), _
						"Account", _
						Relations.AccountEntityUsingStrAccountId, _
						True, Me._alreadyFetchedAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events of related entity. Will set fields of this entity which are mapped to properties of the related entity.</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">event arguments</param>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No Account properties are mirrored into this entity's fields, so its changes need no
			' handling here.
			Select Case e.PropertyName
				Case Else
					' other cases not necessary but the Select Case has only one Case so to omit compiler warning, which is treated as an error, a Case Else is present.
			End Select
		End Sub

		Private Sub DesetupSyncPaymentVoucher(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
					Me._paymentVoucher, _
					New PropertyChangedEventHandler(AddressOf OnPaymentVoucherPropertyChanged), _
					"PaymentVoucher", _
					Relations.PaymentVoucherEntityUsingStrPaymentVoucherId, _
					True, signalRelatedEntity, "PaymentVoucherDetail", resetFKFields, New Integer() {CInt(PaymentVoucherDetailFieldIndex.StrPaymentVoucherId)} )
			Me._paymentVoucher = Nothing
		End Sub

		Private Sub SetupSyncPaymentVoucher(ByVal relatedEntity As IEntity)
			' Same rule as SetupSyncAccount: the same instance is a no-op, and a different one
			' first detaches the old voucher.
			If Not Me._paymentVoucher Is relatedEntity Then
				DesetupSyncPaymentVoucher(True, True)
				Me._paymentVoucher = DirectCast(relatedEntity, PaymentVoucherEntity)
				Me.PerformSetupSyncRelatedEntity( _
						Me._paymentVoucher, _
						New PropertyChangedEventHandler(AddressOf OnPaymentVoucherPropertyChanged), _
						"PaymentVoucher", _
						Relations.PaymentVoucherEntityUsingStrPaymentVoucherId, _
						True, Me._alreadyFetchedPaymentVoucher, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events of related entity. Will set fields of this entity which are mapped to properties of the related entity.</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">event arguments</param>
		Private Sub OnPaymentVoucherPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No voucher properties are mirrored into this entity's fields.
			Select Case e.PropertyName
				Case Else
					' other cases not necessary but the Select Case has only one Case so to omit compiler warning, which is treated as an error, a Case Else is present.
			End Select
		End Sub

#End Region

		''' <summary>Fetches the entity from the persistent storage. Will also fetch all sub-types and move that data into this instance.</summary>
		''' <param name="strPaymentVoucherId">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="intLineNo">PK value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Private Function Fetch(ByVal strPaymentVoucherId As String, ByVal intLineNo As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' The key values are forced into the fields before the DAO call, because the fetch
				' uses the field values currently in the entity.
				Me.Fields(CInt(PaymentVoucherDetailFieldIndex.StrPaymentVoucherId)).ForcedCurrentValueWrite(strPaymentVoucherId)
				Me.Fields(CInt(PaymentVoucherDetailFieldIndex.IntLineNo)).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row leaves the fields in a state other than Fetched, so the result is
				' False rather than an exception.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO throws. The exception still reaches the
				' caller.
				Me.OnFetchComplete()
			End Try
		End Function

#Region "Entity Type Information"
		''' <summary>Create a new DAO instance so code which is in the base class can still use the proper DAO object for the actual entity type
		''' which is to be used.</summary>
		''' <returns>A new DAO instance of the type DaoClasses.PaymentVoucherDetailDAO</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreatePaymentVoucherDetailDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New PaymentVoucherDetailEntityFactory()
		End Function

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As PaymentVoucherDetailRelations
			Get
				' A new relations object is built on every access.
				Return New PaymentVoucherDetailRelations()
			End Get
		End Property

		''' <summary>Returns all plain custom properties defined for this entity</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' The same shared dictionary is returned to every caller, so changes made through
				' it apply to all instances.
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns all field based custom properties defined for this entity. If a field doesn't have custom properties defined,
		''' it won't show up in the returned Dictuionary. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' The same shared dictionary for every caller and instance.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entity of type 'AccountEntity' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' Index 0 relies on GetRelationsForField returning exactly one relation for
				' "Account". The name must stay in step with that Select Case.
				Return New PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.PaymentVoucherDetailEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entity of type 'PaymentVoucherEntity' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentVoucher() As IPrefetchPathElement
			Get
				' Relies on GetRelationsForField returning one relation for "PaymentVoucher".
				Return New PrefetchPathElement(New PaymentVoucherCollection(), CType(GetRelationsForField("PaymentVoucher")(0), IEntityRelation), CInt(EntityType.PaymentVoucherDetailEntity), CInt(EntityType.PaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "PaymentVoucher", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The name of this entity type.</summary>
		<System.Xml.Serialization.XmlIgnoreAttribute(), _
		Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "PaymentVoucherDetailEntity"
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<System.Xml.Serialization.XmlIgnore(), _
		Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The field based custom properties for this entity type.</summary>
		<System.Xml.Serialization.XmlIgnore(), _
		Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Determines wheter this entity is an inheritance hierarchy root type.</summary>
		<System.Xml.Serialization.XmlIgnore(), _
		Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Determines whether this entity is a subtype</summary>
		<System.Xml.Serialization.XmlIgnore(), _
		Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>The type value of this entity instance if it represents a sub type in an inheritance hierarchy.</summary>
		<System.Xml.Serialization.XmlIgnore(), _
		Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.PaymentVoucherDetailEntity)
			End Get
		End Property
#End Region

#Region "Entity Fields"
		''' <summary>Sets/gets field index Account of Entity Field StrAccountId which has a mandatory relation with an Entity of type AccountEntity.</summary>
		<Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				' Reading the property can query the database through lazy loading.
				Return Me.GetSingleAccount(False)
			End Get
			Set
				' During deserialization the reference is wired directly, without calling into the
				' related entity.
				If Me.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					' Outside deserialization the change goes through the related entity, which
					' calls back SetRelatedEntity or UnsetRelatedEntity here. Setting Nothing when
					' nothing is held, or the instance already held, does nothing.
					If value Is Nothing Then
						If Not Me._account Is Nothing Then
							Me._account.UnsetRelatedEntity(Me, "PaymentVoucherDetail")
						End If
					Else
						If Not Me._account Is value Then
							value.SetRelatedEntity(Me, "PaymentVoucherDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets a value which determines if the property Account should always be fetched when it is read.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return Me._alwaysFetchAccount
			End Get
			Set
				Me._alwaysFetchAccount = value
			End Set
		End Property

		''' <summary>Determines if the property Account is prefetched (has a value) or not (has no value). Can also set the value to "not fetched" on an instance</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return Me._alreadyFetchedAccount
			End Get
			Set
				' Turning the flag off discards the cached Account, so the next read loads it
				' again. Turning it on keeps whatever is held.
				If Me._alreadyFetchedAccount AndAlso Not value Then
					Me._account = Nothing
				End If
				Me._alreadyFetchedAccount = value
			End Set
		End Property

		''' <summary>Gets a value which determines if the related entity of property Account should be returning a new instance of the related entity if it's not found in the database.</summary>
		<Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return Me._accountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._accountReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Sets/gets field index PaymentVoucher of Entity Field StrPaymentVoucherId which has a mandatory relation with an Entity of type PaymentVoucherEntity.</summary>
		<Browsable(False)> _
		Public Overridable Property PaymentVoucher() As PaymentVoucherEntity
			Get
				Return Me.GetSinglePaymentVoucher(False)
			End Get
			Set
				If Me.IsDeserializing Then
					SetupSyncPaymentVoucher(value)
				Else
					If value Is Nothing Then
						If Not Me._paymentVoucher Is Nothing Then
							Me._paymentVoucher.UnsetRelatedEntity(Me, "PaymentVoucherDetail")
						End If
					Else
						If Not Me._paymentVoucher Is value Then
							value.SetRelatedEntity(Me, "PaymentVoucherDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets a value which determines if the property PaymentVoucher should always be fetched when it is read.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchPaymentVoucher
			End Get
			Set
				Me._alwaysFetchPaymentVoucher = value
			End Set
		End Property

		''' <summary>Determines if the property PaymentVoucher is prefetched (has a value) or not (has no value). Can also set the value to "not fetched" on an instance</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedPaymentVoucher
			End Get
			Set
				' Turning the flag off discards the cached voucher so the next read loads it
				' again.
				If Me._alreadyFetchedPaymentVoucher AndAlso Not value Then
					Me._paymentVoucher = Nothing
				End If
				Me._alreadyFetchedPaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets a value which determines if the related entity of property PaymentVoucher should be returning a new instance of the related entity if it's not found in the database.</summary>
		<Browsable(False)> _
		Public Property PaymentVoucherReturnsNewIfNotFound() As Boolean
			Get
				Return Me._paymentVoucherReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._paymentVoucherReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Gets field index CntId of Entity Field CntId, which is read-only.</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' There is no setter, so this field cannot be written through this property.
				Return CInt(Me.GetValue(CInt(PaymentVoucherDetailFieldIndex.CntId), True))
			End Get
		End Property
		''' <summary>Sets/gets field index StrPaymentVoucherId of Entity Field StrPaymentVoucherId.</summary>
		Public Overridable Property StrPaymentVoucherId() As System.String
			Get
				Return CStr(Me.GetValue(CInt(PaymentVoucherDetailFieldIndex.StrPaymentVoucherId), True))
			End Get
			Set
				Me.SetValue(CInt(PaymentVoucherDetailFieldIndex.StrPaymentVoucherId), value, True)
			End Set
		End Property
		''' <summary>Sets/gets field index IntLineNo of Entity Field IntLineNo.</summary>
		Public Overridable Property IntLineNo() As System.Int32
			Get
				Return CInt(Me.GetValue(CInt(PaymentVoucherDetailFieldIndex.IntLineNo), True))
			End Get
			Set
				Me.SetValue(CInt(PaymentVoucherDetailFieldIndex.IntLineNo), value, True)
			End Set
		End Property
		''' <summary>Sets/gets field index IntSort of Entity Field IntSort.</summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CInt(Me.GetValue(CInt(PaymentVoucherDetailFieldIndex.IntSort), True))
			End Get
			Set
				Me.SetValue(CInt(PaymentVoucherDetailFieldIndex.IntSort), value, True)
			End Set
		End Property
		''' <summary>Sets/gets field index StrAccountId of Entity Field StrAccountId which has a mandatory relation with an Entity of type AccountEntity.</summary>
		Public Overridable Property StrAccountId() As System.String
			Get
				Return CStr(Me.GetValue(CInt(PaymentVoucherDetailFieldIndex.StrAccountId), True))
			End Get
			Set
				Me.SetValue(CInt(PaymentVoucherDetailFieldIndex.StrAccountId), value, True)
			End Set
		End Property
		''' <summary>Sets/gets field index DecAmountRate of Entity Field DecAmountRate.</summary>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				Return CDbl(Me.GetValue(CInt(PaymentVoucherDetailFieldIndex.DecAmountRate), True))
			End Get
			Set
				Me.SetValue(CInt(PaymentVoucherDetailFieldIndex.DecAmountRate), value, True)
			End Set
		End Property
		''' <summary>Sets/gets field index DecAmount of Entity Field DecAmount.</summary>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CDbl(Me.GetValue(CInt(PaymentVoucherDetailFieldIndex.DecAmount), True))
			End Get
			Set
				Me.SetValue(CInt(PaymentVoucherDetailFieldIndex.DecAmount), value, True)
			End Set
		End Property
		''' <summary>Sets/gets field index StrDetail of Entity Field StrDetail.</summary>
		Public Overridable Property StrDetail() As System.String
			Get
				Return CStr(Me.GetValue(CInt(PaymentVoucherDetailFieldIndex.StrDetail), True))
			End Get
			Set
				Me.SetValue(CInt(PaymentVoucherDetailFieldIndex.StrDetail), value, True)
			End Set
		End Property


#End Region

	End Class
End Namespace
