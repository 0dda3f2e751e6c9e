Imports System
Imports System.Data
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'CustomerReceiptVoucherEntity'.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CustomerReceiptVoucherEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _bank As BankEntity
		Private _alwaysFetchBank, _alreadyFetchedBank, _bankReturnsNewIfNotFound As Boolean
		Private WithEvents _bankAccount As BankAccountEntity
		Private _alwaysFetchBankAccount, _alreadyFetchedBankAccount, _bankAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _cashAccount As CashAccountEntity
		Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _customer As CustomerEntity
		Private _alwaysFetchCustomer, _alreadyFetchedCustomer, _customerReturnsNewIfNotFound As Boolean
		Private WithEvents _paymentType As PaymentTypeEntity
		Private _alwaysFetchPaymentType, _alreadyFetchedPaymentType, _paymentTypeReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>
		''' Runs once for the type, before any instance or shared member is used. An exception in
		''' SetupCustomPropertyHashtables makes the whole type unusable.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

#End Region

#Region "Statics"

		''' <summary> All names of fields mapped onto a relation. Usable for in-memory filtering </summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Bank</summary>
			Public Shared ReadOnly Bank As String = "Bank"
			''' <summary>Member name BankAccount</summary>
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			''' <summary>Member name CashAccount</summary>
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			''' <summary>Member name Currency</summary>
			Public Shared ReadOnly Currency As String = "Currency"
			''' <summary>Member name Customer</summary>
			Public Shared ReadOnly Customer As String = "Customer"
			''' <summary>Member name PaymentType</summary>
			Public Shared ReadOnly PaymentType As String = "PaymentType"

			Private Sub New()
			End Sub
		End Class
#End Region

