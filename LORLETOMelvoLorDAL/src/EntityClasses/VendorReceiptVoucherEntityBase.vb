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
	''' Base class for the VendorReceiptVoucherEntity business object.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class VendorReceiptVoucherEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' Each related entity has a cached reference plus three flags: refetch on every read,
		''' already loaded, and whether a miss yields a new empty entity instead of Nothing.
		''' </summary>
		Private WithEvents _bank As BankEntity
		Private _alwaysFetchBank As Boolean
		Private _alreadyFetchedBank As Boolean, _bankReturnsNewIfNotFound As Boolean
		Private WithEvents _bankAccount As BankAccountEntity
		Private _alwaysFetchBankAccount As Boolean
		Private _alreadyFetchedBankAccount As Boolean, _bankAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _cashAccount As CashAccountEntity
		Private _alwaysFetchCashAccount As Boolean
		Private _alreadyFetchedCashAccount As Boolean, _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _paymentType As PaymentTypeEntity
		Private _alwaysFetchPaymentType As Boolean
		Private _alreadyFetchedPaymentType As Boolean, _paymentTypeReturnsNewIfNotFound As Boolean
		Private WithEvents _vendor As VendorEntity
		Private _alwaysFetchVendor As Boolean
		Private _alreadyFetchedVendor As Boolean, _vendorReturnsNewIfNotFound As Boolean
		''' <summary>
		''' Shared by all instances and filled only by the static constructor.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. 
		''' </summary>
		Shared Sub New()
			' This runs once per type, before any instance exists, so the shared dictionaries are
			' filled before any instance can read them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal strVendorReceiptVoucherId As System.String)
			InitClassFetch(strVendorReceiptVoucherId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal strVendorReceiptVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strVendorReceiptVoucherId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal strVendorReceiptVoucherId As System.String, ByVal validator As IValidator)
			InitClassFetch(strVendorReceiptVoucherId, validator, Nothing)
		End Sub

		''' <summary> Private constructor, for clone or deserialization purposes </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)


			' The key names read here must match those written in GetObjectData exactly. A renamed
			' or missing key makes deserialization throw.
			Me._bank = DirectCast(info.GetValue("_bank", GetType(BankEntity)), BankEntity)
			If (Not Me._bank Is Nothing) Then
				' Event handlers are not part of the serialized data, so the AfterSave handler is
				' attached again to each restored related entity. A Nothing entry gets no handler.
				AddHandler Me._bank.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._bankReturnsNewIfNotFound = info.GetBoolean("_bankReturnsNewIfNotFound")
			Me._alwaysFetchBank = info.GetBoolean("_alwaysFetchBank")
			Me._alreadyFetchedBank = info.GetBoolean("_alreadyFetchedBank")
			Me._bankAccount = DirectCast(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
			If (Not Me._bankAccount Is Nothing) Then
				AddHandler Me._bankAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			Me._alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			Me._alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")
			Me._cashAccount = DirectCast(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			If (Not Me._cashAccount Is Nothing) Then
				AddHandler Me._cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			Me._alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			Me._alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")
			Me._paymentType = DirectCast(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity)
			If (Not Me._paymentType Is Nothing) Then
				AddHandler Me._paymentType.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
			Me._alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
			Me._alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")
			Me._vendor = DirectCast(info.GetValue("_vendor", GetType(VendorEntity)), VendorEntity)
			If (Not Me._vendor Is Nothing) Then
				AddHandler Me._vendor.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
			Me._alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
			Me._alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")

			' Fixup runs last, after every related reference and flag has been restored, so it
			' sees the complete state.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>
		''' Performs the desync setup when a FK field has changed
		''' </summary>
		''' <param name="fieldIndex">Index of the FK field which value has changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' When an FK field is written, the related entity cached for it no longer matches. It
			' is unlinked and its fetched flag cleared, so the next read of the property loads the
			' entity the new key points to.
			Select Case CType(fieldIndex, VendorReceiptVoucherFieldIndex)
				Case VendorReceiptVoucherFieldIndex.IntPaymentTypeId
					' The arguments are signal the related side True and reset FK fields False.
					' Resetting the FK here would wipe the value that was just written and
					' triggered this call.
					DesetupSyncPaymentType(True, False)
					Me._alreadyFetchedPaymentType = False
				Case VendorReceiptVoucherFieldIndex.StrCashAccountId
					DesetupSyncCashAccount(True, False)
					Me._alreadyFetchedCashAccount = False
				Case VendorReceiptVoucherFieldIndex.StrVendorId
					DesetupSyncVendor(True, False)
					Me._alreadyFetchedVendor = False
				Case VendorReceiptVoucherFieldIndex.StrBankId
					DesetupSyncBank(True, False)
					Me._alreadyFetchedBank = False
				Case VendorReceiptVoucherFieldIndex.StrBankAccountId
					DesetupSyncBankAccount(True, False)
					Me._alreadyFetchedBankAccount = False
				Case Else
					' Fields that are not FKs of this entity fall through to the base behaviour.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		Protected Overrides Sub PostReadXmlFixups()
			' XML reading fills only the references. The fetched flags are derived from them, so a
			' related entity read from XML counts as loaded and is not overwritten by a lazy fetch
			' on first access.
			Me._alreadyFetchedBank = (Not (Me._bank) Is Nothing)
			Me._alreadyFetchedBankAccount = (Not (Me._bankAccount) Is Nothing)
			Me._alreadyFetchedCashAccount = (Not (Me._cashAccount) Is Nothing)
			Me._alreadyFetchedPaymentType = (Not (Me._paymentType) Is Nothing)
			Me._alreadyFetchedVendor = (Not (Me._vendor) Is Nothing)
		End Sub

		''' <summary>Gets the relations available in this collection for the field of a base/sub type specified given by its complex type name.</summary>
		''' <param name="fieldName">Name of the field.</param>
		''' <returns>
		''' 	<see cref="SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection"/> with the relations and correct starting point object type.
		''' </returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' This entity is not in an inheritance hierarchy, so the field's own relations are the
			' whole answer.
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relations available in this collection for the field specified.</summary>
		''' <param name="fieldName">Name of the field.</param>
		''' <returns>
		''' 	<see cref="SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection"/> with the relations and correct starting point object type.
		''' </returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Names are matched exactly and case-sensitively. An unknown name returns an empty
			' collection, not Nothing.
			Select Case fieldName
				Case "Bank"
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId)
				Case "BankAccount"
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId)
				Case "CashAccount"
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId)
				Case "PaymentType"
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Case "Vendor"
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId)
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim toAdd As IEntity = Nothing

			toAdd = Nothing
			' An entity marked for deletion is serialized without its related entities. After a
			' round trip all five links read as Nothing, while their flags are still written.
			If Not Me.MarkedForDeletion Then
				toAdd = Me._bank
			End If
			' The value is written even when it is Nothing, so the deserialization constructor
			' always finds the key.
			info.AddValue("_bank", toAdd)
			info.AddValue("_bankReturnsNewIfNotFound", Me._bankReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBank", Me._alwaysFetchBank)
			info.AddValue("_alreadyFetchedBank", Me._alreadyFetchedBank)

			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._bankAccount
			End If
			info.AddValue("_bankAccount", toAdd)
			info.AddValue("_bankAccountReturnsNewIfNotFound", Me._bankAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBankAccount", Me._alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", Me._alreadyFetchedBankAccount)

			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._cashAccount
			End If
			info.AddValue("_cashAccount", toAdd)
			info.AddValue("_cashAccountReturnsNewIfNotFound", Me._cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", Me._alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", Me._alreadyFetchedCashAccount)

			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._paymentType
			End If
			info.AddValue("_paymentType", toAdd)
			info.AddValue("_paymentTypeReturnsNewIfNotFound", Me._paymentTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPaymentType", Me._alwaysFetchPaymentType)
			info.AddValue("_alreadyFetchedPaymentType", Me._alreadyFetchedPaymentType)

			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._vendor
			End If
			info.AddValue("_vendor", toAdd)
			info.AddValue("_vendorReturnsNewIfNotFound", Me._vendorReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchVendor", Me._alwaysFetchVendor)
			info.AddValue("_alreadyFetchedVendor", Me._alreadyFetchedVendor)

			' The base data is written after this class's keys. The deserialization constructor
			' reads the base first through MyBase.New, and the order does not matter, because
			' values are looked up by name.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property name specified is recognized as a single-value related entity property, it will set that property, otherwise it will try to add the entity to the collection property pointed to by propertyName. </summary>
		''' <param name="propertyName">Name of the property which should be set or of the collection to which the entity should be added.</param>
		''' <param name="entity">Entity to add to the target property. </param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' This is used to attach related entities by name. An unknown name is ignored without
			' error.
			Select Case propertyName
				Case "Bank"
					' The flag is set to True, so later reads of Bank return the assigned entity
					' instead of querying. This holds even when Nothing is assigned.
					_alreadyFetchedBank = True
					Me.Bank = CType(entity, BankEntity)
				Case "BankAccount"
					_alreadyFetchedBankAccount = True
					Me.BankAccount = CType(entity, BankAccountEntity)
				Case "CashAccount"
					_alreadyFetchedCashAccount = True
					Me.CashAccount = CType(entity, CashAccountEntity)
				Case "PaymentType"
					_alreadyFetchedPaymentType = True
					Me.PaymentType = CType(entity, PaymentTypeEntity)
				Case "Vendor"
					_alreadyFetchedVendor = True
					Me.Vendor = CType(entity, VendorEntity)
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Related entity to set as a the related entity of this entity.</param>
		''' <param name="fieldName">Name of field mapping onto relation. Is used to reset fields mapping onto related field.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As System.String)
			' This is called from the related entity's side to link it to this voucher. An unknown
			' name is ignored.
			Select Case fieldName
				Case "Bank"
					Me.SetupSyncBank(relatedEntity)
				Case "BankAccount"
					Me.SetupSyncBankAccount(relatedEntity)
				Case "CashAccount"
					Me.SetupSyncCashAccount(relatedEntity)
				Case "PaymentType"
					Me.SetupSyncPaymentType(relatedEntity)
				Case "Vendor"
					Me.SetupSyncVendor(relatedEntity)
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity() </summary>
		''' <param name="relatedEntity">Entity to unset as a the related entity of this entity.</param>
		''' <param name="fieldName">Name of field mapping onto relation. Is used to reset fields mapping onto related field.</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)
			' This is called by the related entity when it drops the link from its side. Passing
			' False for signalling avoids calling back into it. Passing True for the FK reset
			' clears the matching FK field on this voucher.
			Select Case fieldName
				Case "Bank"
					DesetupSyncBank(False, True)
				Case "BankAccount"
					DesetupSyncBankAccount(False, True)
				Case "CashAccount"
					DesetupSyncCashAccount(False, True)
				Case "PaymentType"
					DesetupSyncPaymentType(False, True)
				Case "Vendor"
					DesetupSyncVendor(False, True)
			End Select
		End Sub

		''' <summary>Gets a list of all entities related to this entity by means of FK fields in those entities. Only direct relations of those entities are collected (so entities related to those related entities of them are not included).</summary>
		''' <returns>List of IEntity instances</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' GetDependingRelatedEntities always returns an empty list.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities this entity depends on through foreign keys.</summary>
		''' <returns>List of IEntity instances</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' This returns only links currently held in memory. Nothing is fetched, so links that
			' were never loaded are left out.
			Dim toReturn As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			If Not Me._bank Is Nothing Then
				toReturn.Add(Me._bank)
			End If
			If Not Me._bankAccount Is Nothing Then
				toReturn.Add(Me._bankAccount)
			End If
			If Not Me._cashAccount Is Nothing Then
				toReturn.Add(Me._cashAccount)
			End If
			If Not Me._paymentType Is Nothing Then
				toReturn.Add(Me._paymentType)
			End If
			If Not Me._vendor Is Nothing Then
				toReturn.Add(Me._vendor)
			End If
			Return toReturn
		End Function

		''' <summary>
		''' GetMemberEntityCollections always returns an empty list.
		''' </summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()

			Return toReturn
		End Function

		''' <summary>Retrieves the entity using a persistent storage containing the value(s) for the primary key field(s) of this entity. In case of a subtype in an inheritance hierarchy, only the fields applying to the particular subtype are updated.</summary>
		''' <returns>True if Fetch succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strVendorReceiptVoucherId As System.String) As Boolean
			Return FetchUsingPK(strVendorReceiptVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a persistent storage containing the value(s) for the primary key field(s) of this entity. In case of a subtype in an inheritance hierarchy, only the fields applying to the particular subtype are updated.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use, overruling the default one (if any) defined in the catalog</param>
		''' <returns>True if Fetch succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strVendorReceiptVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strVendorReceiptVoucherId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a persistent storage containing the value(s) for the primary key field(s) of this entity. In case of a subtype in an inheritance hierarchy, only the fields applying to the particular subtype are updated.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use, overruling the default one (if any) defined in the catalog</param>
		''' <param name="contextToUse">The context instance to use for the fetch, otherwise the Fetch will create a new one.</param>
		''' <returns>True if Fetch succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strVendorReceiptVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strVendorReceiptVoucherId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves the entity using a persistent storage containing the value(s) for the primary key field(s) of this entity. In case of a subtype in an inheritance hierarchy, only the fields applying to the particular subtype are updated.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use, overruling the default one (if any) defined in the catalog</param>
		''' <param name="contextToUse">The context instance to use for the fetch, otherwise the Fetch will create a new one.</param>
		''' <param name="excludedIncludedFields">The IncludeFieldsList to use for the fetch, overruling the default one (if any) defined in the catalog. This instance will not be modified!</param>
		''' <returns>True if Fetch succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strVendorReceiptVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strVendorReceiptVoucherId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Retrieves the entity from the persistent storage, using the currently loaded primary key field(s).</summary>
		''' <returns>True if Refetch succeeded, false otherwise.</returns>
		Public Overrides Function Refetch() As Boolean
			' This reloads using the key currently held in StrVendorReceiptVoucherId. If that key
			' was changed in memory, the row with the new key is loaded.
			Return Fetch(Me.StrVendorReceiptVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests if the current value in the field with index fieldIndex is the null value. To test the original field value stored in the entity (e.g. the old field value) use the method TestOriginalFieldValueForNull</summary>
		''' <param name="fieldIndex">Index of the field to test if it's null</param>
		''' <returns>True if the field's value is null, false otherwise</returns>
		''' <remarks>Will throw an exception if fieldindex is out of range</remarks>
		''' <see cref="TestOriginalFieldValueForNull"/>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As VendorReceiptVoucherFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Tests if the original value in the field with index fieldIndex is the null value.</summary>
		''' <param name="fieldIndex">Index of the field to test if its original value is null</param>
		''' <returns>True if the field's value is null, false otherwise</returns>
		''' <remarks>Will throw an exception if fieldIndex is out of range. </remarks>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As VendorReceiptVoucherFieldIndex) As Boolean
			' This checks the field's stored null flag, while the current-value test goes through
			' the base check.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New VendorReceiptVoucherRelations().GetAllRelations()
		End Function

		''' <summary>Gets the single instance of BankEntity related to this entity.</summary>
		''' <returns>A fetched entity of type BankEntity. For more information about existence and exception conditions, see GetSingleBank(bool) method overload.</returns>
		Public Overridable Function GetSingleBank() As BankEntity
			Return GetSingleBank(False)
		End Function

		''' <summary>Gets the single instance of BankEntity related to this entity. If a refetch is needed, the existing instance of a related entity is updated with the fetched data.</summary>
		''' <param name="forceFetch">When set to true, the entity is always refetched from the persistent storage, otherwise the entity might not be refetched, depending on its current state. </param>
		''' <returns>A fetched entity of type BankEntity. When BankReturnsNewIfNotFound is true, a new, unsaved entity is returned if no related entity is present in the persistent storage.</returns>
		Public Overridable Function GetSingleBank(ByVal forceFetch As Boolean) As BankEntity
			' A reload runs only when the link was never loaded, when forceFetch is set, or when
			' AlwaysFetchBank is on. It never runs while this entity is being serialized,
			' deserialized or used in design mode, so those paths never touch the database and
			' return whatever _bank holds.
			If (Not _alreadyFetchedBank Or forceFetch Or _alwaysFetchBank) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim deleted As Boolean = False
				' The base class decides from the relation whether lazy loading may happen here.
				' When it says no, no query runs and only the not-found rules below apply.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.BankEntityUsingStrBankId)
				' A fresh entity is created on every reload and reused as the empty result when
				' nothing is found, so a previously loaded Bank instance is replaced, not
				' refilled.
				Dim newEntity As BankEntity = New BankEntity()
				' The candidate joins this entity's transaction so its fetch reads through the
				' same connection and isolation as the voucher.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				' We need to execute a fetch. 
				deleted = False
				If performLazyLoading Then
					' deleted holds the fetch result: True only when a row with StrBankId as key
					' was found. With lazy loading off it stays False, as if no row existed.
					deleted = newEntity.FetchUsingPK(StrBankId)
				End If
				If deleted Then
					' Entity has been found in the database and fetched. If a context is active, use the instance from the context.
					If Not Me.ActiveContext Is Nothing Then
						' With a context active, the context's own instance for that key replaces
						' the freshly fetched one, so there is one instance per row within the
						' context.
						newEntity = CType(Me.ActiveContext.Get(newEntity), BankEntity)
					End If
					Me.Bank = newEntity
				Else
					If _bankReturnsNewIfNotFound Then
						' On a miss with returns-new on, the empty entity is assigned after a real
						' lookup, or when no Bank is linked yet. When lazy loading was skipped, an
						' entity already held in memory is kept.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._bank Is Nothing) Then
							Me.Bank = newEntity
						End If
					Else
						' With returns-new off, a miss unlinks the current Bank, so the getter
						' returns Nothing.
						Me.Bank = Nothing
					End If
				End If
				' The flag follows the fetch result. A miss leaves it False, so the next read
				' queries again rather than caching the empty entity or Nothing.
				_alreadyFetchedBank = deleted
				' An unused candidate leaves the transaction, so the empty entity is not saved
				' with it. A found entity stays enlisted.
				If Me.ParticipatesInTransaction AndAlso Not deleted Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _bank
		End Function

		''' <summary>Gets the single instance of BankAccountEntity related to this entity.</summary>
		''' <returns>A fetched entity of type BankAccountEntity. For more information about existence and exception conditions, see GetSingleBankAccount(bool) method overload.</returns>
		Public Overridable Function GetSingleBankAccount() As BankAccountEntity
			Return GetSingleBankAccount(False)
		End Function

		''' <summary>Gets the single instance of BankAccountEntity related to this entity. If a refetch is needed, the existing instance of a related entity is updated with the fetched data.</summary>
		''' <param name="forceFetch">When set to true, the entity is always refetched from the persistent storage, otherwise the entity might not be refetched, depending on its current state. </param>
		''' <returns>A fetched entity of type BankAccountEntity. When BankAccountReturnsNewIfNotFound is true, a new, unsaved entity is returned if no related entity is present in the persistent storage.</returns>
		Public Overridable Function GetSingleBankAccount(ByVal forceFetch As Boolean) As BankAccountEntity
			' Same rules as GetSingleBank, using StrBankAccountId as the key of the related row.
			If (Not _alreadyFetchedBankAccount Or forceFetch Or _alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim deleted As Boolean = False
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.BankAccountEntityUsingStrBankAccountId)
				Dim newEntity As BankAccountEntity = New BankAccountEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				' We need to execute a fetch. 
				deleted = False
				If performLazyLoading Then
					deleted = newEntity.FetchUsingPK(StrBankAccountId)
				End If
				If deleted Then
					' Entity has been found in the database and fetched. If a context is active, use the instance from the context.
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), BankAccountEntity)
					End If
					Me.BankAccount = newEntity
				Else
					If _bankAccountReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._bankAccount Is Nothing) Then
							Me.BankAccount = newEntity
						End If
					Else
						Me.BankAccount = Nothing
					End If
				End If
				_alreadyFetchedBankAccount = deleted
				If Me.ParticipatesInTransaction AndAlso Not deleted Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _bankAccount
		End Function

		''' <summary>Gets the single instance of CashAccountEntity related to this entity.</summary>
		''' <returns>A fetched entity of type CashAccountEntity. For more information about existence and exception conditions, see GetSingleCashAccount(bool) method overload.</returns>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(False)
		End Function

		''' <summary>Gets the single instance of CashAccountEntity related to this entity. If a refetch is needed, the existing instance of a related entity is updated with the fetched data.</summary>
		''' <param name="forceFetch">When set to true, the entity is always refetched from the persistent storage, otherwise the entity might not be refetched, depending on its current state. </param>
		''' <returns>A fetched entity of type CashAccountEntity. When CashAccountReturnsNewIfNotFound is true, a new, unsaved entity is returned if no related entity is present in the persistent storage.</returns>
		Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			' Same rules as GetSingleBank, using StrCashAccountId as the key of the related row.
			If (Not _alreadyFetchedCashAccount Or forceFetch Or _alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim deleted As Boolean = False
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				Dim newEntity As CashAccountEntity = New CashAccountEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				' We need to execute a fetch. 
				deleted = False
				If performLazyLoading Then
					deleted = newEntity.FetchUsingPK(StrCashAccountId)
				End If
				If deleted Then
					' Entity has been found in the database and fetched. If a context is active, use the instance from the context.
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), CashAccountEntity)
					End If
					Me.CashAccount = newEntity
				Else
					If _cashAccountReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._cashAccount Is Nothing) Then
							Me.CashAccount = newEntity
						End If
					Else
						Me.CashAccount = Nothing
					End If
				End If
				_alreadyFetchedCashAccount = deleted
				If Me.ParticipatesInTransaction AndAlso Not deleted Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _cashAccount
		End Function

		''' <summary>Gets the single instance of PaymentTypeEntity related to this entity.</summary>
		''' <returns>A fetched entity of type PaymentTypeEntity. For more information about existence and exception conditions, see GetSinglePaymentType(bool) method overload.</returns>
		Public Overridable Function GetSinglePaymentType() As PaymentTypeEntity
			Return GetSinglePaymentType(False)
		End Function

		''' <summary>Gets the single instance of PaymentTypeEntity related to this entity. If a refetch is needed, the existing instance of a related entity is updated with the fetched data.</summary>
		''' <param name="forceFetch">When set to true, the entity is always refetched from the persistent storage, otherwise the entity might not be refetched, depending on its current state. </param>
		''' <returns>A fetched entity of type PaymentTypeEntity. When PaymentTypeReturnsNewIfNotFound is true, a new, unsaved entity is returned if no related entity is present in the persistent storage.</returns>
		Public Overridable Function GetSinglePaymentType(ByVal forceFetch As Boolean) As PaymentTypeEntity
			' Same rules as GetSingleBank, using the integer IntPaymentTypeId as the key of the
			' related row.
			If (Not _alreadyFetchedPaymentType Or forceFetch Or _alwaysFetchPaymentType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim deleted As Boolean = False
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Dim newEntity As PaymentTypeEntity = New PaymentTypeEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				' We need to execute a fetch. 
				deleted = False
				If performLazyLoading Then
					deleted = newEntity.FetchUsingPK(IntPaymentTypeId)
				End If
				If deleted Then
					' Entity has been found in the database and fetched. If a context is active, use the instance from the context.
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), PaymentTypeEntity)
					End If
					Me.PaymentType = newEntity
				Else
					If _paymentTypeReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._paymentType Is Nothing) Then
							Me.PaymentType = newEntity
						End If
					Else
						Me.PaymentType = Nothing
					End If
				End If
				_alreadyFetchedPaymentType = deleted
				If Me.ParticipatesInTransaction AndAlso Not deleted Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _paymentType
		End Function

		''' <summary>Gets the single instance of VendorEntity related to this entity.</summary>
		''' <returns>A fetched entity of type VendorEntity. For more information about existence and exception conditions, see GetSingleVendor(bool) method overload.</returns>
		Public Overridable Function GetSingleVendor() As VendorEntity
			Return GetSingleVendor(False)
		End Function

		''' <summary>Gets the single instance of VendorEntity related to this entity. If a refetch is needed, the existing instance of a related entity is updated with the fetched data.</summary>
		''' <param name="forceFetch">When set to true, the entity is always refetched from the persistent storage, otherwise the entity might not be refetched, depending on its current state. </param>
		''' <returns>A fetched entity of type VendorEntity. When VendorReturnsNewIfNotFound is true, a new, unsaved entity is returned if no related entity is present in the persistent storage.</returns>
		Public Overridable Function GetSingleVendor(ByVal forceFetch As Boolean) As VendorEntity
			' Same rules as GetSingleBank, using StrVendorId as the key of the related row.
			If (Not _alreadyFetchedVendor Or forceFetch Or _alwaysFetchVendor) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim deleted As Boolean = False
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.VendorEntityUsingStrVendorId)
				Dim newEntity As VendorEntity = New VendorEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				' We need to execute a fetch. 
				deleted = False
				If performLazyLoading Then
					deleted = newEntity.FetchUsingPK(StrVendorId)
				End If
				If deleted Then
					' Entity has been found in the database and fetched. If a context is active, use the instance from the context.
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), VendorEntity)
					End If
					Me.Vendor = newEntity
				Else
					If _vendorReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._vendor Is Nothing) Then
							Me.Vendor = newEntity
						End If
					Else
						Me.Vendor = Nothing
					End If
				End If
				_alreadyFetchedVendor = deleted
				If Me.ParticipatesInTransaction AndAlso Not deleted Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _vendor
		End Function

		Protected Overrides Sub AddInternalsToContext()

			' The active context is passed to every related entity already loaded. Links that are
			' still unloaded are not touched.
			If Not Me._bank Is Nothing Then
				Me._bank.ActiveContext = Me.ActiveContext
			End If
			If Not Me._bankAccount Is Nothing Then
				Me._bankAccount.ActiveContext = Me.ActiveContext
			End If
			If Not Me._cashAccount Is Nothing Then
				Me._cashAccount.ActiveContext = Me.ActiveContext
			End If
			If Not Me._paymentType Is Nothing Then
				Me._paymentType.ActiveContext = Me.ActiveContext
			End If
			If Not Me._vendor Is Nothing Then
				Me._vendor.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Saves the Insert part, and updates the identity field (if any) to the entity. TransactionalBase version 
		''' </summary>
		Protected Overrides Function InsertEntity() As Boolean
			Dim _dao As VendorReceiptVoucherDAO = DirectCast(Me.CreateDAOInstance(), VendorReceiptVoucherDAO)
			' The insert runs in this entity's current transaction, if any.
			Return _dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Saves the Update part. TransactionalBase version 
		''' </summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim _dao As VendorReceiptVoucherDAO = DirectCast(Me.CreateDAOInstance(), VendorReceiptVoucherDAO)
			Return _dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim _dao As VendorReceiptVoucherDAO = DirectCast(Me.CreateDAOInstance(), VendorReceiptVoucherDAO)
			' The update is applied only where updateRestriction holds, and the DAO's result is
			' returned as is.
			Return _dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the this instance and sets initial values/empty collections for all members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			' An empty instance always starts as new.
			Me.IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()

			OnInitialized()
		End Sub

		''' <summary>Initializes the IEntityFields object this Entity uses to hold its fields. Is also used in the deserialization process. </summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorReceiptVoucherEntity)
		End Function

		''' <summary>Creates a new Transaction object. TransactionalBase version overrides this method to create a Transaction. Should be overridden in other descendee classes
		''' which implement IEntity directly. </summary>
		''' <returns>ready to use ITransaction instance.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new TypeDefaultValue object</summary>
		''' <returns>ready to use ITypeDefaultValue instance.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The keys are the same relation names used throughout this class. Unloaded links
			' appear with a Nothing value, not left out.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Bank", _bank)
			toReturn.Add("BankAccount", _bankAccount)
			toReturn.Add("CashAccount", _cashAccount)
			toReturn.Add("PaymentType", _paymentType)
			toReturn.Add("Vendor", _vendor)
			Return toReturn
		End Function

		''' <summary>Initializes this instance by loading the entity which is mapped on the PK values specified.</summary>
		''' <remarks>InitClassFetch is used during deserialization of an entity.</remarks>
		Protected Overridable Sub InitClassFetch(ByVal strVendorReceiptVoucherId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			InitClassMembers()
			' In this path the members are reset before Fields exists, while InitClassEmpty
			' creates Fields first. Members must not read fields during InitClassMembers.
			Me.Fields = CreateFields()

			Dim fetchResult As Boolean = Fetch(strVendorReceiptVoucherId, prefetchPathToUse, Nothing, Nothing)
			' A key that is not found leaves the instance marked new instead of throwing.
			Me.IsNew = (fetchResult = False)

			OnInitialized()
		End Sub

		''' <summary>Initializes the member variables of this entity and creates necessary related entities</summary>
		Private Sub InitClassMembers()
			_bank = Nothing
			' By default a missing related row makes the getter return a new empty entity, not
			' Nothing. Set the matching ReturnsNewIfNotFound property to False to get Nothing.
			_bankReturnsNewIfNotFound = True
			_alwaysFetchBank = False
			_alreadyFetchedBank = False
			_bankAccount = Nothing
			_bankAccountReturnsNewIfNotFound = True
			_alwaysFetchBankAccount = False
			_alreadyFetchedBankAccount = False
			_cashAccount = Nothing
			_cashAccountReturnsNewIfNotFound = True
			_alwaysFetchCashAccount = False
			_alreadyFetchedCashAccount = False
			_paymentType = Nothing
			_paymentTypeReturnsNewIfNotFound = True
			_alwaysFetchPaymentType = False
			_alreadyFetchedPaymentType = False
			_vendor = Nothing
			_vendorReturnsNewIfNotFound = True
			_alwaysFetchVendor = False
			_alreadyFetchedVendor = False

			' Dependency injection runs after all defaults are set, and the completion hook runs
			' after that.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets up the property custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' There is one empty dictionary per field, keyed by the field name exactly as in the
			' properties, for fields 0 to 30. A name missing here has no entry for lookups in
			' FieldsCustomProperties.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorReceiptVoucherId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnDepositToCashAccount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrChequeNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmChequeDate", fieldHashtable)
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
			_fieldsCustomProperties.Add("BlnDeposited", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankDepositId", fieldHashtable)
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

		''' <summary>Removes the sync logic for member _bank</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBank(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' This detaches the property-changed handler and the relation sync for _bank. When
			' resetFKFields is True, it also clears StrBankId, the only FK field listed for this
			' relation.
			Me.PerformDesetupSyncRelatedEntity(_bank, New PropertyChangedEventHandler(AddressOf OnBankPropertyChanged), "Bank", VendorReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, True, signalRelatedEntity, "VendorReceiptVoucher", resetFKFields, New Integer() {CInt(VendorReceiptVoucherFieldIndex.StrBankId)})
			' The reference is cleared after the base call, because that call still needs the old
			' instance to unhook from.
			Me._bank = Nothing
		End Sub

		''' <summary>setups the sync logic for member _bank </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of this entity</param>
		Private Sub SetupSyncBank(ByVal relatedEntity As IEntity)
			' Reassigning the instance already linked is a no-op, so event handlers are not
			' attached twice and the FK is not reset and rewritten.
			If ((_bank Is relatedEntity) = False) Then
				' The old Bank is unlinked first, with signalling and FK reset, before the new one
				' is stored. The handler and FK sync then move cleanly from one entity to the
				' other.
				DesetupSyncBank(True, True)
				Me._bank = CType(relatedEntity, BankEntity)
				' The current fetched flag is passed through, so linking does not by itself mark
				' the Bank as loaded from the database.
				Me.PerformSetupSyncRelatedEntity(_bank, New PropertyChangedEventHandler(AddressOf OnBankPropertyChanged), "Bank", VendorReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, True, _alreadyFetchedBank, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of related entity Bank.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance</param>
		Private Sub OnBankPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property of Bank is reacted to. The handler exists so setup and desetup pass the
			' same method to attach and detach.
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _bankAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' This detaches the sync for _bankAccount. An FK reset clears only StrBankAccountId.
			Me.PerformDesetupSyncRelatedEntity(_bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "VendorReceiptVoucher", resetFKFields, New Integer() {CInt(VendorReceiptVoucherFieldIndex.StrBankAccountId)})
			Me._bankAccount = Nothing
		End Sub

		''' <summary>setups the sync logic for member _bankAccount </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of this entity</param>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
			' No-op for the same instance. Otherwise the old BankAccount is unlinked with FK reset
			' before the new one is stored and synced.
			If ((_bankAccount Is relatedEntity) = False) Then
				DesetupSyncBankAccount(True, True)
				Me._bankAccount = CType(relatedEntity, BankAccountEntity)
				Me.PerformSetupSyncRelatedEntity(_bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, True, _alreadyFetchedBankAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of related entity BankAccount.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance</param>
		Private Sub OnBankAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _cashAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' This detaches the sync for _cashAccount. An FK reset clears only StrCashAccountId.
			Me.PerformDesetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "VendorReceiptVoucher", resetFKFields, New Integer() {CInt(VendorReceiptVoucherFieldIndex.StrCashAccountId)})
			Me._cashAccount = Nothing
		End Sub

		''' <summary>setups the sync logic for member _cashAccount </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of this entity</param>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			' No-op for the same instance. Otherwise the old CashAccount is unlinked with FK reset
			' before the new one is stored and synced.
			If ((_cashAccount Is relatedEntity) = False) Then
				DesetupSyncCashAccount(True, True)
				Me._cashAccount = CType(relatedEntity, CashAccountEntity)
				Me.PerformSetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, True, _alreadyFetchedCashAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of related entity CashAccount.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance</param>
		Private Sub OnCashAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _paymentType</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPaymentType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' This detaches the sync for _paymentType. An FK reset clears only IntPaymentTypeId.
			Me.PerformDesetupSyncRelatedEntity(_paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, signalRelatedEntity, "VendorReceiptVoucher", resetFKFields, New Integer() {CInt(VendorReceiptVoucherFieldIndex.IntPaymentTypeId)})
			Me._paymentType = Nothing
		End Sub

		''' <summary>setups the sync logic for member _paymentType </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of this entity</param>
		Private Sub SetupSyncPaymentType(ByVal relatedEntity As IEntity)
			' No-op for the same instance. Otherwise the old PaymentType is unlinked with FK reset
			' before the new one is stored and synced.
			If ((_paymentType Is relatedEntity) = False) Then
				DesetupSyncPaymentType(True, True)
				Me._paymentType = CType(relatedEntity, PaymentTypeEntity)
				Me.PerformSetupSyncRelatedEntity(_paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, _alreadyFetchedPaymentType, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of related entity PaymentType.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance</param>
		Private Sub OnPaymentTypePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _vendor</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncVendor(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' This detaches the sync for _vendor. An FK reset clears only StrVendorId.
			Me.PerformDesetupSyncRelatedEntity(_vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, True, signalRelatedEntity, "VendorReceiptVoucher", resetFKFields, New Integer() {CInt(VendorReceiptVoucherFieldIndex.StrVendorId)})
			Me._vendor = Nothing
		End Sub

		''' <summary>setups the sync logic for member _vendor </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of this entity</param>
		Private Sub SetupSyncVendor(ByVal relatedEntity As IEntity)
			' No-op for the same instance. Otherwise the old Vendor is unlinked with FK reset
			' before the new one is stored and synced.
			If ((_vendor Is relatedEntity) = False) Then
				DesetupSyncVendor(True, True)
				Me._vendor = CType(relatedEntity, VendorEntity)
				Me.PerformSetupSyncRelatedEntity(_vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, True, _alreadyFetchedVendor, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of related entity Vendor.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance</param>
		Private Sub OnVendorPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary>Fetches the entity from the persistent storage using the primary key value specified.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use, if any</param>
		''' <param name="contextToUse">The context to use for the Fetch, if any.</param>
		''' <param name="excludedIncludedFields">Fields list to exclude/include which overrules the default Exclude/Include setting. Can be Nothing (not used)</param>
		''' <returns>True if Fetch succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strVendorReceiptVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' OnFetchComplete runs even when the DAO throws. The exception still propagates to the
			' caller.
			Try
				OnFetch()
				Dim _dao As IDao = CreateDAOInstance()

				' Field 1 is StrVendorReceiptVoucherId, the same index its property uses. The key
				' is forced into the field so FetchExisting can load the row it identifies.
				Me.Fields(1).ForcedCurrentValueWrite(strVendorReceiptVoucherId)

				_dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' A missing row is not an error: the state is then not Fetched and the method
				' returns False.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
		End Function

		''' <summary>Initializes the DAO object, and returns a reference to it. Used by the DAO base class.</summary>
		''' <returns>Reference to the DAO for this class.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateVendorReceiptVoucherDAO()
		End Function

		''' <summary>Initializes the factory for this type of objects</summary>
		''' <returns>factory to use</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New VendorReceiptVoucherEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As VendorReceiptVoucherRelations
			Get
				' A new relations object is returned on every access. Do not compare the returned
				' instances by reference.
				Return New VendorReceiptVoucherRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement instance which contains the information to prefetch the Bank entity related to this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathBank() As IPrefetchPathElement
			Get
				' Indexing with (0) assumes "Bank" is matched in GetRelationsForField. A name that
				' does not match gives an empty collection, and the index then throws.
				Return New PrefetchPathElement(New BankCollection(), CType(GetRelationsForField("Bank")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorReceiptVoucherEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, Nothing, "Bank", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement instance which contains the information to prefetch the BankAccount entity related to this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorReceiptVoucherEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement instance which contains the information to prefetch the CashAccount entity related to this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorReceiptVoucherEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement instance which contains the information to prefetch the PaymentType entity related to this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentType() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New PaymentTypeCollection(), CType(GetRelationsForField("PaymentType")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorReceiptVoucherEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement instance which contains the information to prefetch the Vendor entity related to this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathVendor() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New VendorCollection(), CType(GetRelationsForField("Vendor")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorReceiptVoucherEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, Nothing, "Vendor", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property


		''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "VendorReceiptVoucherEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Dictionary contains per fieldname a dictionary of name-value pairs. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property


		''' <summary>The custom properties for the fields of the type of this entity instance. The returned Dictionary contains per fieldname a dictionary of name-value pairs.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the value of the entity's scalar field CntId.<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' CntId has no setter. It can only be read, for example after a fetch.
				Return CInt(MyBase.GetValue(0, True))
			End Get
		End Property

		''' <summary>Returns the value of the entity's scalar field StrVendorReceiptVoucherId.<br/><br/></summary>
		Public Overridable Property StrVendorReceiptVoucherId() As System.String
			Get
				Return CStr(MyBase.GetValue(1, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(1, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field IntPaymentTypeId.<br/><br/></summary>
		Public Overridable Property IntPaymentTypeId() As System.Int32
			Get
				Return CInt(MyBase.GetValue(2, True))
			End Get
			Set(value As System.Int32)
				MyBase.SetValue(2, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field BlnDepositToCashAccount.<br/><br/></summary>
		Public Overridable Property BlnDepositToCashAccount() As System.Boolean
			Get
				Return CBool(MyBase.GetValue(3, True))
			End Get
			Set(value As System.Boolean)
				MyBase.SetValue(3, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrCashAccountId.<br/><br/></summary>
		Public Overridable Property StrCashAccountId() As System.String
			Get
				Return CStr(MyBase.GetValue(4, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(4, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field DtmDate.<br/><br/></summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CDate(MyBase.GetValue(5, True))
			End Get
			Set(value As System.DateTime)
				MyBase.SetValue(5, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrVendorId.<br/><br/></summary>
		Public Overridable Property StrVendorId() As System.String
			Get
				Return CStr(MyBase.GetValue(6, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(6, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrCurrencyId.<br/><br/></summary>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CStr(MyBase.GetValue(7, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(7, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field DecExchangeRate.<br/><br/></summary>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				Return CDbl(MyBase.GetValue(8, True))
			End Get
			Set(value As System.Double)
				MyBase.SetValue(8, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field DecAmountRate.<br/><br/></summary>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				Return CDbl(MyBase.GetValue(9, True))
			End Get
			Set(value As System.Double)
				MyBase.SetValue(9, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field DecAmount.<br/><br/></summary>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CDbl(MyBase.GetValue(10, True))
			End Get
			Set(value As System.Double)
				MyBase.SetValue(10, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrBankId.<br/><br/></summary>
		Public Overridable Property StrBankId() As System.String
			Get
				Return CStr(MyBase.GetValue(11, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(11, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrBankAccountId.<br/><br/></summary>
		Public Overridable Property StrBankAccountId() As System.String
			Get
				Return CStr(MyBase.GetValue(12, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(12, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrChequeNo.<br/><br/></summary>
		Public Overridable Property StrChequeNo() As System.String
			Get
				Return CStr(MyBase.GetValue(13, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(13, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field DtmChequeDate.<br/><br/></summary>
		Public Overridable Property DtmChequeDate() As System.Nullable(Of System.DateTime)
			Get
				' Unlike the non-nullable getters, this one returns Nothing when the field holds
				' no value, not a converted default.
				Dim _value As Object = MyBase.GetValue(14, False)
				If _value Is Nothing Then
					Return Nothing
				Else
					Return CType(_value, System.Nullable(Of System.DateTime))
				End If
			End Get
			Set(value As System.Nullable(Of System.DateTime))
				MyBase.SetValue(14, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrRemarks.<br/><br/></summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CStr(MyBase.GetValue(15, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(15, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field BlnPosted.<br/><br/></summary>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CBool(MyBase.GetValue(16, True))
			End Get
			Set(value As System.Boolean)
				MyBase.SetValue(16, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field DtmPostedDate.<br/><br/></summary>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of System.DateTime)
			Get
				' This returns Nothing when the field holds no value, like DtmChequeDate.
				Dim _value As Object = MyBase.GetValue(17, False)
				If _value Is Nothing Then
					Return Nothing
				Else
					Return CType(_value, System.Nullable(Of System.DateTime))
				End If
			End Get
			Set(value As System.Nullable(Of System.DateTime))
				MyBase.SetValue(17, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrGeneralLedgerId.<br/><br/></summary>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CStr(MyBase.GetValue(18, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(18, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field BlnReconciled.<br/><br/></summary>
		Public Overridable Property BlnReconciled() As System.Boolean
			Get
				Return CBool(MyBase.GetValue(19, True))
			End Get
			Set(value As System.Boolean)
				MyBase.SetValue(19, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field DecAmountReconciled.<br/><br/></summary>
		Public Overridable Property DecAmountReconciled() As System.Double
			Get
				Return CDbl(MyBase.GetValue(20, True))
			End Get
			Set(value As System.Double)
				MyBase.SetValue(20, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field BlnAllocated.<br/><br/></summary>
		Public Overridable Property BlnAllocated() As System.Boolean
			Get
				Return CBool(MyBase.GetValue(21, True))
			End Get
			Set(value As System.Boolean)
				MyBase.SetValue(21, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field DecAmountAllocated.<br/><br/></summary>
		Public Overridable Property DecAmountAllocated() As System.Double
			Get
				Return CDbl(MyBase.GetValue(22, True))
			End Get
			Set(value As System.Double)
				MyBase.SetValue(22, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field BlnDeposited.<br/><br/></summary>
		Public Overridable Property BlnDeposited() As System.Boolean
			Get
				Return CBool(MyBase.GetValue(23, True))
			End Get
			Set(value As System.Boolean)
				MyBase.SetValue(23, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrBankDepositId.<br/><br/></summary>
		Public Overridable Property StrBankDepositId() As System.String
			Get
				Return CStr(MyBase.GetValue(24, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(24, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field BlnVoid.<br/><br/></summary>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CBool(MyBase.GetValue(25, True))
			End Get
			Set(value As System.Boolean)
				MyBase.SetValue(25, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field SintRecVer.<br/><br/></summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				' SintRecVer is an Int16. Values outside -32768 to 32767 cannot be stored in it.
				Return CShort(MyBase.GetValue(26, True))
			End Get
			Set(value As System.Int16)
				MyBase.SetValue(26, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field DtmDateEntered.<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CDate(MyBase.GetValue(27, True))
			End Get
			Set(value As System.DateTime)
				MyBase.SetValue(27, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrUserName.<br/><br/></summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CStr(MyBase.GetValue(28, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(28, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrTerminalName.<br/><br/></summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CStr(MyBase.GetValue(29, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(29, value, True)
			End Set
		End Property

		''' <summary>Returns the value of the entity's scalar field StrVer.<br/><br/></summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CStr(MyBase.GetValue(30, True))
			End Get
			Set(value As System.String)
				MyBase.SetValue(30, value, True)
			End Set
		End Property


		''' <summary>Gets or sets the related Bank entity using a HasAReferenceTo relationship.</summary>
		''' <remarks>See the class overview for more information concerning entities and nullability</remarks>
		<Browsable(False)> _
		Public Overridable Property Bank() As BankEntity
			Get
				' Reading the property may hit the database, following the rules of
				' GetSingleBank(False).
				Return GetSingleBank(False)
			End Get
			Set(value As BankEntity)
				' During deserialization the link is set up directly, without notifying the
				' related entity, since that entity may itself still be deserializing.
				If Me.IsDeserializing Then
					SetupSyncBank(value)
				Else
					' Assigning Nothing asks the current Bank to drop the link. With no Bank
					' linked it does nothing, and the fetched flag is left as it is.
					If value Is Nothing Then
						If Not _bank Is Nothing Then
							_bank.UnsetRelatedEntity(Me, "VendorReceiptVoucher")
						End If
					Else
						' A different entity is linked through its own SetRelatedEntity, so both
						' sides update together. Assigning the instance already linked does
						' nothing.
						If Not _bank Is value Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "VendorReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether an already fetched related Bank entity is always refetched.</summary>
		''' <remarks>When false (default), GetSingleBank() will not refetch the Bank if previously fetched. GetSingleBank(true) will always refetch. When true, GetSingleBank() will always refetch.</remarks>
		<Browsable(False)> _
		Public Property AlwaysFetchBank() As Boolean
			Get
				Return _alwaysFetchBank
			End Get
			Set(value As Boolean)
				' When True, every plain read of Bank queries the database again, so repeated
				' reads each cost a round trip.
				_alwaysFetchBank = value
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether a related Bank entity was already fetched. Setting it to false clears the related entity.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBank() As Boolean
			Get
				Return _alreadyFetchedBank
			End Get
			Set(value As Boolean)
				' Only a change from True to False drops the cached reference, and only the
				' reference: StrBankId keeps its value. Setting True does not fetch anything.
				If _alreadyFetchedBank AndAlso Not value Then
					_bank = Nothing
				End If
				_alreadyFetchedBank = value
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether a not found Bank return will return Nothing or a new, empty entity. Not found
		''' means that during a previous fetch it turned out the fetch didn't find an entity in the database.</summary>
		<Browsable(False)> _
		Public Property BankReturnsNewIfNotFound() As Boolean
			Get
				Return _bankReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_bankReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets or sets the related BankAccount entity using a HasAReferenceTo relationship.</summary>
		''' <remarks>See the class overview for more information concerning entities and nullability</remarks>
		<Browsable(False)> _
		Public Overridable Property BankAccount() As BankAccountEntity
			Get
				Return GetSingleBankAccount(False)
			End Get
			Set(value As BankAccountEntity)
				' Same rules as the Bank setter, applied to BankAccount.
				If Me.IsDeserializing Then
					SetupSyncBankAccount(value)
				Else
					If value Is Nothing Then
						If Not _bankAccount Is Nothing Then
							_bankAccount.UnsetRelatedEntity(Me, "VendorReceiptVoucher")
						End If
					Else
						If Not _bankAccount Is value Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "VendorReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether an already fetched related BankAccount entity is always refetched.</summary>
		''' <remarks>When false (default), GetSingleBankAccount() will not refetch the BankAccount if previously fetched. GetSingleBankAccount(true) will always refetch. When true, GetSingleBankAccount() will always refetch.</remarks>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccount() As Boolean
			Get
				Return _alwaysFetchBankAccount
			End Get
			Set(value As Boolean)
				_alwaysFetchBankAccount = value
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether a related BankAccount entity was already fetched. Setting it to false clears the related entity.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set(value As Boolean)
				' Same as AlreadyFetchedBank: clearing the flag drops only the cached BankAccount
				' reference.
				If _alreadyFetchedBankAccount AndAlso Not value Then
					_bankAccount = Nothing
				End If
				_alreadyFetchedBankAccount = value
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether a not found BankAccount return will return Nothing or a new, empty entity. Not found
		''' means that during a previous fetch it turned out the fetch didn't find an entity in the database.</summary>
		<Browsable(False)> _
		Public Property BankAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _bankAccountReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_bankAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets or sets the related CashAccount entity using a HasAReferenceTo relationship.</summary>
		''' <remarks>See the class overview for more information concerning entities and nullability</remarks>
		<Browsable(False)> _
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return GetSingleCashAccount(False)
			End Get
			Set(value As CashAccountEntity)
				' Same rules as the Bank setter, applied to CashAccount.
				If Me.IsDeserializing Then
					SetupSyncCashAccount(value)
				Else
					If value Is Nothing Then
						If Not _cashAccount Is Nothing Then
							_cashAccount.UnsetRelatedEntity(Me, "VendorReceiptVoucher")
						End If
					Else
						If Not _cashAccount Is value Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "VendorReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether an already fetched related CashAccount entity is always refetched.</summary>
		''' <remarks>When false (default), GetSingleCashAccount() will not refetch the CashAccount if previously fetched. GetSingleCashAccount(true) will always refetch. When true, GetSingleCashAccount() will always refetch.</remarks>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccount() As Boolean
			Get
				Return _alwaysFetchCashAccount
			End Get
			Set(value As Boolean)
				_alwaysFetchCashAccount = value
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether a related CashAccount entity was already fetched. Setting it to false clears the related entity.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return _alreadyFetchedCashAccount
			End Get
			Set(value As Boolean)
				' Same as AlreadyFetchedBank: clearing the flag drops only the cached CashAccount
				' reference.
				If _alreadyFetchedCashAccount AndAlso Not value Then
					_cashAccount = Nothing
				End If
				_alreadyFetchedCashAccount = value
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether a not found CashAccount return will return Nothing or a new, empty entity. Not found
		''' means that during a previous fetch it turned out the fetch didn't find an entity in the database.</summary>
		<Browsable(False)> _
		Public Property CashAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _cashAccountReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_cashAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets or sets the related PaymentType entity using a HasAReferenceTo relationship.</summary>
		''' <remarks>See the class overview for more information concerning entities and nullability</remarks>
		<Browsable(False)> _
		Public Overridable Property PaymentType() As PaymentTypeEntity
			Get
				Return GetSinglePaymentType(False)
			End Get
			Set(value As PaymentTypeEntity)
				' Same rules as the Bank setter, applied to PaymentType.
				If Me.IsDeserializing Then
					SetupSyncPaymentType(value)
				Else
					If value Is Nothing Then
						If Not _paymentType Is Nothing Then
							_paymentType.UnsetRelatedEntity(Me, "VendorReceiptVoucher")
						End If
					Else
						If Not _paymentType Is value Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "VendorReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether an already fetched related PaymentType entity is always refetched.</summary>
		''' <remarks>When false (default), GetSinglePaymentType() will not refetch the PaymentType if previously fetched. GetSinglePaymentType(true) will always refetch. When true, GetSinglePaymentType() will always refetch.</remarks>
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentType() As Boolean
			Get
				Return _alwaysFetchPaymentType
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentType = value
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether a related PaymentType entity was already fetched. Setting it to false clears the related entity.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentType() As Boolean
			Get
				Return _alreadyFetchedPaymentType
			End Get
			Set(value As Boolean)
				' Same as AlreadyFetchedBank: clearing the flag drops only the cached PaymentType
				' reference.
				If _alreadyFetchedPaymentType AndAlso Not value Then
					_paymentType = Nothing
				End If
				_alreadyFetchedPaymentType = value
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether a not found PaymentType return will return Nothing or a new, empty entity. Not found
		''' means that during a previous fetch it turned out the fetch didn't find an entity in the database.</summary>
		<Browsable(False)> _
		Public Property PaymentTypeReturnsNewIfNotFound() As Boolean
			Get
				Return _paymentTypeReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_paymentTypeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets or sets the related Vendor entity using a HasAReferenceTo relationship.</summary>
		''' <remarks>See the class overview for more information concerning entities and nullability</remarks>
		<Browsable(False)> _
		Public Overridable Property Vendor() As VendorEntity
			Get
				Return GetSingleVendor(False)
			End Get
			Set(value As VendorEntity)
				' Same rules as the Bank setter, applied to Vendor.
				If Me.IsDeserializing Then
					SetupSyncVendor(value)
				Else
					If value Is Nothing Then
						If Not _vendor Is Nothing Then
							_vendor.UnsetRelatedEntity(Me, "VendorReceiptVoucher")
						End If
					Else
						If Not _vendor Is value Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "VendorReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether an already fetched related Vendor entity is always refetched.</summary>
		''' <remarks>When false (default), GetSingleVendor() will not refetch the Vendor if previously fetched. GetSingleVendor(true) will always refetch. When true, GetSingleVendor() will always refetch.</remarks>
		<Browsable(False)> _
		Public Property AlwaysFetchVendor() As Boolean
			Get
				Return _alwaysFetchVendor
			End Get
			Set(value As Boolean)
				_alwaysFetchVendor = value
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether a related Vendor entity was already fetched. Setting it to false clears the related entity.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendor() As Boolean
			Get
				Return _alreadyFetchedVendor
			End Get
			Set(value As Boolean)
				' Same as AlreadyFetchedBank: clearing the flag drops only the cached Vendor
				' reference.
				If _alreadyFetchedVendor AndAlso Not value Then
					_vendor = Nothing
				End If
				_alreadyFetchedVendor = value
			End Set
		End Property

		''' <summary>Gets or sets a value which determines whether a not found Vendor return will return Nothing or a new, empty entity. Not found
		''' means that during a previous fetch it turned out the fetch didn't find an entity in the database.</summary>
		<Browsable(False)> _
		Public Property VendorReturnsNewIfNotFound() As Boolean
			Get
				Return _vendorReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_vendorReturnsNewIfNotFound = value
			End Set
		End Property


		<Browsable(False), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' None, together with LLBLGenProIsSubType being False, tells the framework that no
				' subtype filtering applies to this entity.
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
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.VendorReceiptVoucherEntity)
			End Get
		End Property

#End Region

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor prevents instances. The values must equal the relation names
			''' used in the Select Case blocks above.
			''' </summary>
			Private Sub New()
			End Sub
			''' <summary>Member name Bank</summary>
			Public Shared ReadOnly Bank As String = "Bank"
			''' <summary>Member name BankAccount</summary>
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			''' <summary>Member name CashAccount</summary>
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			''' <summary>Member name PaymentType</summary>
			Public Shared ReadOnly PaymentType As String = "PaymentType"
			''' <summary>Member name Vendor</summary>
			Public Shared ReadOnly Vendor As String = "Vendor"
		End Class

	End Class
End Namespace
