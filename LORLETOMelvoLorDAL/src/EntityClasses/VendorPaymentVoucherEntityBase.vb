Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the VendorPaymentVoucherEntity class.
	''' </summary>
	<Serializable> _
	Public MustInherit Class VendorPaymentVoucherEntityBase
		Inherits CommonEntityBase
	
#Region "Class Member Declarations"
		Private WithEvents _accountCheque As AccountChequeEntity
		Private _alwaysFetchAccountCheque, _alreadyFetchedAccountCheque, _accountChequeReturnsNewIfNotFound As Boolean
		Private WithEvents _bank As BankEntity
		Private _alwaysFetchBank, _alreadyFetchedBank, _bankReturnsNewIfNotFound As Boolean
		Private WithEvents _bankAccount As BankAccountEntity
		Private _alwaysFetchBankAccount, _alreadyFetchedBankAccount, _bankAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _cashAccount As CashAccountEntity
		Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _paymentType As PaymentTypeEntity
		Private _alwaysFetchPaymentType, _alreadyFetchedPaymentType, _paymentTypeReturnsNewIfNotFound As Boolean
		Private WithEvents _vendor As VendorEntity
		Private _alwaysFetchVendor, _alreadyFetchedVendor, _vendorReturnsNewIfNotFound As Boolean

		'''<summary>Class Property Storage for custom properties</summary>
		Private Shared _customProperties As Dictionary(Of String, String)

		'''<summary>Class Property Storage for custom field properties</summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed, or before 
		''' static members are accessed. 
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Sub New()
			' No validator and no query; the entity starts marked new.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Sub New(ByVal strVendorPaymentVoucherId As System.String)
			' Queries the database at once; a key with no row leaves the entity marked new.
			Me.InitClassFetch(strVendorPaymentVoucherId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Sub New(ByVal strVendorPaymentVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strVendorPaymentVoucherId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Sub New(ByVal strVendorPaymentVoucherId As System.String, ByVal validator As IValidator)
			Me.InitClassFetch(strVendorPaymentVoucherId, validator, Nothing)
		End Sub
		
		''' <summary>CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base restores the entity's own state before the related members are read.
			MyBase.New(info, context)
			
			' _accountCheque
			Me._accountCheque = CType(info.GetValue("_accountCheque", GetType(AccountChequeEntity)), AccountChequeEntity)
			' The keys read here must match the names written in GetObjectData. The restored
			' entity's AfterSave is hooked to OnEntityAfterSave so saving it still notifies this
			' entity.
			If (Not Me._accountCheque Is Nothing) Then
				AddHandler Me._accountCheque.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._accountChequeReturnsNewIfNotFound = info.GetBoolean("_accountChequeReturnsNewIfNotFound")
			Me._alwaysFetchAccountCheque = info.GetBoolean("_alwaysFetchAccountCheque")
			Me._alreadyFetchedAccountCheque = info.GetBoolean("_alreadyFetchedAccountCheque")
			
			' _bank
			Me._bank = CType(info.GetValue("_bank", GetType(BankEntity)), BankEntity)
			' Same pairing as the cheque: the keys match GetObjectData, and the restored bank's
			' AfterSave is hooked here.
			If (Not Me._bank Is Nothing) Then
				AddHandler Me._bank.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._bankReturnsNewIfNotFound = info.GetBoolean("_bankReturnsNewIfNotFound")
			Me._alwaysFetchBank = info.GetBoolean("_alwaysFetchBank")
			Me._alreadyFetchedBank = info.GetBoolean("_alreadyFetchedBank")
			
			' _bankAccount
			Me._bankAccount = CType(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
			If (Not Me._bankAccount Is Nothing) Then
				AddHandler Me._bankAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			Me._alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			Me._alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")
			
			' _cashAccount
			Me._cashAccount = CType(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			If (Not Me._cashAccount Is Nothing) Then
				AddHandler Me._cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			Me._alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			Me._alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")
			
			' _paymentType
			Me._paymentType = CType(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity)
			If (Not Me._paymentType Is Nothing) Then
				AddHandler Me._paymentType.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
			Me._alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
			Me._alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")
			
			' _vendor
			Me._vendor = CType(info.GetValue("_vendor", GetType(VendorEntity)), VendorEntity)
			If (Not Me._vendor Is Nothing) Then
				AddHandler Me._vendor.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
			Me._alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
			Me._alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")

			' Runs last, once every related member and flag has been restored.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed. The InstanceToSyncTonOrFrom is set to the entity related to the FK field
		''' by its property and will sync to the field it self.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed FK value makes the held related entity stale. It is detached without
			' resetting the FK, because the new value was just written, and its fetched flag is
			' cleared. The next access then loads the row for the new value. Example: StrVendorId
			' goes from "V1" to "V2". The held V1 vendor is dropped and reading Vendor fetches V2.
			Select Case CType(fieldIndex, VendorPaymentVoucherFieldIndex)
				Case VendorPaymentVoucherFieldIndex.IntPaymentTypeId
					Me.DesetupSyncPaymentType(True, False)
					Me._alreadyFetchedPaymentType = False
				Case VendorPaymentVoucherFieldIndex.StrVendorId
					Me.DesetupSyncVendor(True, False)
					Me._alreadyFetchedVendor = False
				Case VendorPaymentVoucherFieldIndex.StrChequeId
					Me.DesetupSyncAccountCheque(True, False)
					Me._alreadyFetchedAccountCheque = False
				Case VendorPaymentVoucherFieldIndex.StrBankAccountId
					Me.DesetupSyncBankAccount(True, False)
					Me._alreadyFetchedBankAccount = False
				Case VendorPaymentVoucherFieldIndex.StrCashAccountId
					Me.DesetupSyncCashAccount(True, False)
					Me._alreadyFetchedCashAccount = False
				Case VendorPaymentVoucherFieldIndex.StrBankId
					Me.DesetupSyncBank(True, False)
					Me._alreadyFetchedBank = False
				' Fields that are not FKs of these six relations get the base handling.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		
		''' <summary>Post ReadXml() fixups. Will be called inside a lock statement, so it's thread save.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a related member counts as fetched exactly when the XML supplied
			' it. Supplied entities are not overwritten by lazy loading, and absent ones are still
			' fetched on first access.
			Me._alreadyFetchedAccountCheque = (Not Me._accountCheque Is Nothing)
			Me._alreadyFetchedBank = (Not Me._bank Is Nothing)
			Me._alreadyFetchedBankAccount = (Not Me._bankAccount Is Nothing)
			Me._alreadyFetchedCashAccount = (Not Me._cashAccount Is Nothing)
			Me._alreadyFetchedPaymentType = (Not Me._paymentType Is Nothing)
			Me._alreadyFetchedVendor = (Not Me._vendor Is Nothing)
		End Sub

		''' <summary>Gets a RelationCollection which tells how this Entity, of type VendorPaymentVoucherEntity, is related to other entities. 
		''' Will return a 0-length collection if the entity isn't related to other entities. 
		''' Caller owns the returned collection.</summary>
		''' <returns>RelationCollection with the relations this entity has to other entities</returns>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return VendorPaymentVoucherEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets a RelationCollection which tells how this Entity, of type VendorPaymentVoucherEntity, is related to other entities. 
		''' Will return a 0-length collection if the entity isn't related to other entities. 
		''' Caller owns the returned collection.</summary>
		''' <returns>RelationCollection with the relations this entity has to other entities</returns>
		Public Overloads Shared Function GetRelationsForField(fieldName As String) As RelationCollection
			' A new collection on every call. Names with no matching Case give an empty
			' collection, never Nothing.
			Dim toReturn As RelationCollection = New RelationCollection()
		
			Select Case fieldName
				Case "AccountCheque"
					toReturn.Add(Relations.AccountChequeEntityUsingStrChequeId)
				Case "Bank"
					toReturn.Add(Relations.BankEntityUsingStrBankId)
				Case "BankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrBankAccountId)
				Case "CashAccount"
					toReturn.Add(Relations.CashAccountEntityUsingStrCashAccountId)
				Case "PaymentType"
					toReturn.Add(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Case "Vendor"
					toReturn.Add(Relations.VendorEntityUsingStrVendorId)
				Case Else
			End Select
			Return toReturn
		End Function

#Region "ISerializable Members"

		''' <summary>Serializes this entity into the passed in SerializationInfo</summary>
		''' <param name="info">The SerializationInfo to write the values to</param>
		''' <param name="context">The requested destination for serialization</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim relatedEntity As IEntity = Nothing
			Dim toSerialize As IEntityCollection = Nothing

			' _accountCheque
			relatedEntity = Nothing
			' For a voucher marked for deletion each related entity is written as Nothing, while
			' its three flags are written unchanged.
			If (Not Me.MarkedForDeletion) Then
				relatedEntity = Me._accountCheque
			End If
			' These key names are read back by the deserialization constructor and must stay
			' identical on both sides.
			info.AddValue("_accountCheque", relatedEntity)
			info.AddValue("_accountChequeReturnsNewIfNotFound", Me._accountChequeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccountCheque", Me._alwaysFetchAccountCheque)
			info.AddValue("_alreadyFetchedAccountCheque", Me._alreadyFetchedAccountCheque)

			' _bank
			relatedEntity = Nothing
			' As with the cheque, a voucher marked for deletion writes Nothing for the bank but
			' keeps its flags.
			If (Not Me.MarkedForDeletion) Then
				relatedEntity = Me._bank
			End If
			info.AddValue("_bank", relatedEntity)
			info.AddValue("_bankReturnsNewIfNotFound", Me._bankReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBank", Me._alwaysFetchBank)
			info.AddValue("_alreadyFetchedBank", Me._alreadyFetchedBank)

			' _bankAccount
			relatedEntity = Nothing
			If (Not Me.MarkedForDeletion) Then
				relatedEntity = Me._bankAccount
			End If
			info.AddValue("_bankAccount", relatedEntity)
			info.AddValue("_bankAccountReturnsNewIfNotFound", Me._bankAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBankAccount", Me._alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", Me._alreadyFetchedBankAccount)

			' _cashAccount
			relatedEntity = Nothing
			If (Not Me.MarkedForDeletion) Then
				relatedEntity = Me._cashAccount
			End If
			info.AddValue("_cashAccount", relatedEntity)
			info.AddValue("_cashAccountReturnsNewIfNotFound", Me._cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", Me._alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", Me._alreadyFetchedCashAccount)

			' _paymentType
			relatedEntity = Nothing
			If (Not Me.MarkedForDeletion) Then
				relatedEntity = Me._paymentType
			End If
			info.AddValue("_paymentType", relatedEntity)
			info.AddValue("_paymentTypeReturnsNewIfNotFound", Me._paymentTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPaymentType", Me._alwaysFetchPaymentType)
			info.AddValue("_alreadyFetchedPaymentType", Me._alreadyFetchedPaymentType)

			' _vendor
			relatedEntity = Nothing
			If (Not Me.MarkedForDeletion) Then
				relatedEntity = Me._vendor
			End If
			info.AddValue("_vendor", relatedEntity)
			info.AddValue("_vendorReturnsNewIfNotFound", Me._vendorReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchVendor", Me._alwaysFetchVendor)
			info.AddValue("_alreadyFetchedVendor", Me._alreadyFetchedVendor)

			MyBase.GetObjectData(info, context)
		End Sub

#End Region

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "AccountCheque"
					' The flag is set before the assignment so any sync set up during it sees the
					' entity as already fetched. The getter then does not replace the handed-in
					' entity with a fresh query.
					Me._alreadyFetchedAccountCheque = True
					Me.AccountCheque = DirectCast(entity, AccountChequeEntity)
				Case "Bank"
					Me._alreadyFetchedBank = True
					Me.Bank = DirectCast(entity, BankEntity)
				Case "BankAccount"
					Me._alreadyFetchedBankAccount = True
					Me.BankAccount = DirectCast(entity, BankAccountEntity)
				Case "CashAccount"
					Me._alreadyFetchedCashAccount = True
					Me.CashAccount = DirectCast(entity, CashAccountEntity)
				Case "PaymentType"
					Me._alreadyFetchedPaymentType = True
					Me.PaymentType = DirectCast(entity, PaymentTypeEntity)
				Case "Vendor"
					Me._alreadyFetchedVendor = True
					Me.Vendor = DirectCast(entity, VendorEntity)
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Related entity.</param>
		''' <param name="fieldName">Name of the field mapped onto the property which has to be set.</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "AccountCheque"
						Me.SetupSyncAccountCheque(relatedEntity)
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
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified. If the property is a collection, it will remove the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Related entity.</param>
		''' <param name="fieldName">Name of the property.</param>
		''' <param name="signalRelatedEntityManyToOne">Set to true if the setter call is done from a related Many-to-One entity. Will invoke the ManyToOneRelatedEntityIsGoingAway
		''' callback on the related Many-to-One</param>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Names other than the six relations leave everything unchanged.
			Select Case fieldName
				Case "AccountCheque"
					' The call comes from the related side, so it is not signalled back. The FK
					' field is reset because the link is gone.
					Me.DesetupSyncAccountCheque(False, True)
				Case "Bank"
					Me.DesetupSyncBank(False, True)
				Case "BankAccount"
					Me.DesetupSyncBankAccount(False, True)
				Case "CashAccount"
					Me.DesetupSyncCashAccount(False, True)
				Case "PaymentType"
					Me.DesetupSyncPaymentType(False, True)
				Case "Vendor"
					Me.DesetupSyncVendor(False, True)
				Case Else
					Exit Sub
			End Select
		End Sub

		''' <summary>
		''' Gets a list of Related entities from this entity found in their properties marked with TargetType.Any
		''' </summary>
		''' <returns>List of related entities</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always empty for this entity.
			Dim toReturn As New List(Of IEntity)()
			
			Return toReturn
		End Function

		''' <summary>
		''' Gets a list of Related entities from this entity found in their properties marked with TargetType.Associated or TargetType.Any
		''' </summary>
		''' <returns>List of related entities</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Lists only the related entities already held, in a fixed order. It reads the fields
			' directly, so it never triggers a fetch, and the list is empty when nothing is
			' loaded.
			If (Not Me._accountCheque Is Nothing) Then
				toReturn.Add(Me._accountCheque)
			End If
			If (Not Me._bank Is Nothing) Then
				toReturn.Add(Me._bank)
			End If
			If (Not Me._bankAccount Is Nothing) Then
				toReturn.Add(Me._bankAccount)
			End If
			If (Not Me._cashAccount Is Nothing) Then
				toReturn.Add(Me._cashAccount)
			End If
			If (Not Me._paymentType Is Nothing) Then
				toReturn.Add(Me._paymentType)
			End If
			If (Not Me._vendor Is Nothing) Then
				toReturn.Add(Me._vendor)
			End If
	
			Return toReturn
		End Function

		''' <summary>
		''' Gets a list of CollectionBase instances containing related entities 
		''' </summary>
		''' <returns>List of EntityCollection instances</returns>
		''' <remarks>The contents of the list depends on the properties of the SelfServicing template which have been set on the generated entities. </remarks>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity holds no related collections, so the list is always empty.
			Dim toReturn As New List(Of IEntityCollection)()

		
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strVendorPaymentVoucherId">PK value for VendorPaymentVoucher which data should be fetched into this VendorPaymentVoucher object</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strVendorPaymentVoucherId As System.String) As Boolean
			Return Me.FetchUsingPK(strVendorPaymentVoucherId, Nothing, Nothing, Nothing)
		End Function
	
		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strVendorPaymentVoucherId">PK value for VendorPaymentVoucher which data should be fetched into this VendorPaymentVoucher object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strVendorPaymentVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strVendorPaymentVoucherId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strVendorPaymentVoucherId">PK value for VendorPaymentVoucher which data should be fetched into this VendorPaymentVoucher object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which overrules the active context.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strVendorPaymentVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Me.Fetch(strVendorPaymentVoucherId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strVendorPaymentVoucherId">PK value for VendorPaymentVoucher which data should be fetched into this VendorPaymentVoucher object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which overrules the active context.</param>
		''' <param name="excludedIncludedFields">The excluded included fields object to use for this fetch, which will override the default on the context or on the entity</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strVendorPaymentVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strVendorPaymentVoucherId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the key value currently in memory, with no prefetch path, context or field
			' list.
			Return Me.Fetch(Me.StrVendorPaymentVoucherId, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Determines whether the original value of the field is null</summary>
		''' <param name="fieldIndex">Index of field.</param>
		''' <returns>true if the value is null</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As VendorPaymentVoucherFieldIndex) As Boolean
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Determines whether the current value is null</summary>
		''' <param name="fieldIndex">Index of field.</param>
		''' <returns>true if the value is null</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As VendorPaymentVoucherFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Creates an array of all relations to other tables this table has in code. This is used for filtered prefetches.</summary>
		''' <returns>An array of IEntityRelation objects which represent all relations to other tables this table has in code</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New VendorPaymentVoucherRelations).GetAllRelations()
		End Function
	
		''' <summary>Retrieves the related entity of type 'AccountChequeEntity', using a relation of type 'n:1'</summary>
		''' <returns>A AccountChequeEntity object.</returns>
		Public Overridable Function GetSingleAccountCheque() As AccountChequeEntity
			Return GetSingleAccountCheque(false)
		End Function

		''' <summary>Retrieves the related entity of type 'AccountChequeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related entity and will refetch the related entity from persistent storage</param>
		''' <returns>A AccountChequeEntity object.</returns>
		Public Overridable Function GetSingleAccountCheque(forceFetch As Boolean) As AccountChequeEntity
			' Loads only when not yet fetched, when forced, or when AlwaysFetchAccountCheque is
			' set. It never loads while serializing, while deserializing or in design mode, so in
			' those states only what is already held is returned.
			If ( (Not _alreadyFetchedAccountCheque) OR forceFetch OR _alwaysFetchAccountCheque) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' When this is False no query runs and wasSuccessful stays False. The branches
				' below then choose between an empty new entity, the entity already held and
				' Nothing.
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(VendorPaymentVoucherEntity.Relations.AccountChequeEntityUsingStrChequeId)
				' toFetch is enlisted before the query so the fetch runs inside this entity's
				' transaction. It is taken out again below when the fetch did not succeed.
				Dim toFetch As	AccountChequeEntity = New AccountChequeEntity()
				if (ParticipatesInTransaction) then
					Transaction.Add(toFetch)
				end if
				Dim wasSuccessful As Boolean = false
				if (shouldProcess)
					wasSuccessful = toFetch.FetchUsingPK(Me.StrChequeId)
				end if
				
				If (wasSuccessful) 
					If(Not Me.ActiveContext Is Nothing) Then
						' With an active context, the instance the context already holds for this
						' key is used instead, so one context keeps one object per row.
						toFetch = CType(Me.ActiveContext.Get(toFetch), AccountChequeEntity)
					End If
					' Assigned through the property, not the field, so the link is set up on both
					' sides.
					Me.AccountCheque = toFetch
				ElseIf(Me._accountChequeReturnsNewIfNotFound) Then
					' Reached only when the fetch failed and ReturnsNewIfNotFound is set. If lazy
					' loading was allowed, the empty new entity always replaces the current one.
					' If lazy loading was suppressed, an entity already held is kept, and the
					' empty one is used only when nothing is held.
					If(shouldProcess OrElse Not shouldProcess AndAlso Me._accountCheque Is Nothing) Then
						Me.AccountCheque = toFetch
					End If
				Else
					' A failed fetch with ReturnsNewIfNotFound False clears the link, including an
					' entity held before a forced fetch.
					Me.AccountCheque = Nothing
				End If
				' The flag records success only. A missing row or a suppressed lazy load leaves it
				' False, so the next access queries again. Example: StrChequeId names no existing
				' row and AccountChequeReturnsNewIfNotFound is True. Each read of AccountCheque
				' then runs the query again and hands back a fresh empty AccountChequeEntity.
				Me._alreadyFetchedAccountCheque = wasSuccessful
				if(ParticipatesInTransaction AndAlso Not wasSuccessful)then
					Transaction.Remove(toFetch)
				end if
			End If
			Return _accountCheque
		End Function

		''' <summary>Retrieves the related entity of type 'BankEntity', using a relation of type 'n:1'</summary>
		''' <returns>A BankEntity object.</returns>
		Public Overridable Function GetSingleBank() As BankEntity
			Return GetSingleBank(false)
		End Function

		''' <summary>Retrieves the related entity of type 'BankEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related entity and will refetch the related entity from persistent storage</param>
		''' <returns>A BankEntity object.</returns>
		Public Overridable Function GetSingleBank(forceFetch As Boolean) As BankEntity
			' Same rules as GetSingleAccountCheque: loads when not fetched, forced or
			' always-fetch, and never while serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedBank) OR forceFetch OR _alwaysFetchBank) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(VendorPaymentVoucherEntity.Relations.BankEntityUsingStrBankId)
				Dim toFetch As	BankEntity = New BankEntity()
				if (ParticipatesInTransaction) then
					Transaction.Add(toFetch)
				end if
				Dim wasSuccessful As Boolean = false
				if (shouldProcess)
					wasSuccessful = toFetch.FetchUsingPK(Me.StrBankId)
				end if
				
				If (wasSuccessful) 
					If(Not Me.ActiveContext Is Nothing) Then
						toFetch = CType(Me.ActiveContext.Get(toFetch), BankEntity)
					End If
					Me.Bank = toFetch
				ElseIf(Me._bankReturnsNewIfNotFound) Then
					' With lazy loading suppressed, a bank already held is kept; the empty new one
					' is used only when nothing is held.
					If(shouldProcess OrElse Not shouldProcess AndAlso Me._bank Is Nothing) Then
						Me.Bank = toFetch
					End If
				Else
					Me.Bank = Nothing
				End If
				' Only a successful fetch marks the bank as fetched, so a missing row is queried
				' again on the next read.
				Me._alreadyFetchedBank = wasSuccessful
				if(ParticipatesInTransaction AndAlso Not wasSuccessful)then
					Transaction.Remove(toFetch)
				end if
			End If
			Return _bank
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A BankAccountEntity object.</returns>
		Public Overridable Function GetSingleBankAccount() As BankAccountEntity
			Return GetSingleBankAccount(false)
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related entity and will refetch the related entity from persistent storage</param>
		''' <returns>A BankAccountEntity object.</returns>
		Public Overridable Function GetSingleBankAccount(forceFetch As Boolean) As BankAccountEntity
			' Same rules as GetSingleAccountCheque: loads when not fetched, forced or
			' always-fetch, and never while serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedBankAccount) OR forceFetch OR _alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(VendorPaymentVoucherEntity.Relations.BankAccountEntityUsingStrBankAccountId)
				Dim toFetch As	BankAccountEntity = New BankAccountEntity()
				if (ParticipatesInTransaction) then
					Transaction.Add(toFetch)
				end if
				Dim wasSuccessful As Boolean = false
				if (shouldProcess)
					wasSuccessful = toFetch.FetchUsingPK(Me.StrBankAccountId)
				end if
				
				If (wasSuccessful) 
					If(Not Me.ActiveContext Is Nothing) Then
						toFetch = CType(Me.ActiveContext.Get(toFetch), BankAccountEntity)
					End If
					Me.BankAccount = toFetch
				ElseIf(Me._bankAccountReturnsNewIfNotFound) Then
					' With lazy loading suppressed, a bank account already held is kept; the empty
					' new one is used only when nothing is held.
					If(shouldProcess OrElse Not shouldProcess AndAlso Me._bankAccount Is Nothing) Then
						Me.BankAccount = toFetch
					End If
				Else
					Me.BankAccount = Nothing
				End If
				' Only a successful fetch marks the bank account as fetched, so a missing row is
				' queried again on the next read.
				Me._alreadyFetchedBankAccount = wasSuccessful
				if(ParticipatesInTransaction AndAlso Not wasSuccessful)then
					Transaction.Remove(toFetch)
				end if
			End If
			Return _bankAccount
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>A CashAccountEntity object.</returns>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(false)
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related entity and will refetch the related entity from persistent storage</param>
		''' <returns>A CashAccountEntity object.</returns>
		Public Overridable Function GetSingleCashAccount(forceFetch As Boolean) As CashAccountEntity
			' Same rules as GetSingleAccountCheque: loads when not fetched, forced or
			' always-fetch, and never while serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedCashAccount) OR forceFetch OR _alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(VendorPaymentVoucherEntity.Relations.CashAccountEntityUsingStrCashAccountId)
				Dim toFetch As	CashAccountEntity = New CashAccountEntity()
				if (ParticipatesInTransaction) then
					Transaction.Add(toFetch)
				end if
				Dim wasSuccessful As Boolean = false
				if (shouldProcess)
					wasSuccessful = toFetch.FetchUsingPK(Me.StrCashAccountId)
				end if
				
				If (wasSuccessful) 
					If(Not Me.ActiveContext Is Nothing) Then
						toFetch = CType(Me.ActiveContext.Get(toFetch), CashAccountEntity)
					End If
					Me.CashAccount = toFetch
				ElseIf(Me._cashAccountReturnsNewIfNotFound) Then
					' With lazy loading suppressed, a cash account already held is kept; the empty
					' new one is used only when nothing is held.
					If(shouldProcess OrElse Not shouldProcess AndAlso Me._cashAccount Is Nothing) Then
						Me.CashAccount = toFetch
					End If
				Else
					Me.CashAccount = Nothing
				End If
				' Only a successful fetch marks the cash account as fetched, so a missing row is
				' queried again on the next read.
				Me._alreadyFetchedCashAccount = wasSuccessful
				if(ParticipatesInTransaction AndAlso Not wasSuccessful)then
					Transaction.Remove(toFetch)
				end if
			End If
			Return _cashAccount
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity', using a relation of type 'n:1'</summary>
		''' <returns>A PaymentTypeEntity object.</returns>
		Public Overridable Function GetSinglePaymentType() As PaymentTypeEntity
			Return GetSinglePaymentType(false)
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related entity and will refetch the related entity from persistent storage</param>
		''' <returns>A PaymentTypeEntity object.</returns>
		Public Overridable Function GetSinglePaymentType(forceFetch As Boolean) As PaymentTypeEntity
			' Same rules as GetSingleAccountCheque: loads when not fetched, forced or
			' always-fetch, and never while serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedPaymentType) OR forceFetch OR _alwaysFetchPaymentType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(VendorPaymentVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Dim toFetch As	PaymentTypeEntity = New PaymentTypeEntity()
				if (ParticipatesInTransaction) then
					Transaction.Add(toFetch)
				end if
				Dim wasSuccessful As Boolean = false
				if (shouldProcess)
					wasSuccessful = toFetch.FetchUsingPK(Me.IntPaymentTypeId)
				end if
				
				If (wasSuccessful) 
					If(Not Me.ActiveContext Is Nothing) Then
						toFetch = CType(Me.ActiveContext.Get(toFetch), PaymentTypeEntity)
					End If
					Me.PaymentType = toFetch
				ElseIf(Me._paymentTypeReturnsNewIfNotFound) Then
					' With lazy loading suppressed, a payment type already held is kept; the empty
					' new one is used only when nothing is held.
					If(shouldProcess OrElse Not shouldProcess AndAlso Me._paymentType Is Nothing) Then
						Me.PaymentType = toFetch
					End If
				Else
					Me.PaymentType = Nothing
				End If
				' Only a successful fetch marks the payment type as fetched, so a missing row is
				' queried again on the next read.
				Me._alreadyFetchedPaymentType = wasSuccessful
				if(ParticipatesInTransaction AndAlso Not wasSuccessful)then
					Transaction.Remove(toFetch)
				end if
			End If
			Return _paymentType
		End Function

		''' <summary>Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <returns>A VendorEntity object.</returns>
		Public Overridable Function GetSingleVendor() As VendorEntity
			Return GetSingleVendor(false)
		End Function

		''' <summary>Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related entity and will refetch the related entity from persistent storage</param>
		''' <returns>A VendorEntity object.</returns>
		Public Overridable Function GetSingleVendor(forceFetch As Boolean) As VendorEntity
			' Same rules as GetSingleAccountCheque: loads when not fetched, forced or
			' always-fetch, and never while serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedVendor) OR forceFetch OR _alwaysFetchVendor) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(VendorPaymentVoucherEntity.Relations.VendorEntityUsingStrVendorId)
				Dim toFetch As	VendorEntity = New VendorEntity()
				if (ParticipatesInTransaction) then
					Transaction.Add(toFetch)
				end if
				Dim wasSuccessful As Boolean = false
				if (shouldProcess)
					wasSuccessful = toFetch.FetchUsingPK(Me.StrVendorId)
				end if
				
				If (wasSuccessful) 
					If(Not Me.ActiveContext Is Nothing) Then
						toFetch = CType(Me.ActiveContext.Get(toFetch), VendorEntity)
					End If
					Me.Vendor = toFetch
				ElseIf(Me._vendorReturnsNewIfNotFound) Then
					' With lazy loading suppressed, a vendor already held is kept; the empty new
					' one is used only when nothing is held.
					If(shouldProcess OrElse Not shouldProcess AndAlso Me._vendor Is Nothing) Then
						Me.Vendor = toFetch
					End If
				Else
					Me.Vendor = Nothing
				End If
				' Only a successful fetch marks the vendor as fetched, so a missing row is queried
				' again on the next read.
				Me._alreadyFetchedVendor = wasSuccessful
				if(ParticipatesInTransaction AndAlso Not wasSuccessful)then
					Transaction.Remove(toFetch)
				end if
			End If
			Return _vendor
		End Function

		''' <summary>
		''' Adds all internal related entities and this entity to the active context
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only entities already held join the context. Ones loaded later come in through
			' ActiveContext.Get in the GetSingle methods.
			If(Not Me._accountCheque Is Nothing) Then
				Me._accountCheque.ActiveContext = Me.ActiveContext
			End If
			If(Not Me._bank Is Nothing) Then
				Me._bank.ActiveContext = Me.ActiveContext
			End If
			If(Not Me._bankAccount Is Nothing) Then
				Me._bankAccount.ActiveContext = Me.ActiveContext
			End If
			If(Not Me._cashAccount Is Nothing) Then
				Me._cashAccount.ActiveContext = Me.ActiveContext
			End If
			If(Not Me._paymentType Is Nothing) Then
				Me._paymentType.ActiveContext = Me.ActiveContext
			End If
			If(Not Me._vendor Is Nothing) Then
				Me._vendor.ActiveContext = Me.ActiveContext
			End If
		End Sub
		
		''' <summary>
		''' Saves the entity to the persistent storage. Calls into the related DAO object.
		''' </summary>
		''' <returns>Returns true if it has to be saved, false otherwise. Will throw a LoadEntityFieldsException if the action can't be performed.</returns>
		''' <exception cref="LoadEntityFieldsException">If the entity can't be saved or isn't valid</exception>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As VendorPaymentVoucherDAO = CType(Me.CreateDAOInstance(), VendorPaymentVoucherDAO)
			' The insert runs in the entity's current transaction, if one is set.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Saves the entity to the persistent storage. Calls into the related DAO object.</summary>
		''' <returns>Returns true if it has to be saved, false otherwise. Will throw a LoadEntityFieldsException if the action can't be performed.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As VendorPaymentVoucherDAO = CType(Me.CreateDAOInstance(), VendorPaymentVoucherDAO)
			' The update runs in the entity's current transaction, if one is set.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Saves the entity to the persistent storage. Calls into the related DAO object.</summary>
		''' <param name="updateRestriction">Expression to allow adding a conditional predicate to the where clause used by the update query. It can be used to 
		''' create an 'optimistic concurrency' save on the entity.</param>
		''' <returns>Returns true if it has to be saved, false otherwise. Will throw a LoadEntityFieldsException if the action can't be performed.</returns>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As VendorPaymentVoucherDAO = CType(Me.CreateDAOInstance(), VendorPaymentVoucherDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Method which sets this entity empty, it will also initialize the fields collection.</summary>
		''' <param name="validatorToUse">The validator to use for this entity.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()
			Me.Fields = Me.CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse
			' Unlike InitClassFetch, the fields exist before the members are reset, and no query
			' runs.
			Me.InitClassMembers()

			Me.OnInitialized()
		End Sub

		''' <summary>Creates new fields collection object.</summary>
		''' <returns>IEntityFields instance</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.VendorPaymentVoucherEntity)
		End Function

		''' <summary>Creates a new Transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary>Creates the ITypeDefaultValue object this entity will use. By default it returns a new instance of TypeDefaultValue but the user can override
		''' this method to return a different implementation. </summary>
		''' <returns>Unique instance of an ITypeDefaultValue implementation.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function
		
		''' <summary>
		''' Gets all related data objects which have been prefetched over all relations of this entity. The dictionary is keyed by the name of the property of this class. The values are
		''' either IEntity or IEntityCollection references.
		''' </summary>
		''' <returns></returns>
		Public Overrides Function GetRelatedData() As  Dictionary(Of String, Object)
			Dim toReturn As  Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			
			' All six keys are always present, with Nothing for members not held. The fields are
			' read directly, so nothing is fetched.
			toReturn.Add("AccountCheque", Me._accountCheque)
			toReturn.Add("Bank", Me._bank)
			toReturn.Add("BankAccount", Me._bankAccount)
			toReturn.Add("CashAccount", Me._cashAccount)
			toReturn.Add("PaymentType", Me._paymentType)
			toReturn.Add("Vendor", Me._vendor)
					
			Return toReturn
		End Function

		''' <summary>
		''' Initializes this instance, fetches the requested entry with pkValue and will initialize prefetch paths for related entities if specified. 
		''' When validator is specified, it will set validator in internal object. Besides that the instance is initialized with pkValue, if an entity with that value is found.
		''' </summary>
		''' <param name="strVendorPaymentVoucherId">The PK value for the VendorPaymentVoucher which data should be fetched into this VendorPaymentVoucher object</param>
		''' <param name="validator">The validator object for this VendorPaymentVoucherEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strVendorPaymentVoucherId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()
			Me.Validator = validator
			' Members are reset before the fetch because a prefetch path fills related members
			' during it, and a reset afterward would discard them.
			Me.InitClassMembers()
			Me.Fields = Me.CreateFields()

			Dim fetchResult As Boolean = Me.Fetch(strVendorPaymentVoucherId, prefetchPathToUse, Nothing, Nothing)
			' A key with no row leaves the entity marked new, so a later save inserts rather than
			' updates.
			Me.IsNew = (Not fetchResult)

			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the members, after a clone action.</summary>
		Private Sub InitClassMembers()
			Me._accountCheque = Nothing
			' Defaults for every relation: a missing row gives an empty new related entity instead
			' of Nothing, and each relation loads once, not on every read.
			Me._accountChequeReturnsNewIfNotFound = True
			Me._alwaysFetchAccountCheque = False
			Me._alreadyFetchedAccountCheque = False
			Me._bank = Nothing
			Me._bankReturnsNewIfNotFound = True
			Me._alwaysFetchBank = False
			Me._alreadyFetchedBank = False
			Me._bankAccount = Nothing
			Me._bankAccountReturnsNewIfNotFound = True
			Me._alwaysFetchBankAccount = False
			Me._alreadyFetchedBankAccount = False
			Me._cashAccount = Nothing
			Me._cashAccountReturnsNewIfNotFound = True
			Me._alwaysFetchCashAccount = False
			Me._alreadyFetchedCashAccount = False
			Me._paymentType = Nothing
			Me._paymentTypeReturnsNewIfNotFound = True
			Me._alwaysFetchPaymentType = False
			Me._alreadyFetchedPaymentType = False
			Me._vendor = Nothing
			Me._vendorReturnsNewIfNotFound = True
			Me._alwaysFetchVendor = False
			Me._alreadyFetchedVendor = False

			' Runs after the defaults, so injected values and anything set in
			' OnInitClassMembersComplete take precedence over them.
			Me.PerformDependencyInjection()

			Me.OnInitClassMembersComplete()
		End Sub
		
		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Runs once, from the shared constructor. Every field gets its own empty dictionary
			' keyed by property name, and all instances share these dictionaries.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' A repeated key would make Add throw inside the shared constructor. The type would
			' then fail with a TypeInitializationException on every use.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorPaymentVoucherId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)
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
			_fieldsCustomProperties.Add("StrChequeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrChequeNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmChequeDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankId", fieldHashtable)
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
		
		''' <summary>Removes the sync logic for member _accountCheque</summary>
		''' <param name="signalRelatedEntity">if set to true it will call SyncRelatedEntity(), otherwise it will call UnSyncRelatedEntity</param>
		''' <param name="resetFKFields">if set to true it will also call ResetFKFields() after the related entity was unset.</param>
		Private Sub DesetupSyncAccountCheque(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The handler delegate is built anew, but it compares equal to the one added in
			' SetupSyncAccountCheque because target and method match. That is what lets the base
			' remove it.
			Me.PerformDesetupSyncRelatedEntity(_accountCheque, New PropertyChangedEventHandler(AddressOf Me.OnAccountChequePropertyChanged), "AccountCheque", VendorPaymentVoucherEntity.Relations.AccountChequeEntityUsingStrChequeId, True, signalRelatedEntity, "VendorPaymentVoucher", resetFKFields, New Integer() {CInt(VendorPaymentVoucherFieldIndex.StrChequeId)})
			' Cleared only after the base call, which needs the old instance.
			Me._accountCheque = Nothing
		End Sub
		
		''' <summary>setups the sync logic for member _accountCheque</summary>
		''' <param name="relatedEntity">Related entity to setup the sync logic for</param>
		Private Sub SetupSyncAccountCheque(ByVal relatedEntity As IEntity)
			' Reassigning the instance already held does nothing, so the link is not torn down,
			' with its FK reset, only to be rebuilt.
			If(Not Object.ReferenceEquals(Me._accountCheque, relatedEntity))
				' The previous entity is detached and signalled, and the FK is reset, before the
				' new one is stored and wired.
				Me.DesetupSyncAccountCheque(True, True)
				Me._accountCheque = CType(relatedEntity, AccountChequeEntity)
				' The fetched flag is passed through unchanged; it is not set here. Callers that
				' must mark the entity as fetched do so before reaching this point.
				Me.PerformSetupSyncRelatedEntity(Me._accountCheque, New PropertyChangedEventHandler(AddressOf Me.OnAccountChequePropertyChanged), "AccountCheque", VendorPaymentVoucherEntity.Relations.AccountChequeEntityUsingStrChequeId, True, Me._alreadyFetchedAccountCheque, New String() { })
			End If			
		End Sub
		
		''' <summary>Handles property change notifications which are forwarded from related entities of type AccountChequeEntity. By overriding this method subclasses
		''' can perform extra logic or can react on related entities property changes.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance containing the event data.</param>
		Private Sub OnAccountChequePropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			' Every property name falls to Case Else, so changes on the related cheque cause no
			' action here. The handler still exists because the sync setup needs a delegate to add
			' and remove.
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		
		End Sub
		
		''' <summary>Removes the sync logic for member _bank</summary>
		''' <param name="signalRelatedEntity">if set to true it will call SyncRelatedEntity(), otherwise it will call UnSyncRelatedEntity</param>
		''' <param name="resetFKFields">if set to true it will also call ResetFKFields() after the related entity was unset.</param>
		Private Sub DesetupSyncBank(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_bank, New PropertyChangedEventHandler(AddressOf Me.OnBankPropertyChanged), "Bank", VendorPaymentVoucherEntity.Relations.BankEntityUsingStrBankId, True, signalRelatedEntity, "VendorPaymentVoucher", resetFKFields, New Integer() {CInt(VendorPaymentVoucherFieldIndex.StrBankId)})
			' Cleared only after the base call, which needs the old instance.
			Me._bank = Nothing
		End Sub
		
		''' <summary>setups the sync logic for member _bank</summary>
		''' <param name="relatedEntity">Related entity to setup the sync logic for</param>
		Private Sub SetupSyncBank(ByVal relatedEntity As IEntity)
			' Reassigning the bank already held does nothing; otherwise the old one is detached
			' and its FK reset first.
			If(Not Object.ReferenceEquals(Me._bank, relatedEntity))
				Me.DesetupSyncBank(True, True)
				Me._bank = CType(relatedEntity, BankEntity)
				Me.PerformSetupSyncRelatedEntity(Me._bank, New PropertyChangedEventHandler(AddressOf Me.OnBankPropertyChanged), "Bank", VendorPaymentVoucherEntity.Relations.BankEntityUsingStrBankId, True, Me._alreadyFetchedBank, New String() { })
			End If			
		End Sub
		
		''' <summary>Handles property change notifications which are forwarded from related entities of type BankEntity. By overriding this method subclasses
		''' can perform extra logic or can react on related entities property changes.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance containing the event data.</param>
		Private Sub OnBankPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		
		End Sub
		
		''' <summary>Removes the sync logic for member _bankAccount</summary>
		''' <param name="signalRelatedEntity">if set to true it will call SyncRelatedEntity(), otherwise it will call UnSyncRelatedEntity</param>
		''' <param name="resetFKFields">if set to true it will also call ResetFKFields() after the related entity was unset.</param>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_bankAccount, New PropertyChangedEventHandler(AddressOf Me.OnBankAccountPropertyChanged), "BankAccount", VendorPaymentVoucherEntity.Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "VendorPaymentVoucher", resetFKFields, New Integer() {CInt(VendorPaymentVoucherFieldIndex.StrBankAccountId)})
			' Cleared only after the base call, which needs the old instance.
			Me._bankAccount = Nothing
		End Sub
		
		''' <summary>setups the sync logic for member _bankAccount</summary>
		''' <param name="relatedEntity">Related entity to setup the sync logic for</param>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
			' Reassigning the bank account already held does nothing; otherwise the old one is
			' detached and its FK reset first.
			If(Not Object.ReferenceEquals(Me._bankAccount, relatedEntity))
				Me.DesetupSyncBankAccount(True, True)
				Me._bankAccount = CType(relatedEntity, BankAccountEntity)
				Me.PerformSetupSyncRelatedEntity(Me._bankAccount, New PropertyChangedEventHandler(AddressOf Me.OnBankAccountPropertyChanged), "BankAccount", VendorPaymentVoucherEntity.Relations.BankAccountEntityUsingStrBankAccountId, True, Me._alreadyFetchedBankAccount, New String() { })
			End If			
		End Sub
		
		''' <summary>Handles property change notifications which are forwarded from related entities of type BankAccountEntity. By overriding this method subclasses
		''' can perform extra logic or can react on related entities property changes.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance containing the event data.</param>
		Private Sub OnBankAccountPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		
		End Sub
		
		''' <summary>Removes the sync logic for member _cashAccount</summary>
		''' <param name="signalRelatedEntity">if set to true it will call SyncRelatedEntity(), otherwise it will call UnSyncRelatedEntity</param>
		''' <param name="resetFKFields">if set to true it will also call ResetFKFields() after the related entity was unset.</param>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf Me.OnCashAccountPropertyChanged), "CashAccount", VendorPaymentVoucherEntity.Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "VendorPaymentVoucher", resetFKFields, New Integer() {CInt(VendorPaymentVoucherFieldIndex.StrCashAccountId)})
			' Cleared only after the base call, which needs the old instance.
			Me._cashAccount = Nothing
		End Sub
		
		''' <summary>setups the sync logic for member _cashAccount</summary>
		''' <param name="relatedEntity">Related entity to setup the sync logic for</param>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			' Reassigning the cash account already held does nothing; otherwise the old one is
			' detached and its FK reset first.
			If(Not Object.ReferenceEquals(Me._cashAccount, relatedEntity))
				Me.DesetupSyncCashAccount(True, True)
				Me._cashAccount = CType(relatedEntity, CashAccountEntity)
				Me.PerformSetupSyncRelatedEntity(Me._cashAccount, New PropertyChangedEventHandler(AddressOf Me.OnCashAccountPropertyChanged), "CashAccount", VendorPaymentVoucherEntity.Relations.CashAccountEntityUsingStrCashAccountId, True, Me._alreadyFetchedCashAccount, New String() { })
			End If			
		End Sub
		
		''' <summary>Handles property change notifications which are forwarded from related entities of type CashAccountEntity. By overriding this method subclasses
		''' can perform extra logic or can react on related entities property changes.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance containing the event data.</param>
		Private Sub OnCashAccountPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		
		End Sub
		
		''' <summary>Removes the sync logic for member _paymentType</summary>
		''' <param name="signalRelatedEntity">if set to true it will call SyncRelatedEntity(), otherwise it will call UnSyncRelatedEntity</param>
		''' <param name="resetFKFields">if set to true it will also call ResetFKFields() after the related entity was unset.</param>
		Private Sub DesetupSyncPaymentType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_paymentType, New PropertyChangedEventHandler(AddressOf Me.OnPaymentTypePropertyChanged), "PaymentType", VendorPaymentVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, signalRelatedEntity, "VendorPaymentVoucher", resetFKFields, New Integer() {CInt(VendorPaymentVoucherFieldIndex.IntPaymentTypeId)})
			' Cleared only after the base call, which needs the old instance.
			Me._paymentType = Nothing
		End Sub
		
		''' <summary>setups the sync logic for member _paymentType</summary>
		''' <param name="relatedEntity">Related entity to setup the sync logic for</param>
		Private Sub SetupSyncPaymentType(ByVal relatedEntity As IEntity)
			' Reassigning the payment type already held does nothing; otherwise the old one is
			' detached and its FK reset first.
			If(Not Object.ReferenceEquals(Me._paymentType, relatedEntity))
				Me.DesetupSyncPaymentType(True, True)
				Me._paymentType = CType(relatedEntity, PaymentTypeEntity)
				Me.PerformSetupSyncRelatedEntity(Me._paymentType, New PropertyChangedEventHandler(AddressOf Me.OnPaymentTypePropertyChanged), "PaymentType", VendorPaymentVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, Me._alreadyFetchedPaymentType, New String() { })
			End If			
		End Sub
		
		''' <summary>Handles property change notifications which are forwarded from related entities of type PaymentTypeEntity. By overriding this method subclasses
		''' can perform extra logic or can react on related entities property changes.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance containing the event data.</param>
		Private Sub OnPaymentTypePropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		
		End Sub
		
		''' <summary>Removes the sync logic for member _vendor</summary>
		''' <param name="signalRelatedEntity">if set to true it will call SyncRelatedEntity(), otherwise it will call UnSyncRelatedEntity</param>
		''' <param name="resetFKFields">if set to true it will also call ResetFKFields() after the related entity was unset.</param>
		Private Sub DesetupSyncVendor(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_vendor, New PropertyChangedEventHandler(AddressOf Me.OnVendorPropertyChanged), "Vendor", VendorPaymentVoucherEntity.Relations.VendorEntityUsingStrVendorId, True, signalRelatedEntity, "VendorPaymentVoucher", resetFKFields, New Integer() {CInt(VendorPaymentVoucherFieldIndex.StrVendorId)})
			' Cleared only after the base call, which needs the old instance.
			Me._vendor = Nothing
		End Sub
		
		''' <summary>setups the sync logic for member _vendor</summary>
		''' <param name="relatedEntity">Related entity to setup the sync logic for</param>
		Private Sub SetupSyncVendor(ByVal relatedEntity As IEntity)
			' Reassigning the vendor already held does nothing; otherwise the old one is detached
			' and its FK reset first.
			If(Not Object.ReferenceEquals(Me._vendor, relatedEntity))
				Me.DesetupSyncVendor(True, True)
				Me._vendor = CType(relatedEntity, VendorEntity)
				Me.PerformSetupSyncRelatedEntity(Me._vendor, New PropertyChangedEventHandler(AddressOf Me.OnVendorPropertyChanged), "Vendor", VendorPaymentVoucherEntity.Relations.VendorEntityUsingStrVendorId, True, Me._alreadyFetchedVendor, New String() { })
			End If			
		End Sub
		
		''' <summary>Handles property change notifications which are forwarded from related entities of type VendorEntity. By overriding this method subclasses
		''' can perform extra logic or can react on related entities property changes.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The PropertyChangedEventArgs instance containing the event data.</param>
		Private Sub OnVendorPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		
		End Sub

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strVendorPaymentVoucherId">PK value for VendorPaymentVoucher which data should be fetched into this VendorPaymentVoucher object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which overrules the default context and the active context</param>
		''' <param name="excludedIncludedFields">The ExcludedIncludedFields to use for the fetch. This overrules the default ExcludedIncludedFields specified on the Context instance.</param>
		''' <returns>True if the fetch succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strVendorPaymentVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim wasSuccessful As Boolean = False
			' Finally runs OnFetchComplete even when the DAO throws. The exception still
			' propagates and no value is returned.
			Try
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()

				' The key is written into field index 1 directly rather than through SetValue, so
				' it is in place when FetchExisting builds the query. The field at index 1 must
				' therefore remain the one holding StrVendorPaymentVoucherId.
				Me.Fields(1).ForcedCurrentValueWrite(strVendorPaymentVoucherId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is read from the fields' state after the call rather than from a return
				' value. A key with no row leaves the state other than Fetched, and the method
				' returns False.
				Dim fetchResult As Boolean = (Me.Fields.State = EntityState.Fetched)
				wasSuccessful = fetchResult
			Finally
				Me.OnFetchComplete()
			End Try
			Return wasSuccessful
		End Function

		''' <summary>Creates new DAO instance. DAO instances are used to perform (recursive) persistence actions.</summary>
		''' <returns>A new DAO instance suitable for this type of entity.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateVendorPaymentVoucherDAO()
		End Function

		''' <summary>Creates new entity factory instance. Entity factories are used to create entity objects vectored through a factory. </summary>
		''' <returns>A new factory suitable for this type of entity.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New VendorPaymentVoucherEntityFactory()
		End Function
#Region "Class Property Declarations"
		''' <summary>Gets a new instance of the VendorPaymentVoucherRelations relations class.</summary>
		Public Shared ReadOnly Property Relations() As VendorPaymentVoucherRelations
			Get
				' Each access builds a new VendorPaymentVoucherRelations, including each lazy load
				' in the GetSingle methods.
				Return New VendorPaymentVoucherRelations()
			End Get
		End Property
		
		''' <summary>Gets the Hashtable of custom properties. It's keyed by string and will contain string values.</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				' Returns the shared dictionary itself, so a change made through it is seen by
				' every instance.
				Return VendorPaymentVoucherEntityBase._customProperties
			End Get
		End Property
		
		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'AccountCheque'.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathAccountCheque() As IPrefetchPathElement
			Get
				' GetRelationsForField("AccountCheque")(0) needs the name to match a Case in
				' GetRelationsForField. Any other name yields an empty collection with no element
				' 0. VendorPaymentVoucherEntity is the entity type LLBLGenProEntityTypeValue
				' returns for this entity.
				Return New PrefetchPathElement(New AccountChequeCollection(), CType(GetRelationsForField("AccountCheque")(0), IEntityRelation), CInt(EntityType.VendorPaymentVoucherEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, Nothing, "AccountCheque", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'Bank'.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathBank() As IPrefetchPathElement
			Get
				' Built like PrefetchPathAccountCheque; "Bank" must match a Case in
				' GetRelationsForField.
				Return New PrefetchPathElement(New BankCollection(), CType(GetRelationsForField("Bank")(0), IEntityRelation), CInt(EntityType.VendorPaymentVoucherEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, Nothing, "Bank", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'BankAccount'.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
			Get
				' Built like PrefetchPathAccountCheque; "BankAccount" must match a Case in
				' GetRelationsForField.
				Return New PrefetchPathElement(New BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), IEntityRelation), CInt(EntityType.VendorPaymentVoucherEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'CashAccount'.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				' Built like PrefetchPathAccountCheque; "CashAccount" must match a Case in
				' GetRelationsForField.
				Return New PrefetchPathElement(New CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), IEntityRelation), CInt(EntityType.VendorPaymentVoucherEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'PaymentType'.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentType() As IPrefetchPathElement
			Get
				' Built like PrefetchPathAccountCheque; "PaymentType" must match a Case in
				' GetRelationsForField.
				Return New PrefetchPathElement(New PaymentTypeCollection(), CType(GetRelationsForField("PaymentType")(0), IEntityRelation), CInt(EntityType.VendorPaymentVoucherEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'Vendor'.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathVendor() As IPrefetchPathElement
			Get
				' Built like PrefetchPathAccountCheque; "Vendor" must match a Case in
				' GetRelationsForField.
				Return New PrefetchPathElement(New VendorCollection(), CType(GetRelationsForField("Vendor")(0), IEntityRelation), CInt(EntityType.VendorPaymentVoucherEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, Nothing, "Vendor", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		<XmlIgnore()>
		<Browsable(False)>
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "VendorPaymentVoucherEntity"
			End Get
		End Property

		''' <summary>Gets the Hashtable with the custom properties for this EntityType</summary>
		<Browsable(False)>
		<XmlIgnore()>
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return VendorPaymentVoucherEntityBase.CustomProperties
			End Get
		End Property
		
		''' <summary>Gets the field custom properties for this entity.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Returns the shared dictionary itself, so a change made through it is seen by
				' every instance.
				Return VendorPaymentVoucherEntityBase._fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the field custom properties for this entity.</summary>
		<XmlIgnore()>
		<Browsable(False)>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return VendorPaymentVoucherEntityBase.FieldsCustomProperties
			End Get
		End Property
#End Region
	
#Region "Custom Properties"
		''' <summary> Log sequence no</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' Read-only here; there is no setter for this field.
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.CntId), true), System.Int32)
			End Get
		End Property
		''' <summary> VendorPaymentVoucherID</summary>
		Public Overridable Property StrVendorPaymentVoucherId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrVendorPaymentVoucherId), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrVendorPaymentVoucherId), value, true)
			End Set
		End Property
		''' <summary> Payment type ID</summary>
		Public Overridable Property IntPaymentTypeId() As System.Int32
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.IntPaymentTypeId), true), System.Int32)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.IntPaymentTypeId), value, true)
			End Set
		End Property
		''' <summary> Date</summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.DtmDate), true), System.DateTime)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.DtmDate), value, true)
			End Set
		End Property
		''' <summary> Vendor ID</summary>
		Public Overridable Property StrVendorId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrVendorId), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrVendorId), value, true)
			End Set
		End Property
		''' <summary> Currency ID</summary>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrCurrencyId), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrCurrencyId), value, true)
			End Set
		End Property
		''' <summary> Exchange rate</summary>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.DecExchangeRate), true), System.Double)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.DecExchangeRate), value, true)
			End Set
		End Property
		''' <summary> Amount rate</summary>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.DecAmountRate), true), System.Double)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.DecAmountRate), value, true)
			End Set
		End Property
		''' <summary> Amount</summary>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.DecAmount), true), System.Double)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.DecAmount), value, true)
			End Set
		End Property
		''' <summary> Cheque ID</summary>
		Public Overridable Property StrChequeId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrChequeId), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrChequeId), value, true)
			End Set
		End Property
		''' <summary> Cheque no</summary>
		Public Overridable Property StrChequeNo() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrChequeNo), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrChequeNo), value, true)
			End Set
		End Property
		''' <summary> Cheque date</summary>
		Public Overridable Property DtmChequeDate() As System.Nullable(Of System.DateTime)
			Get
				' Passes False where the non-nullable getters pass True. The property type is
				' Nullable, so a null value can come back as Nothing.
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.DtmChequeDate), false), System.Nullable(Of System.DateTime))
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.DtmChequeDate), value, true)
			End Set
		End Property
		''' <summary> Bank account ID</summary>
		Public Overridable Property StrBankAccountId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrBankAccountId), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrBankAccountId), value, true)
			End Set
		End Property
		''' <summary> Cash account ID</summary>
		Public Overridable Property StrCashAccountId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrCashAccountId), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrCashAccountId), value, true)
			End Set
		End Property
		''' <summary> Bank ID</summary>
		Public Overridable Property StrBankId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrBankId), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrBankId), value, true)
			End Set
		End Property
		''' <summary> Remarks</summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrRemarks), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrRemarks), value, true)
			End Set
		End Property
		''' <summary> Posted</summary>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.BlnPosted), true), System.Boolean)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.BlnPosted), value, true)
			End Set
		End Property
		''' <summary> Posted date</summary>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of System.DateTime)
			Get
				' Passes False where the non-nullable getters pass True. The property type is
				' Nullable, so a null value can come back as Nothing.
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.DtmPostedDate), false), System.Nullable(Of System.DateTime))
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.DtmPostedDate), value, true)
			End Set
		End Property
		''' <summary> General ledger ID</summary>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrGeneralLedgerId), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrGeneralLedgerId), value, true)
			End Set
		End Property
		''' <summary> Reconciled</summary>
		Public Overridable Property BlnReconciled() As System.Boolean
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.BlnReconciled), true), System.Boolean)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.BlnReconciled), value, true)
			End Set
		End Property
		''' <summary> Amount reconciled</summary>
		Public Overridable Property DecAmountReconciled() As System.Double
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.DecAmountReconciled), true), System.Double)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.DecAmountReconciled), value, true)
			End Set
		End Property
		''' <summary> Allocated</summary>
		Public Overridable Property BlnAllocated() As System.Boolean
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.BlnAllocated), true), System.Boolean)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.BlnAllocated), value, true)
			End Set
		End Property
		''' <summary> Amount allocated</summary>
		Public Overridable Property DecAmountAllocated() As System.Double
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.DecAmountAllocated), true), System.Double)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.DecAmountAllocated), value, true)
			End Set
		End Property
		''' <summary> Void</summary>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.BlnVoid), true), System.Boolean)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.BlnVoid), value, true)
			End Set
		End Property
		''' <summary> record version</summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.SintRecVer), true), System.Int16)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.SintRecVer), value, true)
			End Set
		End Property
		''' <summary> Date entered</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.DtmDateEntered), true), System.DateTime)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.DtmDateEntered), value, true)
			End Set
		End Property
		''' <summary> Entered by</summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrUserName), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrUserName), value, true)
			End Set
		End Property
		''' <summary> Terminal Name</summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrTerminalName), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrTerminalName), value, true)
			End Set
		End Property
		''' <summary> Version no</summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(VendorPaymentVoucherFieldIndex.StrVer), true), System.String)
			End Get
			Set
				MyBase.SetValue(CInt(VendorPaymentVoucherFieldIndex.StrVer), value, true)
			End Set
		End Property
		''' <summary> Gets / sets related entity of type 'AccountChequeEntity' which has a to-1 relation to this entity.</summary>
		<Browsable(False)>
		Public Overridable Property AccountCheque() As AccountChequeEntity
			Get
				' Reads through GetSingleAccountCheque(False), so reading this property can query
				' the database.
				Return Me.GetSingleAccountCheque(False)
			End Get
			Set
				' During deserialization the link is wired directly on this side. Otherwise the
				' change is routed through the related entity so both sides record it.
				If(Me.IsDeserializing) Then
					Me.SetupSyncAccountCheque(value)
				Else
					If(value Is Nothing) Then
						' Setting Nothing when nothing is held has no effect.
						If(Not Me._accountCheque Is Nothing) Then
							Me._accountCheque.UnsetRelatedEntity(Me, "VendorPaymentVoucher")
						End If
					Else
						' Assigning the instance already held has no effect.
						If(Me._accountCheque IsNot value) Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "VendorPaymentVoucher")
						End If
					End If
				End If
			End Set
		End Property
	
		''' <summary>
		''' When True, every read of AccountCheque queries the database again and replaces the held
		''' entity with the result.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCheque() As Boolean
			Get
				Return Me._alwaysFetchAccountCheque
			End Get
			Set
				Me._alwaysFetchAccountCheque = value
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCheque() As Boolean
			Get
				Return Me._alreadyFetchedAccountCheque
			End Get
			Set
				' Clearing the flag after a fetch drops the held entity, so the next read queries
				' again. Setting it to True loads nothing and leaves the field as it is.
				If (Me._alreadyFetchedAccountCheque AndAlso Not value) Then
					Me._accountCheque = Nothing
				End If
				Me._alreadyFetchedAccountCheque = value
			End Set
		End Property

		''' <summary>
		''' When False, a missing row makes AccountCheque return Nothing instead of an empty new
		''' entity.
		''' </summary>
		<Browsable(False)> _
		Public Property AccountChequeReturnsNewIfNotFound() As Boolean
			Get
				Return Me._accountChequeReturnsNewIfNotFound
			End Get
			Set
				Me._accountChequeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'BankEntity' which has a to-1 relation to this entity.</summary>
		<Browsable(False)>
		Public Overridable Property Bank() As BankEntity
			Get
				Return Me.GetSingleBank(False)
			End Get
			Set
				' During deserialization the link is wired directly; otherwise it is routed
				' through the related bank so both sides record it.
				If(Me.IsDeserializing) Then
					Me.SetupSyncBank(value)
				Else
					If(value Is Nothing) Then
						If(Not Me._bank Is Nothing) Then
							Me._bank.UnsetRelatedEntity(Me, "VendorPaymentVoucher")
						End If
					Else
						If(Me._bank IsNot value) Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "VendorPaymentVoucher")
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
			Set
				Me._alwaysFetchBank = value
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlreadyFetchedBank() As Boolean
			Get
				Return Me._alreadyFetchedBank
			End Get
			Set
				' Clearing the flag after a fetch drops the held bank so the next read queries
				' again.
				If (Me._alreadyFetchedBank AndAlso Not value) Then
					Me._bank = Nothing
				End If
				Me._alreadyFetchedBank = value
			End Set
		End Property

		''' <summary>
		''' When False, a missing row makes Bank return Nothing instead of an empty new entity.
		''' </summary>
		<Browsable(False)> _
		Public Property BankReturnsNewIfNotFound() As Boolean
			Get
				Return Me._bankReturnsNewIfNotFound
			End Get
			Set
				Me._bankReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'BankAccountEntity' which has a to-1 relation to this entity.</summary>
		<Browsable(False)>
		Public Overridable Property BankAccount() As BankAccountEntity
			Get
				Return Me.GetSingleBankAccount(False)
			End Get
			Set
				' During deserialization the link is wired directly; otherwise it is routed
				' through the related bank account so both sides record it.
				If(Me.IsDeserializing) Then
					Me.SetupSyncBankAccount(value)
				Else
					If(value Is Nothing) Then
						If(Not Me._bankAccount Is Nothing) Then
							Me._bankAccount.UnsetRelatedEntity(Me, "VendorPaymentVoucher")
						End If
					Else
						If(Me._bankAccount IsNot value) Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "VendorPaymentVoucher")
						End If
					End If
				End If
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccount() As Boolean
			Get
				Return Me._alwaysFetchBankAccount
			End Get
			Set
				Me._alwaysFetchBankAccount = value
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return Me._alreadyFetchedBankAccount
			End Get
			Set
				' Clearing the flag after a fetch drops the held bank account so the next read
				' queries again.
				If (Me._alreadyFetchedBankAccount AndAlso Not value) Then
					Me._bankAccount = Nothing
				End If
				Me._alreadyFetchedBankAccount = value
			End Set
		End Property

		''' <summary>
		''' When False, a missing row makes BankAccount return Nothing instead of an empty new
		''' entity.
		''' </summary>
		<Browsable(False)> _
		Public Property BankAccountReturnsNewIfNotFound() As Boolean
			Get
				Return Me._bankAccountReturnsNewIfNotFound
			End Get
			Set
				Me._bankAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CashAccountEntity' which has a to-1 relation to this entity.</summary>
		<Browsable(False)>
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return Me.GetSingleCashAccount(False)
			End Get
			Set
				' During deserialization the link is wired directly; otherwise it is routed
				' through the related cash account so both sides record it.
				If(Me.IsDeserializing) Then
					Me.SetupSyncCashAccount(value)
				Else
					If(value Is Nothing) Then
						If(Not Me._cashAccount Is Nothing) Then
							Me._cashAccount.UnsetRelatedEntity(Me, "VendorPaymentVoucher")
						End If
					Else
						If(Me._cashAccount IsNot value) Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "VendorPaymentVoucher")
						End If
					End If
				End If
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccount() As Boolean
			Get
				Return Me._alwaysFetchCashAccount
			End Get
			Set
				Me._alwaysFetchCashAccount = value
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return Me._alreadyFetchedCashAccount
			End Get
			Set
				' Clearing the flag after a fetch drops the held cash account so the next read
				' queries again.
				If (Me._alreadyFetchedCashAccount AndAlso Not value) Then
					Me._cashAccount = Nothing
				End If
				Me._alreadyFetchedCashAccount = value
			End Set
		End Property

		''' <summary>
		''' When False, a missing row makes CashAccount return Nothing instead of an empty new
		''' entity.
		''' </summary>
		<Browsable(False)> _
		Public Property CashAccountReturnsNewIfNotFound() As Boolean
			Get
				Return Me._cashAccountReturnsNewIfNotFound
			End Get
			Set
				Me._cashAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'PaymentTypeEntity' which has a to-1 relation to this entity.</summary>
		<Browsable(False)>
		Public Overridable Property PaymentType() As PaymentTypeEntity
			Get
				Return Me.GetSinglePaymentType(False)
			End Get
			Set
				' During deserialization the link is wired directly; otherwise it is routed
				' through the related payment type so both sides record it.
				If(Me.IsDeserializing) Then
					Me.SetupSyncPaymentType(value)
				Else
					If(value Is Nothing) Then
						If(Not Me._paymentType Is Nothing) Then
							Me._paymentType.UnsetRelatedEntity(Me, "VendorPaymentVoucher")
						End If
					Else
						If(Me._paymentType IsNot value) Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "VendorPaymentVoucher")
						End If
					End If
				End If
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentType() As Boolean
			Get
				Return Me._alwaysFetchPaymentType
			End Get
			Set
				Me._alwaysFetchPaymentType = value
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentType() As Boolean
			Get
				Return Me._alreadyFetchedPaymentType
			End Get
			Set
				' Clearing the flag after a fetch drops the held payment type so the next read
				' queries again.
				If (Me._alreadyFetchedPaymentType AndAlso Not value) Then
					Me._paymentType = Nothing
				End If
				Me._alreadyFetchedPaymentType = value
			End Set
		End Property

		''' <summary>
		''' When False, a missing row makes PaymentType return Nothing instead of an empty new
		''' entity.
		''' </summary>
		<Browsable(False)> _
		Public Property PaymentTypeReturnsNewIfNotFound() As Boolean
			Get
				Return Me._paymentTypeReturnsNewIfNotFound
			End Get
			Set
				Me._paymentTypeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'VendorEntity' which has a to-1 relation to this entity.</summary>
		<Browsable(False)>
		Public Overridable Property Vendor() As VendorEntity
			Get
				Return Me.GetSingleVendor(False)
			End Get
			Set
				' During deserialization the link is wired directly; otherwise it is routed
				' through the related vendor so both sides record it.
				If(Me.IsDeserializing) Then
					Me.SetupSyncVendor(value)
				Else
					If(value Is Nothing) Then
						If(Not Me._vendor Is Nothing) Then
							Me._vendor.UnsetRelatedEntity(Me, "VendorPaymentVoucher")
						End If
					Else
						If(Me._vendor IsNot value) Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "VendorPaymentVoucher")
						End If
					End If
				End If
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlwaysFetchVendor() As Boolean
			Get
				Return Me._alwaysFetchVendor
			End Get
			Set
				Me._alwaysFetchVendor = value
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlreadyFetchedVendor() As Boolean
			Get
				Return Me._alreadyFetchedVendor
			End Get
			Set
				' Clearing the flag after a fetch drops the held vendor so the next read queries
				' again.
				If (Me._alreadyFetchedVendor AndAlso Not value) Then
					Me._vendor = Nothing
				End If
				Me._alreadyFetchedVendor = value
			End Set
		End Property

		''' <summary>
		''' When False, a missing row makes Vendor return Nothing instead of an empty new entity.
		''' </summary>
		<Browsable(False)> _
		Public Property VendorReturnsNewIfNotFound() As Boolean
			Get
				Return Me._vendorReturnsNewIfNotFound
			End Get
			Set
				Me._vendorReturnsNewIfNotFound = value
			End Set
		End Property