#Region "Constructors"
		''' <summary> Default constructor. </summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> Constructor </summary>
		Public Sub New(ByVal strCustomerReceiptVoucherId As String)
			Me.InitClassFetch(strCustomerReceiptVoucherId, Nothing, Nothing)
		End Sub

		''' <summary> Constructor </summary>
		Public Sub New(ByVal strCustomerReceiptVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strCustomerReceiptVoucherId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> Constructor </summary>
		Public Sub New(ByVal strCustomerReceiptVoucherId As String, ByVal validator As IValidator)
			Me.InitClassFetch(strCustomerReceiptVoucherId, validator, Nothing)
		End Sub

		''' <summary> Protected constructor for deserialization.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The context.</param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)

			' Event handlers are not part of the serialized data, so the AfterSave handler is
			' attached again to each related entity that came back.
			Me._bank = CType(info.GetValue("_bank", GetType(BankEntity)), BankEntity)
			If Not Me._bank Is Nothing Then
				AddHandler Me._bank.AfterSave, New EventHandler(AddressOf OnEntityAfterSave)
			End If
			' Each key read here must match the name written in GetObjectData. A missing key makes
			' GetBoolean or GetValue throw SerializationException.
			Me._bankReturnsNewIfNotFound = info.GetBoolean("_bankReturnsNewIfNotFound")
			Me._alwaysFetchBank = info.GetBoolean("_alwaysFetchBank")
			Me._alreadyFetchedBank = info.GetBoolean("_alreadyFetchedBank")
			Me._bankAccount = CType(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
			If Not Me._bankAccount Is Nothing Then
				AddHandler Me._bankAccount.AfterSave, New EventHandler(AddressOf OnEntityAfterSave)
			End If
			Me._bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			Me._alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			Me._alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")
			Me._cashAccount = CType(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			If Not Me._cashAccount Is Nothing Then
				AddHandler Me._cashAccount.AfterSave, New EventHandler(AddressOf OnEntityAfterSave)
			End If
			Me._cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			Me._alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			Me._alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")
			Me._currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If Not Me._currency Is Nothing Then
				AddHandler Me._currency.AfterSave, New EventHandler(AddressOf OnEntityAfterSave)
			End If
			Me._currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			Me._alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			Me._alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")
			Me._customer = CType(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
			If Not Me._customer Is Nothing Then
				AddHandler Me._customer.AfterSave, New EventHandler(AddressOf OnEntityAfterSave)
			End If
			Me._customerReturnsNewIfNotFound = info.GetBoolean("_customerReturnsNewIfNotFound")
			Me._alwaysFetchCustomer = info.GetBoolean("_alwaysFetchCustomer")
			Me._alreadyFetchedCustomer = info.GetBoolean("_alreadyFetchedCustomer")
			Me._paymentType = CType(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity)
			If Not Me._paymentType Is Nothing Then
				AddHandler Me._paymentType.AfterSave, New EventHandler(AddressOf OnEntityAfterSave)
			End If
			Me._paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
			Me._alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
			Me._alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")

			' Runs after every member is restored, so the base class sees the complete set of
			' related references.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

#End Region

		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed foreign key value means the loaded related entity no longer matches it.
			' That entity is detached with signalling on, so its side drops this voucher too. The
			' FK field is not reset (resetFKFields False), because that would wipe out the value
			' that was just assigned. The already-fetched flag is then cleared so the next read
			' loads the entity for the new key.
			Select Case fieldIndex
				Case CInt(CustomerReceiptVoucherFieldIndex.IntPaymentTypeId)
					Me.DesetupSyncPaymentType(True, False)
					Me._alreadyFetchedPaymentType = False
				Case CInt(CustomerReceiptVoucherFieldIndex.StrCashAccountId)
					Me.DesetupSyncCashAccount(True, False)
					Me._alreadyFetchedCashAccount = False
				Case CInt(CustomerReceiptVoucherFieldIndex.StrCustomerId)
					Me.DesetupSyncCustomer(True, False)
					Me._alreadyFetchedCustomer = False
				Case CInt(CustomerReceiptVoucherFieldIndex.StrCurrencyId)
					Me.DesetupSyncCurrency(True, False)
					Me._alreadyFetchedCurrency = False
				Case CInt(CustomerReceiptVoucherFieldIndex.StrBankId)
					Me.DesetupSyncBank(True, False)
					Me._alreadyFetchedBank = False
				Case CInt(CustomerReceiptVoucherFieldIndex.StrBankAccountId)
					Me.DesetupSyncBankAccount(True, False)
					Me._alreadyFetchedBankAccount = False
				' Fields that are not foreign keys of this entity are left to the base class.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a related entity counts as fetched only when one was actually
			' present in the XML. A missing one is then loaded on first access rather than left as
			' Nothing for good.
			Me._alreadyFetchedBank = (Me._bank IsNot Nothing)
			Me._alreadyFetchedBankAccount = (Me._bankAccount IsNot Nothing)
			Me._alreadyFetchedCashAccount = (Me._cashAccount IsNot Nothing)
			Me._alreadyFetchedCurrency = (Me._currency IsNot Nothing)
			Me._alreadyFetchedCustomer = (Me._customer IsNot Nothing)
			Me._alreadyFetchedPaymentType = (Me._paymentType IsNot Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' Names must match the MemberNames values and the related property names. An unknown
			' name yields an empty collection, not an exception.
			Select Case fieldName
				Case "Bank"
					toReturn.Add(Relations.BankEntityUsingStrBankId)
				Case "BankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrBankAccountId)
				Case "CashAccount"
					toReturn.Add(Relations.CashAccountEntityUsingStrCashAccountId)
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Customer"
					toReturn.Add(Relations.CustomerEntityUsingStrCustomerId)
				Case "PaymentType"
					toReturn.Add(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START GetRelationsForField
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The context.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim toAdd As IEntity = Nothing
			toAdd = Nothing
			' An entity marked for deletion is serialized without its related entities: Nothing is
			' written for each of them. Its flags are still written, so a copy rebuilt from this
			' data may have AlreadyFetchedBank True with Bank Nothing.
			If Not Me.MarkedForDeletion Then
				toAdd = Me._bank
			End If
			' These key names are the ones the deserialization constructor reads; renaming one
			' side alone breaks round trips.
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
				toAdd = Me._currency
			End If
			info.AddValue("_currency", toAdd)
			info.AddValue("_currencyReturnsNewIfNotFound", Me._currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", Me._alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", Me._alreadyFetchedCurrency)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._customer
			End If
			info.AddValue("_customer", toAdd)
			info.AddValue("_customerReturnsNewIfNotFound", Me._customerReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomer", Me._alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", Me._alreadyFetchedCustomer)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._paymentType
			End If
			info.AddValue("_paymentType", toAdd)
			info.AddValue("_paymentTypeReturnsNewIfNotFound", Me._paymentTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPaymentType", Me._alwaysFetchPaymentType)
			info.AddValue("_alreadyFetchedPaymentType", Me._alreadyFetchedPaymentType)

			' The base data is written after this class's values; the constructor reads its own
			' values after MyBase.New, so both sides still find every key.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Bank"
					' Each already-fetched flag is set before the assignment. The entity supplied,
					' for example by a prefetch, then counts as loaded, and reading the property
					' afterwards does not query for it again. An entity of the wrong type makes
					' the CType throw.
					Me._alreadyFetchedBank = True
					Me.Bank = CType(entity, BankEntity)
				Case "BankAccount"
					Me._alreadyFetchedBankAccount = True
					Me.BankAccount = CType(entity, BankAccountEntity)
				Case "CashAccount"
					Me._alreadyFetchedCashAccount = True
					Me.CashAccount = CType(entity, CashAccountEntity)
				Case "Currency"
					Me._alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Customer"
					Me._alreadyFetchedCustomer = True
					Me.Customer = CType(entity, CustomerEntity)
				Case "PaymentType"
					Me._alreadyFetchedPaymentType = True
					Me.PaymentType = CType(entity, PaymentTypeEntity)
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Each name is wired through its SetupSync method, which sets the matching FK field.
			' Unknown names are silently ignored.
			Select Case fieldName
				Case "Bank"
					Me.SetupSyncBank(relatedEntity)
				Case "BankAccount"
					Me.SetupSyncBankAccount(relatedEntity)
				Case "CashAccount"
					Me.SetupSyncCashAccount(relatedEntity)
				Case "Currency"
					Me.SetupSyncCurrency(relatedEntity)
				Case "Customer"
					Me.SetupSyncCustomer(relatedEntity)
				Case "PaymentType"
					Me.SetupSyncPaymentType(relatedEntity)
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' This call comes from the related side, so it does not signal back
			' (signalRelatedEntity False), which would start a loop. The matching FK field is
			' reset, because the relation is gone. Unknown names are ignored.
			Select Case fieldName
				Case "Bank"
					Me.DesetupSyncBank(False, True)
				Case "BankAccount"
					Me.DesetupSyncBankAccount(False, True)
				Case "CashAccount"
					Me.DesetupSyncCashAccount(False, True)
				Case "Currency"
					Me.DesetupSyncCurrency(False, True)
				Case "Customer"
					Me.DesetupSyncCustomer(False, True)
				Case "PaymentType"
					Me.DesetupSyncPaymentType(False, True)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always empty: this entity has no members holding entities that reference it.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			' Only related entities currently held in memory are returned. An entity that was
			' never loaded is not included even when its FK field is set.
			If Not Me._bank Is Nothing Then
				toReturn.Add(Me._bank)
			End If
			If Not Me._bankAccount Is Nothing Then
				toReturn.Add(Me._bankAccount)
			End If
			If Not Me._cashAccount Is Nothing Then
				toReturn.Add(Me._cashAccount)
			End If
			If Not Me._currency Is Nothing Then
				toReturn.Add(Me._currency)
			End If
			If Not Me._customer Is Nothing Then
				toReturn.Add(Me._customer)
			End If
			If Not Me._paymentType Is Nothing Then
				toReturn.Add(Me._paymentType)
			End If
			Return toReturn
		End Function

		''' <summary>Gets an ArrayList of all entity collections stored as member variables in this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' Always empty: this entity holds no entity collections.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerReceiptVoucherId">PK value for CustomerReceiptVoucher which data should be fetched into this CustomerReceiptVoucher object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerReceiptVoucherId As String) As Boolean
			Return FetchUsingPK(strCustomerReceiptVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerReceiptVoucherId">PK value for CustomerReceiptVoucher which data should be fetched into this CustomerReceiptVoucher object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerReceiptVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCustomerReceiptVoucherId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerReceiptVoucherId">PK value for CustomerReceiptVoucher which data should be fetched into this CustomerReceiptVoucher object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was successful, and before the prefetch path is fetched.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerReceiptVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strCustomerReceiptVoucherId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerReceiptVoucherId">PK value for CustomerReceiptVoucher which data should be fetched into this CustomerReceiptVoucher object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was successful, and before the prefetch path is fetched.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerReceiptVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCustomerReceiptVoucherId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the current in-memory StrCustomerReceiptVoucherId. If that value was changed,
			' the row for the new id is loaded.
			Return Fetch(Me.StrCustomerReceiptVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerReceiptVoucherFieldIndex) As Boolean
			' Looks at the stored field state, not at CheckIfCurrentFieldValueIsNull, so a value
			' changed in memory does not change the result.
			Return CType(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerReceiptVoucherFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New RelationClasses.CustomerReceiptVoucherRelations().GetAllRelations()
		End Function

		''' <summary> Retrieves the related entity of type 'BankEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'BankEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBank() As BankEntity
			Return GetSingleBank(False)
		End Function

		''' <summary> Retrieves the related entity of type 'BankEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'BankEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBank(ByVal forceFetch As Boolean) As BankEntity
			' The related Bank is loaded only when it has not been loaded yet, when forceFetch is
			' True, or when AlwaysFetchBank is set. The whole block is skipped while the entity is
			' being serialized, being deserialized or shown in a designer, so reading the Bank
			' property at those times never queries the database and just returns whatever _bank
			' already holds, which may be Nothing.
			If ((Not Me._alreadyFetchedBank) Or forceFetch Or Me._alwaysFetchBank) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' When this returns False no query is sent, fetchSucceeded stays False, and the
				' outcome is handled the same way as a row that was not found.
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.BankEntityUsingStrBankId)
				Dim newEntity As BankEntity = New BankEntity()

				' The probe entity joins this entity's transaction so that its fetch reads through
				' the same connection and isolation level as the voucher itself.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchSucceeded As Boolean = False
				If performLazyLoading Then
					fetchSucceeded = newEntity.FetchUsingPK(Me.StrBankId)
				End If

				' Only a successful fetch replaces _bank with freshly loaded data and marks Bank
				' as fetched.
				If fetchSucceeded Then
					' Inside a Context the instance the context tracks for that bank is used, so
					' one bank row maps to one object within that context.
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), BankEntity)
					End If
					Me.Bank = newEntity
				ElseIf Me._bankReturnsNewIfNotFound Then
					If performLazyLoading OrElse Me._bank Is Nothing Then
						Me.Bank = newEntity
					End If
				Else
					' Not found with BankReturnsNewIfNotFound off: the reference is cleared
					' through the Bank setter, so the bank side is told as well.
					Me.Bank = Nothing
				End If

				' Set after the assignment above, so the sync setup during that assignment still
				' sees the previous flag. A failed or skipped fetch leaves the flag False, and the
				' next read of Bank tries again.
				Me._alreadyFetchedBank = fetchSucceeded

				' Takes the unused probe entity back out of the transaction so that only entities
				' that were really fetched stay enlisted.
				If Me.ParticipatesInTransaction AndAlso Not fetchSucceeded Then
					Me.Transaction.Remove(newEntity)
				End If
			End If

			' May be Nothing, or an empty new entity whose fields were never filled, depending on
			' BankReturnsNewIfNotFound.
			Return Me._bank
		End Function

		''' <summary> Retrieves the related entity of type 'BankAccountEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBankAccount() As BankAccountEntity
			Return GetSingleBankAccount(False)
		End Function

		''' <summary> Retrieves the related entity of type 'BankAccountEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBankAccount(ByVal forceFetch As Boolean) As BankAccountEntity
			' Same loading rules as GetSingleBank: skipped while serializing, deserializing or in
			' design mode; otherwise loads when not yet fetched, forced, or AlwaysFetchBankAccount
			' is set.
			If ((Not Me._alreadyFetchedBankAccount) Or forceFetch Or Me._alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.BankAccountEntityUsingStrBankAccountId)
				Dim newEntity As BankAccountEntity = New BankAccountEntity()

				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchSucceeded As Boolean = False
				If performLazyLoading Then
					fetchSucceeded = newEntity.FetchUsingPK(Me.StrBankAccountId)
				End If

				If fetchSucceeded Then
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), BankAccountEntity)
					End If
					Me.BankAccount = newEntity
				ElseIf Me._bankAccountReturnsNewIfNotFound Then
					' With lazy loading declined, an existing _bankAccount is kept; the empty
					' entity fills in only when nothing is set.
					If performLazyLoading OrElse Me._bankAccount Is Nothing Then
						Me.BankAccount = newEntity
					End If
				Else
					Me.BankAccount = Nothing
				End If

				' A failed lookup leaves the flag False so the next read retries.
				Me._alreadyFetchedBankAccount = fetchSucceeded

				If Me.ParticipatesInTransaction AndAlso Not fetchSucceeded Then
					Me.Transaction.Remove(newEntity)
				End If
			End If

			Return Me._bankAccount
		End Function

		''' <summary> Retrieves the related entity of type 'CashAccountEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(False)
		End Function

		''' <summary> Retrieves the related entity of type 'CashAccountEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			' Same loading rules as GetSingleBank, applied to the cash account keyed by
			' StrCashAccountId.
			If ((Not Me._alreadyFetchedCashAccount) Or forceFetch Or Me._alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				Dim newEntity As CashAccountEntity = New CashAccountEntity()

				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchSucceeded As Boolean = False
				If performLazyLoading Then
					fetchSucceeded = newEntity.FetchUsingPK(Me.StrCashAccountId)
				End If

				If fetchSucceeded Then
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), CashAccountEntity)
					End If
					Me.CashAccount = newEntity
				ElseIf Me._cashAccountReturnsNewIfNotFound Then
					' Keeps an in-memory cash account when no lookup was made; the empty entity is
					' only a fallback for Nothing.
					If performLazyLoading OrElse Me._cashAccount Is Nothing Then
						Me.CashAccount = newEntity
					End If
				Else
					Me.CashAccount = Nothing
				End If

				' A failed lookup leaves the flag False so the next read retries.
				Me._alreadyFetchedCashAccount = fetchSucceeded

				If Me.ParticipatesInTransaction AndAlso Not fetchSucceeded Then
					Me.Transaction.Remove(newEntity)
				End If
			End If

			Return Me._cashAccount
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' Same loading rules as GetSingleBank, applied to the currency keyed by StrCurrencyId.
			If ((Not Me._alreadyFetchedCurrency) Or forceFetch Or Me._alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim newEntity As CurrencyEntity = New CurrencyEntity()

				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchSucceeded As Boolean = False
				If performLazyLoading Then
					fetchSucceeded = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If

				If fetchSucceeded Then
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				ElseIf Me._currencyReturnsNewIfNotFound Then
					' Keeps an in-memory currency when no lookup was made; the empty entity is
					' only a fallback for Nothing.
					If performLazyLoading OrElse Me._currency Is Nothing Then
						Me.Currency = newEntity
					End If
				Else
					Me.Currency = Nothing
				End If

				' A failed lookup leaves the flag False so the next read retries.
				Me._alreadyFetchedCurrency = fetchSucceeded

				If Me.ParticipatesInTransaction AndAlso Not fetchSucceeded Then
					Me.Transaction.Remove(newEntity)
				End If
			End If

			Return Me._currency
		End Function

		''' <summary> Retrieves the related entity of type 'CustomerEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'CustomerEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomer() As CustomerEntity
			Return GetSingleCustomer(False)
		End Function

		''' <summary> Retrieves the related entity of type 'CustomerEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CustomerEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomer(ByVal forceFetch As Boolean) As CustomerEntity
			' Same loading rules as GetSingleBank, applied to the customer keyed by StrCustomerId.
			If ((Not Me._alreadyFetchedCustomer) Or forceFetch Or Me._alwaysFetchCustomer) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CustomerEntityUsingStrCustomerId)
				Dim newEntity As CustomerEntity = New CustomerEntity()

				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchSucceeded As Boolean = False
				If performLazyLoading Then
					fetchSucceeded = newEntity.FetchUsingPK(Me.StrCustomerId)
				End If

				If fetchSucceeded Then
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), CustomerEntity)
					End If
					Me.Customer = newEntity
				ElseIf Me._customerReturnsNewIfNotFound Then
					' Keeps an in-memory customer when no lookup was made; the empty entity is
					' only a fallback for Nothing.
					If performLazyLoading OrElse Me._customer Is Nothing Then
						Me.Customer = newEntity
					End If
				Else
					Me.Customer = Nothing
				End If

				' A failed lookup leaves the flag False so the next read retries.
				Me._alreadyFetchedCustomer = fetchSucceeded

				If Me.ParticipatesInTransaction AndAlso Not fetchSucceeded Then
					Me.Transaction.Remove(newEntity)
				End If
			End If

			Return Me._customer
		End Function

		''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' which is related to this entity.</summary>
		''' <returns>A fetched entity of type 'PaymentTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePaymentType() As PaymentTypeEntity
			Return GetSinglePaymentType(False)
		End Function

		''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'PaymentTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePaymentType(ByVal forceFetch As Boolean) As PaymentTypeEntity
			' Same loading rules as GetSingleBank. The key here is the Integer IntPaymentTypeId
			' rather than a String id.
			If ((Not Me._alreadyFetchedPaymentType) Or forceFetch Or Me._alwaysFetchPaymentType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Dim newEntity As PaymentTypeEntity = New PaymentTypeEntity()

				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchSucceeded As Boolean = False
				If performLazyLoading Then
					fetchSucceeded = newEntity.FetchUsingPK(Me.IntPaymentTypeId)
				End If

				If fetchSucceeded Then
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), PaymentTypeEntity)
					End If
					Me.PaymentType = newEntity
				ElseIf Me._paymentTypeReturnsNewIfNotFound Then
					' Keeps an in-memory payment type when no lookup was made; the empty entity is
					' only a fallback for Nothing.
					If performLazyLoading OrElse Me._paymentType Is Nothing Then
						Me.PaymentType = newEntity
					End If
				Else
					Me.PaymentType = Nothing
				End If

				' A failed lookup leaves the flag False so the next read retries.
				Me._alreadyFetchedPaymentType = fetchSucceeded

				If Me.ParticipatesInTransaction AndAlso Not fetchSucceeded Then
					Me.Transaction.Remove(newEntity)
				End If
			End If

			Return Me._paymentType
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Related entities already held join the same context as this entity. Ones loaded
			' later are matched to it in GetSingleBank and the other GetSingle methods.
			If Not Me._bank Is Nothing Then
				Me._bank.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._bankAccount Is Nothing Then
				Me._bankAccount.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._cashAccount Is Nothing Then
				Me._cashAccount.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._currency Is Nothing Then
				Me._currency.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._customer Is Nothing Then
				Me._customer.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._paymentType Is Nothing Then
				Me._paymentType.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Inserts an Entity in the persistent storage</summary>
		Protected Overrides Function InsertEntity() As Boolean
			' Insert and update run in this entity's transaction, if it has one.
			Return CType(Me.CreateDAOInstance(), CustomerReceiptVoucherDAO).AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Updates an Entity in the persistent storage</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Return CType(Me.CreateDAOInstance(), CustomerReceiptVoucherDAO).UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Updates an Entity in the persistent storage which is targeted with the specified filter</summary>
		''' <param name="updateRestriction">Predicate expression for use as a filter of entities which are to be updated</param>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			' The restriction narrows which row is updated; the DAO result is returned as is.
			Return CType(Me.CreateDAOInstance(), CustomerReceiptVoucherDAO).UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Inits the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' Fields are created before IsNew and the validator are set, and before
			' InitClassMembers runs.
			MyBase.Fields = CreateFields()
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

		''' <summary>Creates the IEntityFields object for this type.</summary>
		''' <returns>A new IEntityFields object.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReceiptVoucherEntity)
		End Function

		''' <summary>
		''' Creates a new ITransaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>A new Transaction object.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>
		''' Creates a new ITypeDefaultValue object.</summary>
		''' <returns>A new TypeDefaultValue object.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Creates a Dictionary which contains the related entities fetched by this entity. Only fetched related entities are added.</summary>
		''' <returns>Dictionary with per entry a RelatedEntityType item with the related entity fetched by this entity. Empty if no related entities were fetched.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' All six keys are always present. A value is Nothing when that related entity is not
			' held in memory.
			toReturn.Add("Bank", Me._bank)
			toReturn.Add("BankAccount", Me._bankAccount)
			toReturn.Add("CashAccount", Me._cashAccount)
			toReturn.Add("Currency", Me._currency)
			toReturn.Add("Customer", Me._customer)
			toReturn.Add("PaymentType", Me._paymentType)
			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in values, validator and PrefetchPath</summary>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerReceiptVoucherId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			' Here the members are reset before the fields exist, which is the reverse of
			' InitClassEmpty. The user code region and Fetch run with both in place.
			Me.InitClassMembers()
			MyBase.Fields = CreateFields()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim fetchSucceeded As Boolean = Fetch(strCustomerReceiptVoucherId, prefetchPathToUse, Nothing, Nothing)

			' When no row exists for the id, the entity stays new with that id already in its PK
			' field, so saving it inserts a row rather than failing.
			MyBase.IsNew = Not fetchSucceeded
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			Me._bank = Nothing
			' Related lookups that find nothing give an empty new entity by default, not Nothing.
			' This holds for all six relations below.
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
			Me._currency = Nothing
			Me._currencyReturnsNewIfNotFound = True
			Me._alwaysFetchCurrency = False
			Me._alreadyFetchedCurrency = False
			Me._customer = Nothing
			Me._customerReturnsNewIfNotFound = True
			Me._alwaysFetchCustomer = False
			Me._alreadyFetchedCustomer = False
			Me._paymentType = Nothing
			Me._paymentTypeReturnsNewIfNotFound = True
			Me._alwaysFetchPaymentType = False
			Me._alreadyFetchedPaymentType = False
			' Runs after the defaults above, so injected values are not overwritten by them.
			PerformDependencyInjection()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitClassMembersComplete()
		End Sub

		''' <summary>
		''' Sets the SetupCustomPropertyHashtables values for both the _customProperties and _fieldsCustomProperties hashtables.
		''' Method created to satisfy FxCop
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyHashtables
			' __LLBLGENPRO_USER_CODE_REGION_END
			fieldHashtable = New Dictionary(Of String, String)()
			' Each key must be unique: a repeated Add throws ArgumentException during type
			' initialization. Every field gets its own empty dictionary, and _customProperties
			' stays empty.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerReceiptVoucherId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnDepositToCashAccount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerId", fieldHashtable)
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
			_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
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

		''' <summary> Removes the sync logic for member _bank</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBank(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The field is cleared before the library call, so during
			' PerformDesetupSyncRelatedEntity _bank already reads Nothing. The old instance is
			' passed along so its property-changed handler can be removed from it.
			Dim oldValue As BankEntity = Me._bank
			Me._bank = Nothing
			Me.PerformDesetupSyncRelatedEntity(oldValue, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnBankPropertyChanged), "Bank", Relations.BankEntityUsingStrBankId, True, signalRelatedEntity, "CustomerReceiptVoucher", resetFKFields, New Integer() {CInt(CustomerReceiptVoucherFieldIndex.StrBankId)})
		End Sub

		''' <summary> setups the sync logic for member _bank</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityBankEntity</param>
		Private Sub SetupSyncBank(ByVal relatedEntity As IEntity)
			' Reassigning the instance already held does nothing. Any other value first detaches
			' the old entity, signalling it and resetting StrBankId, and only then attaches the
			' new one. The order matters: attaching first would let the reset of the old link
			' clear the key of the new one.
			If Not Object.ReferenceEquals(Me._bank, relatedEntity) Then
				DesetupSyncBank(True, True)
				' A relatedEntity that is not a BankEntity makes this cast throw.
				Me._bank = CType(relatedEntity, BankEntity)
				' Me._alreadyFetchedBank is passed as it stands at this moment. During
				' GetSingleBank that is the value from before the fetch, because the flag is
				' updated after the assignment.
				Me.PerformSetupSyncRelatedEntity(Me._bank, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnBankPropertyChanged), "Bank", Relations.BankEntityUsingStrBankId, True, Me._alreadyFetchedBank, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnBankPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' Takes no action on any property, but the handler is still registered and removed in
			' SetupSyncBank and DesetupSyncBank. Removing it means changing both of those calls.
			Select Case e.PropertyName
				Case Else
					' No actions
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _bankAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Cleared before the library call; the old instance is handed over for unhooking.
			Dim oldValue As BankAccountEntity = Me._bankAccount
			Me._bankAccount = Nothing
			Me.PerformDesetupSyncRelatedEntity(oldValue, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "CustomerReceiptVoucher", resetFKFields, New Integer() {CInt(CustomerReceiptVoucherFieldIndex.StrBankAccountId)})
		End Sub

		''' <summary> setups the sync logic for member _bankAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityBankAccountEntity</param>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
			' Same rule as SetupSyncBank: same instance is a no-op, otherwise detach the old one,
			' reset StrBankAccountId, then attach.
			If Not Object.ReferenceEquals(Me._bankAccount, relatedEntity) Then
				DesetupSyncBankAccount(True, True)
				Me._bankAccount = CType(relatedEntity, BankAccountEntity)
				Me.PerformSetupSyncRelatedEntity(Me._bankAccount, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, Me._alreadyFetchedBankAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnBankAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No actions
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _cashAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Cleared before the library call; the old instance is handed over for unhooking.
			Dim oldValue As CashAccountEntity = Me._cashAccount
			Me._cashAccount = Nothing
			Me.PerformDesetupSyncRelatedEntity(oldValue, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "CustomerReceiptVoucher", resetFKFields, New Integer() {CInt(CustomerReceiptVoucherFieldIndex.StrCashAccountId)})
		End Sub

		''' <summary> setups the sync logic for member _cashAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityCashAccountEntity</param>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			' Same rule as SetupSyncBank: same instance is a no-op, otherwise detach the old one,
			' reset StrCashAccountId, then attach.
			If Not Object.ReferenceEquals(Me._cashAccount, relatedEntity) Then
				DesetupSyncCashAccount(True, True)
				Me._cashAccount = CType(relatedEntity, CashAccountEntity)
				Me.PerformSetupSyncRelatedEntity(Me._cashAccount, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, Me._alreadyFetchedCashAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnCashAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No actions
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Cleared before the library call; the old instance is handed over for unhooking.
			Dim oldValue As CurrencyEntity = Me._currency
			Me._currency = Nothing
			Me.PerformDesetupSyncRelatedEntity(oldValue, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "CustomerReceiptVoucher", resetFKFields, New Integer() {CInt(CustomerReceiptVoucherFieldIndex.StrCurrencyId)})
		End Sub

		''' <summary> setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityCurrencyEntity</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Same rule as SetupSyncBank: same instance is a no-op, otherwise detach the old one,
			' reset StrCurrencyId, then attach.
			If Not Object.ReferenceEquals(Me._currency, relatedEntity) Then
				DesetupSyncCurrency(True, True)
				Me._currency = CType(relatedEntity, CurrencyEntity)
				Me.PerformSetupSyncRelatedEntity(Me._currency, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, Me._alreadyFetchedCurrency, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No actions
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _customer</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Cleared before the library call; the old instance is handed over for unhooking.
			Dim oldValue As CustomerEntity = Me._customer
			Me._customer = Nothing
			Me.PerformDesetupSyncRelatedEntity(oldValue, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingStrCustomerId, True, signalRelatedEntity, "CustomerReceiptVoucher", resetFKFields, New Integer() {CInt(CustomerReceiptVoucherFieldIndex.StrCustomerId)})
		End Sub

		''' <summary> setups the sync logic for member _customer</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityCustomerEntity</param>
		Private Sub SetupSyncCustomer(ByVal relatedEntity As IEntity)
			' Same rule as SetupSyncBank: same instance is a no-op, otherwise detach the old one,
			' reset StrCustomerId, then attach.
			If Not Object.ReferenceEquals(Me._customer, relatedEntity) Then
				DesetupSyncCustomer(True, True)
				Me._customer = CType(relatedEntity, CustomerEntity)
				Me.PerformSetupSyncRelatedEntity(Me._customer, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingStrCustomerId, True, Me._alreadyFetchedCustomer, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnCustomerPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No actions
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _paymentType</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPaymentType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Cleared before the library call; the old instance is handed over for unhooking.
			Dim oldValue As PaymentTypeEntity = Me._paymentType
			Me._paymentType = Nothing
			Me.PerformDesetupSyncRelatedEntity(oldValue, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, signalRelatedEntity, "CustomerReceiptVoucher", resetFKFields, New Integer() {CInt(CustomerReceiptVoucherFieldIndex.IntPaymentTypeId)})
		End Sub

		''' <summary> setups the sync logic for member _paymentType</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityPaymentTypeEntity</param>
		Private Sub SetupSyncPaymentType(ByVal relatedEntity As IEntity)
			' Same rule as SetupSyncBank: same instance is a no-op, otherwise detach the old one,
			' reset IntPaymentTypeId, then attach.
			If Not Object.ReferenceEquals(Me._paymentType, relatedEntity) Then
				DesetupSyncPaymentType(True, True)
				Me._paymentType = CType(relatedEntity, PaymentTypeEntity)
				Me.PerformSetupSyncRelatedEntity(Me._paymentType, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, Me._alreadyFetchedPaymentType, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		''' <param name="sender"></param>
		''' <param name="e"></param>
		Private Sub OnPaymentTypePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No actions
			End Select
		End Sub

		''' <summary>Fetches the entity from the persistent storage. Fetch simply reads the entity into an EntityFields object. </summary>
		''' <param name="strCustomerReceiptVoucherId">PK value for CustomerReceiptVoucher which data should be fetched into this CustomerReceiptVoucher object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was successful, and before the prefetch path is fetched.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Private Function Fetch(ByVal strCustomerReceiptVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' The key is written straight into the PK field, because FetchExisting reads it
				' from the entity's fields to build its filter.
				CType(MyBase.Fields(CInt(CustomerReceiptVoucherFieldIndex.StrCustomerReceiptVoucherId)), IEntityFieldCore).ForcedCurrentValueWrite(strCustomerReceiptVoucherId)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row is reported as False, not as an exception. Errors from the DAO
				' still propagate to the caller.
				Return (MyBase.Fields.State = EntityState.Fetched)
			Finally
				' Runs even when the fetch throws, so every OnFetch call is paired with
				' OnFetchComplete.
				OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates the dao instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerReceiptVoucherDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerReceiptVoucherEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes. </summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.CustomerReceiptVoucherRelations
			Get
				' A new relations object is built on every call.
				Return New RelationClasses.CustomerReceiptVoucherRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which can be used to specify the path to prefetch to a related entity fetch related entity of type 'Bank' </summary>
		Public Shared ReadOnly Property PrefetchPathBank() As IPrefetchPathElement
			Get
				' Relies on GetRelationsForField returning exactly one relation for "Bank". An
				' empty result would make the (0) index throw.
				Return New PrefetchPathElement(New BankCollection(), CType(GetRelationsForField("Bank")(0), IEntityRelation), _
					CInt(EntityType.CustomerReceiptVoucherEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, Nothing, "Bank", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which can be used to specify the path to prefetch to a related entity fetch related entity of type 'BankAccount' </summary>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
			Get
				' Relies on one relation for "BankAccount" at index 0.
				Return New PrefetchPathElement(New BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), IEntityRelation), _
					CInt(EntityType.CustomerReceiptVoucherEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which can be used to specify the path to prefetch to a related entity fetch related entity of type 'CashAccount' </summary>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				' Relies on one relation for "CashAccount" at index 0.
				Return New PrefetchPathElement(New CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), IEntityRelation), _
					CInt(EntityType.CustomerReceiptVoucherEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which can be used to specify the path to prefetch to a related entity fetch related entity of type 'Currency' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				' Relies on one relation for "Currency" at index 0.
				Return New PrefetchPathElement(New CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), _
					CInt(EntityType.CustomerReceiptVoucherEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which can be used to specify the path to prefetch to a related entity fetch related entity of type 'Customer' </summary>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
			Get
				' Relies on one relation for "Customer" at index 0.
				Return New PrefetchPathElement(New CustomerCollection(), CType(GetRelationsForField("Customer")(0), IEntityRelation), _
					CInt(EntityType.CustomerReceiptVoucherEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, Nothing, "Customer", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which can be used to specify the path to prefetch to a related entity fetch related entity of type 'PaymentType' </summary>
		Public Shared ReadOnly Property PrefetchPathPaymentType() As IPrefetchPathElement
			Get
				' Relies on one relation for "PaymentType" at index 0.
				Return New PrefetchPathElement(New PaymentTypeCollection(), CType(GetRelationsForField("PaymentType")(0), IEntityRelation), _
					CInt(EntityType.CustomerReceiptVoucherEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' Must match the name under which persistence info is registered, or the DAO
				' cannot map this entity.
				Return "CustomerReceiptVoucherEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Hashtable which keeps custom property values per fieldname. Hashtable contains per fieldname, another hashtable which represents the set of custom properties per field.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Hashtable which contains custom properties for this entity's fields. Per field a hashtable is returned with per custom property name a value.</summary>
		<System.ComponentModel.Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId field</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary>The StrCustomerReceiptVoucherId field</summary>
		Public Overridable Property StrCustomerReceiptVoucherId() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrCustomerReceiptVoucherId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrCustomerReceiptVoucherId, value, True)
			End Set
		End Property

		''' <summary>The IntPaymentTypeId field</summary>
		Public Overridable Property IntPaymentTypeId() As Integer
			Get
				' True asks for the type default in place of a database NULL, through the provider
				' from CreateTypeDefaultValueProvider. A NULL payment type id therefore cannot be
				' told apart from that default here; use TestCurrentFieldValueForNull.
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.IntPaymentTypeId, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(CustomerReceiptVoucherFieldIndex.IntPaymentTypeId, value, True)
			End Set
		End Property

		''' <summary>The BlnDepositToCashAccount field</summary>
		Public Overridable Property BlnDepositToCashAccount() As Boolean
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.BlnDepositToCashAccount, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerReceiptVoucherFieldIndex.BlnDepositToCashAccount, value, True)
			End Set
		End Property

		''' <summary>The StrCashAccountId field</summary>
		Public Overridable Property StrCashAccountId() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrCashAccountId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrCashAccountId, value, True)
			End Set
		End Property

		''' <summary>The DtmDate field</summary>
		Public Overridable Property DtmDate() As DateTime
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.DtmDate, True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(CustomerReceiptVoucherFieldIndex.DtmDate, value, True)
			End Set
		End Property

		''' <summary>The StrCustomerId field</summary>
		Public Overridable Property StrCustomerId() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrCustomerId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrCustomerId, value, True)
			End Set
		End Property

		''' <summary>The StrCurrencyId field</summary>
		Public Overridable Property StrCurrencyId() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrCurrencyId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrCurrencyId, value, True)
			End Set
		End Property

		''' <summary>The DecExchangeRate field</summary>
		Public Overridable Property DecExchangeRate() As Double
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.DecExchangeRate, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CustomerReceiptVoucherFieldIndex.DecExchangeRate, value, True)
			End Set
		End Property

		''' <summary>The DecAmountRate field</summary>
		Public Overridable Property DecAmountRate() As Double
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.DecAmountRate, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CustomerReceiptVoucherFieldIndex.DecAmountRate, value, True)
			End Set
		End Property

		''' <summary>The DecAmount field</summary>
		Public Overridable Property DecAmount() As Double
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.DecAmount, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CustomerReceiptVoucherFieldIndex.DecAmount, value, True)
			End Set
		End Property

		''' <summary>The StrChequeNo field</summary>
		Public Overridable Property StrChequeNo() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrChequeNo, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrChequeNo, value, True)
			End Set
		End Property

		''' <summary>The DtmChequeDate field</summary>
		Public Overridable Property DtmChequeDate() As Nullable(Of DateTime)
			Get
				' False keeps NULL as Nothing, which is returned as an empty Nullable rather than
				' a default date.
				Dim dataValue As Object = GetValue(CustomerReceiptVoucherFieldIndex.DtmChequeDate, False)
				If dataValue Is Nothing Then
					Return New Nullable(Of DateTime)()
				Else
					Return DirectCast(dataValue, Nullable(Of DateTime))
				End If
			End Get
			Set(ByVal value As Nullable(Of DateTime))
				SetValue(CustomerReceiptVoucherFieldIndex.DtmChequeDate, value, True)
			End Set
		End Property

		''' <summary>The StrBankId field</summary>
		Public Overridable Property StrBankId() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrBankId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrBankId, value, True)
			End Set
		End Property

		''' <summary>The StrBankAccountId field</summary>
		Public Overridable Property StrBankAccountId() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrBankAccountId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrBankAccountId, value, True)
			End Set
		End Property

		''' <summary>The StrRemarks field</summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrRemarks, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrRemarks, value, True)
			End Set
		End Property

		''' <summary>The BlnPosted field</summary>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.BlnPosted, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerReceiptVoucherFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate field</summary>
		Public Overridable Property DtmPostedDate() As Nullable(Of DateTime)
			Get
				' False keeps NULL as Nothing, which is returned as an empty Nullable rather than
				' a default date.
				Dim dataValue As Object = GetValue(CustomerReceiptVoucherFieldIndex.DtmPostedDate, False)
				If dataValue Is Nothing Then
					Return New Nullable(Of DateTime)()
				Else
					Return DirectCast(dataValue, Nullable(Of DateTime))
				End If
			End Get
			Set(ByVal value As Nullable(Of DateTime))
				SetValue(CustomerReceiptVoucherFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId field</summary>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrGeneralLedgerId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property

		''' <summary>The BlnReconciled field</summary>
		Public Overridable Property BlnReconciled() As Boolean
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.BlnReconciled, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerReceiptVoucherFieldIndex.BlnReconciled, value, True)
			End Set
		End Property

		''' <summary>The DecAmountReconciled field</summary>
		Public Overridable Property DecAmountReconciled() As Double
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.DecAmountReconciled, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CustomerReceiptVoucherFieldIndex.DecAmountReconciled, value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated field</summary>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.BlnAllocated, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerReceiptVoucherFieldIndex.BlnAllocated, value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated field</summary>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.DecAmountAllocated, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CustomerReceiptVoucherFieldIndex.DecAmountAllocated, value, True)
			End Set
		End Property

		''' <summary>The BlnDeposited field</summary>
		Public Overridable Property BlnDeposited() As Boolean
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.BlnDeposited, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerReceiptVoucherFieldIndex.BlnDeposited, value, True)
			End Set
		End Property

		''' <summary>The StrBankDepositId field</summary>
		Public Overridable Property StrBankDepositId() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrBankDepositId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrBankDepositId, value, True)
			End Set
		End Property

		''' <summary>The BlnVoid field</summary>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.BlnVoid, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerReceiptVoucherFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		''' <summary>The SintRecVer field</summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.SintRecVer, True), Short)
			End Get
			Set(ByVal value As Short)
				SetValue(CustomerReceiptVoucherFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered field</summary>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.DtmDateEntered, True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(CustomerReceiptVoucherFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary>The StrUserName field</summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrUserName, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName field</summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrTerminalName, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary>The StrVer field</summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(CustomerReceiptVoucherFieldIndex.StrVer, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerReceiptVoucherFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'BankEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Bank() As BankEntity
			Get
				Return GetSingleBank(False)
			End Get
			Set(ByVal value As BankEntity)
				' While deserializing, the reference is wired up directly, because the other side
				' of the pair is being rebuilt at the same time.
				If MyBase.IsDeserializing Then
					Me.SetupSyncBank(value)
				Else
					' Outside deserialization _bank is not written here. The change goes through
					' the bank's SetRelatedEntity or UnsetRelatedEntity under the name
					' "CustomerReceiptVoucher". Assigning Nothing when no bank is set does
					' nothing.
					If value Is Nothing Then
						If _bank IsNot Nothing Then
							_bank.UnsetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					Else
						' Assigning the instance that is already set is a no-op, so no second
						' round of sync calls is made.
						If _bank IsNot value Then
							value.SetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity should always fetch its related entity or collection 'Bank'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBank() As Boolean
			Get
				Return _alwaysFetchBank
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBank = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity has a loaded 'Bank'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBank() As Boolean
			Get
				Return _alreadyFetchedBank
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False drops the cached bank, so the next read of
				' Bank loads it again. Setting it to True loads nothing; Bank then returns
				' whatever _bank currently holds.
				If _alreadyFetchedBank AndAlso Not value Then
					Me._bank = Nothing
				End If
				_alreadyFetchedBank = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether Bank is not found in the database. When set to false, the related entity will be set to NULL when it is not found; when set to true, it will be set to a new, empty entity.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property BankReturnsNewIfNotFound() As Boolean
			Get
				Return _bankReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_bankReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'BankAccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property BankAccount() As BankAccountEntity
			Get
				Return GetSingleBankAccount(False)
			End Get
			Set(ByVal value As BankAccountEntity)
				' Same rule as Bank: direct wiring only while deserializing, otherwise the change
				' goes through the bank account's own Set/UnsetRelatedEntity.
				If MyBase.IsDeserializing Then
					Me.SetupSyncBankAccount(value)
				Else
					If value Is Nothing Then
						If _bankAccount IsNot Nothing Then
							_bankAccount.UnsetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					Else
						' Reassigning the same instance makes no sync call.
						If _bankAccount IsNot value Then
							value.SetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity should always fetch its related entity or collection 'BankAccount'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankAccount() As Boolean
			Get
				Return _alwaysFetchBankAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccount = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity has a loaded 'BankAccount'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag drops the cached bank account so the next read refetches it.
				If _alreadyFetchedBankAccount AndAlso Not value Then
					Me._bankAccount = Nothing
				End If
				_alreadyFetchedBankAccount = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether BankAccount is not found in the database. When set to false, the related entity will be set to NULL when it is not found; when set to true, it will be set to a new, empty entity.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property BankAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _bankAccountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_bankAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CashAccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return GetSingleCashAccount(False)
			End Get
			Set(ByVal value As CashAccountEntity)
				' Same rule as Bank: direct wiring only while deserializing, otherwise through the
				' cash account's Set/UnsetRelatedEntity.
				If MyBase.IsDeserializing Then
					Me.SetupSyncCashAccount(value)
				Else
					If value Is Nothing Then
						If _cashAccount IsNot Nothing Then
							_cashAccount.UnsetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					Else
						' Reassigning the same instance makes no sync call.
						If _cashAccount IsNot value Then
							value.SetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity should always fetch its related entity or collection 'CashAccount'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCashAccount() As Boolean
			Get
				Return _alwaysFetchCashAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccount = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity has a loaded 'CashAccount'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return _alreadyFetchedCashAccount
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag drops the cached cash account so the next read refetches it.
				If _alreadyFetchedCashAccount AndAlso Not value Then
					Me._cashAccount = Nothing
				End If
				_alreadyFetchedCashAccount = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether CashAccount is not found in the database. When set to false, the related entity will be set to NULL when it is not found; when set to true, it will be set to a new, empty entity.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property CashAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _cashAccountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_cashAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CurrencyEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(False)
			End Get
			Set(ByVal value As CurrencyEntity)
				' Same rule as Bank: direct wiring only while deserializing, otherwise through the
				' currency's Set/UnsetRelatedEntity.
				If MyBase.IsDeserializing Then
					Me.SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If _currency IsNot Nothing Then
							_currency.UnsetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					Else
						' Reassigning the same instance makes no sync call.
						If _currency IsNot value Then
							value.SetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity should always fetch its related entity or collection 'Currency'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrency = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity has a loaded 'Currency'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag drops the cached currency so the next read refetches it.
				If _alreadyFetchedCurrency AndAlso Not value Then
					Me._currency = Nothing
				End If
				_alreadyFetchedCurrency = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether Currency is not found in the database. When set to false, the related entity will be set to NULL when it is not found; when set to true, it will be set to a new, empty entity.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_currencyReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CustomerEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				Return GetSingleCustomer(False)
			End Get
			Set(ByVal value As CustomerEntity)
				' Same rule as Bank: direct wiring only while deserializing, otherwise through the
				' customer's Set/UnsetRelatedEntity.
				If MyBase.IsDeserializing Then
					Me.SetupSyncCustomer(value)
				Else
					If value Is Nothing Then
						If _customer IsNot Nothing Then
							_customer.UnsetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					Else
						' Reassigning the same instance makes no sync call.
						If _customer IsNot value Then
							value.SetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity should always fetch its related entity or collection 'Customer'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				Return _alwaysFetchCustomer
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomer = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity has a loaded 'Customer'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				Return _alreadyFetchedCustomer
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag drops the cached customer so the next read refetches it.
				If _alreadyFetchedCustomer AndAlso Not value Then
					Me._customer = Nothing
				End If
				_alreadyFetchedCustomer = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether Customer is not found in the database. When set to false, the related entity will be set to NULL when it is not found; when set to true, it will be set to a new, empty entity.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property CustomerReturnsNewIfNotFound() As Boolean
			Get
				Return _customerReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_customerReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'PaymentTypeEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property PaymentType() As PaymentTypeEntity
			Get
				Return GetSinglePaymentType(False)
			End Get
			Set(ByVal value As PaymentTypeEntity)
				' Same rule as Bank: direct wiring only while deserializing, otherwise through the
				' payment type's Set/UnsetRelatedEntity.
				If MyBase.IsDeserializing Then
					Me.SetupSyncPaymentType(value)
				Else
					If value Is Nothing Then
						If _paymentType IsNot Nothing Then
							_paymentType.UnsetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					Else
						' Reassigning the same instance makes no sync call.
						If _paymentType IsNot value Then
							value.SetRelatedEntity(Me, "CustomerReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity should always fetch its related entity or collection 'PaymentType'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPaymentType() As Boolean
			Get
				Return _alwaysFetchPaymentType
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPaymentType = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether this entity has a loaded 'PaymentType'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPaymentType() As Boolean
			Get
				Return _alreadyFetchedPaymentType
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag drops the cached payment type so the next read refetches it.
				If _alreadyFetchedPaymentType AndAlso Not value Then
					Me._paymentType = Nothing
				End If
				_alreadyFetchedPaymentType = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating whether PaymentType is not found in the database. When set to false, the related entity will be set to NULL when it is not found; when set to true, it will be set to a new, empty entity.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property PaymentTypeReturnsNewIfNotFound() As Boolean
			Get
				Return _paymentTypeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_paymentTypeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<System.Xml.Serialization.XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This entity is not part of an inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Gets or sets a value indicating whether this entity is a subtype</summary>
		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.CustomerReceiptVoucherEntity)
			End Get
		End Property
#End Region

#Region "Custom Entity Code"

		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END

#End Region

	End Class
End Namespace