#End Region

#Region "IsInHierarchy Property Declaration"
		''' <summary>Determines whether this entity, or a derived entity, is in a hierarchy of the type passed in.</summary>
		<XmlIgnore()>
		<Browsable(False)>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None 
			End Get
		End Property

		''' <summary>Determines whether this entity is a subtype</summary>
		<Browsable(False)>
		<XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False)>
		<XmlIgnore()>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Must match the VendorPaymentVoucherEntity type passed to the PrefetchPath
				' elements of this entity.
				Return CInt(EntityType.VendorPaymentVoucherEntity)
			End Get
		End Property
#End Region

		''' <summary>Container of all static field name string definitions</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must equal the Case labels in SetRelatedEntityProperty,
			''' SetRelatedEntity, UnsetRelatedEntity and GetRelationsForField.
			''' </summary>
			Public Shared ReadOnly AccountCheque As String = "AccountCheque"
			Public Shared ReadOnly Bank As String = "Bank"
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			Public Shared ReadOnly PaymentType As String = "PaymentType"
			Public Shared ReadOnly Vendor As String = "Vendor"

			''' <summary>
			''' The private constructor prevents instances; the class only holds shared strings.
			''' </summary>
			Private Sub New()
				' no implementation needed.
			End Sub
		End Class

	End Class
End Namespace
