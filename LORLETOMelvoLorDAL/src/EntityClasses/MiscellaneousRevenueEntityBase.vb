Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses

	''' <summary>Entity base class which represents the base class for the entity 'MiscellaneousRevenue'.<br/><br/></summary>
	<Serializable()> _
	Public MustInherit Class MiscellaneousRevenueEntityBase
		Inherits CommonEntityBase
			
#Region "Class Member Declarations"
		Private WithEvents _miscellaneousRevenueDetail As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueDetailCollection
		Private _alwaysFetchMiscellaneousRevenueDetail, _alreadyFetchedMiscellaneousRevenueDetail As Boolean
		Private WithEvents _miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection
		Private _alwaysFetchMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail, _alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail As Boolean
		Private WithEvents _bank As BankEntity
		Private _alwaysFetchBank, _alreadyFetchedBank, _bankReturnsNewIfNotFound As Boolean
		Private WithEvents _bankAccount As BankAccountEntity
		Private _alwaysFetchBankAccount, _alreadyFetchedBankAccount, _bankAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _cashAccount As CashAccountEntity
		Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _paymentType As PaymentTypeEntity
		Private _alwaysFetchPaymentType, _alreadyFetchedPaymentType, _paymentTypeReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class, or a derived class, will be constructed. </summary>
		Shared Sub New()
			' This runs once per type, before the first instance of this class or a derived class.
			' The tables are shared by all instances.
			SetupCustomPropertyHashtables()
		End Sub
	
		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String)
			Me.InitClassFetch(strMiscellaneousRevenueId, Nothing, Nothing)
		End Sub
		
		''' <summary>CTor</summary>		
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strMiscellaneousRevenueId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>		
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String, ByVal validator As IValidator)
			Me.InitClassFetch(strMiscellaneousRevenueId, validator, Nothing)
		End Sub

		''' <summary>Protected Constructor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base restores the entity's own fields first. The members below are then read
			' back under the same key names that GetObjectData writes.
			MyBase.New(info, context)
			
			' A key missing from the stream makes GetValue or GetBoolean throw, so these names
			' must stay in step with GetObjectData. The value read back is Nothing when the entity
			' was marked for deletion at serialization time.
			Me._miscellaneousRevenueDetail = CType(info.GetValue("_miscellaneousRevenueDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueDetailCollection)
			Me._alwaysFetchMiscellaneousRevenueDetail = info.GetBoolean("_alwaysFetchMiscellaneousRevenueDetail")
			Me._alreadyFetchedMiscellaneousRevenueDetail = info.GetBoolean("_alreadyFetchedMiscellaneousRevenueDetail")

			Me._miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail = CType(info.GetValue("_miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection)
			Me._alwaysFetchMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail = info.GetBoolean("_alwaysFetchMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail")
			Me._alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail = info.GetBoolean("_alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail")
			' Event handlers are not serialized, so each restored related entity gets its
			' AfterSave handler attached again here.
			Me._bank = CType(info.GetValue("_bank", GetType(BankEntity)), BankEntity) 
			If (Not Me._bank Is Nothing) Then
				' The handler is only attached when a related entity was serialized. A Nothing
				' reference is left as is.
				AddHandler Me._bank.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._bankReturnsNewIfNotFound = info.GetBoolean("_bankReturnsNewIfNotFound")
			Me._alwaysFetchBank = info.GetBoolean("_alwaysFetchBank")
			Me._alreadyFetchedBank = info.GetBoolean("_alreadyFetchedBank")

			Me._bankAccount = CType(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity) 
			If (Not Me._bankAccount Is Nothing) Then
				AddHandler Me._bankAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			Me._alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			Me._alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")

			Me._cashAccount = CType(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity) 
			If (Not Me._cashAccount Is Nothing) Then
				AddHandler Me._cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			Me._alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			Me._alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")

			Me._currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity) 
			If (Not Me._currency Is Nothing) Then
				AddHandler Me._currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			Me._alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			Me._alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			Me._paymentType = CType(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity) 
			If (Not Me._paymentType Is Nothing) Then
				AddHandler Me._paymentType.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
			Me._alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
			Me._alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")

			' Fix-up runs after every member above is restored, so it sees the complete related
			' state.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Changing a foreign key field invalidates the entity that was loaded for the old key.
			Select Case CType(fieldIndex, MiscellaneousRevenueFieldIndex)
				Case MiscellaneousRevenueFieldIndex.IntPaymentTypeId
					' The cached payment type is dropped and the payment type is told about it.
					' The FK field is not reset, because that would overwrite the value just
					' assigned.
					DesetupSyncPaymentType(True, False)
					' Clearing the flag makes the next read of PaymentType lazy-load by the new
					' key.
					_alreadyFetchedPaymentType = False
				Case MiscellaneousRevenueFieldIndex.StrCurrencyId
					DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False
				Case MiscellaneousRevenueFieldIndex.StrBankId
					DesetupSyncBank(True, False)
					_alreadyFetchedBank = False
				Case MiscellaneousRevenueFieldIndex.StrBankAccountId
					DesetupSyncBankAccount(True, False)
					_alreadyFetchedBankAccount = False
				Case MiscellaneousRevenueFieldIndex.StrCashAccountId
					DesetupSyncCashAccount(True, False)
					_alreadyFetchedCashAccount = False
				Case Else
					' Field changes other than these five keys go to the base handling.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		''' <returns>ready to use inheritance info provider instance.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' A collection counts as already fetched only if the XML held at least one element.
			' For example, an empty detail list reads as not fetched, and the next access queries
			' the database.
			_alreadyFetchedMiscellaneousRevenueDetail = (_miscellaneousRevenueDetail.Count > 0)
			_alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail = (_miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.Count > 0)
			' Single related entities count as fetched exactly when the XML supplied one.
			_alreadyFetchedBank = (Not _bank Is Nothing)
			_alreadyFetchedBankAccount = (Not _bankAccount Is Nothing)
			_alreadyFetchedCashAccount = (Not _cashAccount Is Nothing)
			_alreadyFetchedCurrency = (Not _currency Is Nothing)
			_alreadyFetchedPaymentType = (Not _paymentType Is Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			' The names are case-sensitive and must match the navigator names in MemberNames.
			Select Case fieldName
				Case "Bank"
					toReturn.Add(Relations.BankEntityUsingStrBankId)
				Case "BankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrBankAccountId)
				Case "CashAccount"
					toReturn.Add(Relations.CashAccountEntityUsingStrCashAccountId)
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "PaymentType"
					toReturn.Add(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Case "MiscellaneousRevenueDetail"
					toReturn.Add(Relations.MiscellaneousRevenueDetailEntityUsingStrMiscellaneousRevenueId)
				Case "MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail"
					' The first hop aliases the receipt as "MiscellaneousRevenueEntity__" and the
					' detail as "MiscellaneousRevenueDetail_". The filter in
					' GetMultiMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail uses the
					' receipt alias.
					toReturn.Add(Relations.MiscellaneousRevenueDetailEntityUsingStrMiscellaneousRevenueId, "MiscellaneousRevenueEntity__", "MiscellaneousRevenueDetail_", JoinHint.None)
					' The second hop starts from the same detail alias and leaves the income side
					' unaliased, so the two hops chain into one join path.
					toReturn.Add(MiscellaneousRevenueDetailEntityBase.Relations.MiscellaneousIncomeEntityUsingStrMiscellaneousIncomeId, "MiscellaneousRevenueDetail_", String.Empty, JoinHint.None)
			End Select
			' A field name not listed above returns an empty RelationCollection rather than
			' Nothing or an exception.
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim relatedEntityValue As IEntity = Nothing
			Dim relatedCollectionValue As IEntityCollection = Nothing

			relatedCollectionValue = Nothing
			' An entity marked for deletion serializes Nothing in place of its related collections
			' and entities. The always-fetch and already-fetched flags are still written with
			' their current values.
			If Not Me.MarkedForDeletion Then
				relatedCollectionValue = _miscellaneousRevenueDetail
			End If
			info.AddValue("_miscellaneousRevenueDetail", relatedCollectionValue)
			info.AddValue("_alwaysFetchMiscellaneousRevenueDetail", _alwaysFetchMiscellaneousRevenueDetail)
			info.AddValue("_alreadyFetchedMiscellaneousRevenueDetail", _alreadyFetchedMiscellaneousRevenueDetail)

			relatedCollectionValue = Nothing
			If Not Me.MarkedForDeletion Then
				relatedCollectionValue = _miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail
			End If
			info.AddValue("_miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail", relatedCollectionValue)
			info.AddValue("_alwaysFetchMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail", _alwaysFetchMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail)
			info.AddValue("_alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail", _alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail)

			relatedEntityValue = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityValue = _bank
			End If
			info.AddValue("_bank", relatedEntityValue)
			info.AddValue("_bankReturnsNewIfNotFound", _bankReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBank", _alwaysFetchBank)
			info.AddValue("_alreadyFetchedBank", _alreadyFetchedBank)

			relatedEntityValue = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityValue = _bankAccount
			End If
			info.AddValue("_bankAccount", relatedEntityValue)
			info.AddValue("_bankAccountReturnsNewIfNotFound", _bankAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBankAccount", _alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", _alreadyFetchedBankAccount)

			relatedEntityValue = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityValue = _cashAccount
			End If
			info.AddValue("_cashAccount", relatedEntityValue)
			info.AddValue("_cashAccountReturnsNewIfNotFound", _cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", _alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", _alreadyFetchedCashAccount)

			relatedEntityValue = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityValue = _currency
			End If
			info.AddValue("_currency", relatedEntityValue)
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)

			relatedEntityValue = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityValue = _paymentType
			End If
			info.AddValue("_paymentType", relatedEntityValue)
			info.AddValue("_paymentTypeReturnsNewIfNotFound", _paymentTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPaymentType", _alwaysFetchPaymentType)
			info.AddValue("_alreadyFetchedPaymentType", _alreadyFetchedPaymentType)

			' The base class writes its own data after these members, under its own keys.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as related entity, or to add to the collection in the related entity property.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Select Case propertyName
				Case "Bank"
					' The flag is set before the property is assigned. The sync setup then reached
					' through the Bank setter receives True as its already-fetched state.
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
				Case "PaymentType"
					Me._alreadyFetchedPaymentType = True
					Me.PaymentType = CType(entity, PaymentTypeEntity)
				Case "MiscellaneousRevenueDetail"
					' The flag must be set before the MiscellaneousRevenueDetail property is read
					' on the next line. That getter calls GetMultiMiscellaneousRevenueDetail,
					' which would otherwise query the database.
					Me._alreadyFetchedMiscellaneousRevenueDetail = True
					' A prefetch with no detail rows still marks the collection as fetched, so an
					' empty result is not queried again lazily.
					If (Not entity Is Nothing) Then
						Me.MiscellaneousRevenueDetail.Add(CType(entity, MiscellaneousRevenueDetailEntity))
					End If  
				Case "MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail"
					' Same ordering as for the detail collection: the flag first, so the property
					' read below does not trigger a query.
					Me._alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail = True
					If (Not entity Is Nothing) Then
						Me.MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.Add(CType(entity, MiscellaneousIncomeEntity))
					End If  
			End Select		
		End Sub

		''' <summary>Sets the related entity to the entity specified. </summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		''' <param name="relatedEntity">Entity to set as related entity </param>
		''' <param name="fieldName">Name of the field to set this related entity on.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Bank"
					SetupSyncBank(relatedEntity)
				Case "BankAccount"
					SetupSyncBankAccount(relatedEntity)
				Case "CashAccount"
					SetupSyncCashAccount(relatedEntity)
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "PaymentType"
					SetupSyncPaymentType(relatedEntity)
				Case "MiscellaneousRevenueDetail"
					' Details are added straight to the field, which does not trigger a fetch. The
					' m:n income collection has no case here, so that name is ignored.
					Me._miscellaneousRevenueDetail.Add(CType(relatedEntity, MiscellaneousRevenueDetailEntity))
			End Select		
		End Sub

		''' <summary>Unsets the related entity for the field specified, if the field is a property of a related entity. Does not unset collection properties.</summary>
		''' <remarks>Used by prefetch path logic</remarks> 
		''' <param name="relatedEntity">Entity to unset.</param>
		''' <param name="fieldName">Name of the field to unset the related entity for.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName as String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Bank"
					' The call already comes from the related side, so it is not signalled back.
					' The FK field is reset because the link is being removed.
					DesetupSyncBank(False, True)
				Case "BankAccount"
					DesetupSyncBankAccount(False, True)
				Case "CashAccount"
					DesetupSyncCashAccount(False, True)
				Case "Currency"
					DesetupSyncCurrency(False, True)
				Case "PaymentType"
					DesetupSyncPaymentType(False, True)
				Case "MiscellaneousRevenueDetail"
					' Removal from the collection goes through the base, which signals the detail
					' entity only when signalRelatedEntityManyToOne is True.
					MyBase.PerformRelatedEntityRemoval(Me._miscellaneousRevenueDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select		
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields). These entities will have to be persisted before this entity during a recursive save.</summary>
		''' <returns>Collection with 0..n IEntity objects, referenced by fields in this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' The list is always empty. Detail rows reach a recursive save through
			' GetMemberEntityCollections instead.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields). These entities will have to be persisted after this entity during a recursive save.</summary>
		''' <returns>Collection with 0..n IEntity objects, referenced by fields in this entity.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Only the related entities that are currently set are listed. A related entity that
			' was never loaded or assigned takes no part in a recursive save.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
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
			If Not Me._paymentType Is Nothing Then
				toReturn.Add(Me._paymentType)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a collection of all the EntityCollection elements which have this entity as a parent. These EntityCollections will then get the current entity assigned to their respective FK fields
		''' in DesignTimeUpdateEntityCollections, as during a recursive save, in the collection these related entities will have new values for their PK fields which are used in the Insert/Update queries. 
		''' Intended for internal use.</summary>
		''' <returns>Collection of IEntityCollection objects</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()
			' Only the detail collection is listed. The m:n income collection is not, so a
			' recursive save does not write incomes through it.
			toReturn.Add(Me._miscellaneousRevenueDetail)
			Return toReturn
		End Function


		''' <summary> Fetches the contents of this entity from the persistent storage using a primary key filter.</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenue which data should be fetched into this MiscellaneousRevenue object</param> 
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousRevenueId As System.String) As Boolean
			Return FetchUsingPK(strMiscellaneousRevenueId, Nothing, Nothing, Nothing)
		End Function


		''' <summary> Fetches the contents of this entity from the persistent storage using a primary key filter.</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenue which data should be fetched into this MiscellaneousRevenue object</param> 
		''' <param name="prefetchPathToUse">The prefetch path to use, overruling the one specified in this entity, it can be the same one, but this will be checked in the Dao objects</param>
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousRevenueId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strMiscellaneousRevenueId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using a primary key filter.</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenue which data should be fetched into this MiscellaneousRevenue object</param> 
		''' <param name="prefetchPathToUse">The prefetch path to use, overruling the one specified in this entity, it can be the same one, but this will be checked in the Dao objects</param>
		''' <param name="contextToUse">The context to use for fetching, it will be used as-is and will not be cloned.</param>
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousRevenueId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' Passing Nothing for the field list fetches all fields.
			Return Fetch(strMiscellaneousRevenueId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using a primary key filter.</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenue which data should be fetched into this MiscellaneousRevenue object</param> 
		''' <param name="prefetchPathToUse">The prefetch path to use, overruling the one specified in this entity, it can be the same one, but this will be checked in the Dao objects</param>
		''' <param name="contextToUse">The context to use for fetching, it will be used as-is and will not be cloned.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance to pass to the fetch query, to specify the in- or excluded list of fields to retrieve</param>
		Public Overloads Function FetchUsingPK(ByVal strMiscellaneousRevenueId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strMiscellaneousRevenueId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

	
		''' <summary> Will refetch the fields of this Entity which are currently marked as not dirty. If all fields are marked as dirty, it will perform a Fetch instead.
		''' With this method it's possible to update the in-memory state of this Entity with a (perhaps) newer state of the Entity in the persistent storage, but without
		''' overwriting locally made changes.</summary>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the current key value. If StrMiscellaneousRevenueId was changed
			' locally, the row for that new key is loaded.
			Return Fetch(StrMiscellaneousRevenueId, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Tests original (as it was retrieved from the database) value for the field specified for null</summary>		
		Public Overloads Function TestOriginalFieldValueForNull(ByVal fieldIndex As MiscellaneousRevenueFieldIndex) As Boolean
			' This reads the field's stored null state, not any unsaved value. Use
			' TestCurrentFieldValueForNull to include local changes.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function


		''' <summary>Tests current (possibly uncommitted) value for the field specified for null</summary>		
		Public Overloads Function TestCurrentFieldValueForNull(ByVal fieldIndex As MiscellaneousRevenueFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function


		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>List with all relations</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation) 
			Return New LORLETO.MelvoLor.DAL.RelationClasses.MiscellaneousRevenueRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'MiscellaneousRevenueDetailEntity' using a relation of type '1:n'. This method will always retrieve the entities from the persistent storage, even though they might have been fetched earlier. For example, if the current entity is a new entity and the entities were already retrieved, this method will do nothing if the related data was already retrieved.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in the collection and will refetch all related data from the persistent storage</param>
		''' <returns>Collection filled with related entities. These entities are not kept in sync with the current entity.</returns>
		Public Function GetMultiMiscellaneousRevenueDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueDetailCollection		
			Return GetMultiMiscellaneousRevenueDetail(forceFetch, _miscellaneousRevenueDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'MiscellaneousRevenueDetailEntity' using a relation of type '1:n'using the optionally specified entityFactoryToUse. For an explanation about the usage of the entityFactoryToUse parameter, see GetMultiManyToOne. </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in the collection and will refetch all related data from the persistent storage</param>
		''' <returns>Collection filled with related entities. These entities are not kept in sync with the current entity.</returns>
		Public Function GetMultiMiscellaneousRevenueDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueDetailCollection
			Return GetMultiMiscellaneousRevenueDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'MiscellaneousRevenueDetailEntity' using a relation of type '1:n' with the filter specified in filter. This method will always retrieve the entities from the persistent storage, even though they might have been fetched earlier. For example, if the current entity is a new entity and the entities were already retrieved, this method will do nothing if the related data was already retrieved.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in the collection and will refetch all related data from the persistent storage</param>
		''' <param name="filter">Extra filter to limit the collection returned</param>
		''' <returns>Collection filled with related entities. These entities are not kept in sync with the current entity.</returns>
		Public Function GetMultiMiscellaneousRevenueDetail(ByVal forceFetch As Boolean, ByVal filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueDetailCollection		
			Return GetMultiMiscellaneousRevenueDetail(forceFetch, _miscellaneousRevenueDetail.EntityFactoryToUse, filter)
		End Function

		''' <summary>Retrieves all related entities of type 'MiscellaneousRevenueDetailEntity' using a relation of type '1:n'using the optionally specified entityFactoryToUse and an optional predicate expression to filter the data to load. For an explanation about the usage of the entityFactoryToUse parameter, see GetMultiManyToOne. </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in the collection and will refetch all related data from the persistent storage</param>
		''' <param name="entityFactoryToUse">Entity Factory instance to use for specifing the type of objects to create for the related data</param>
		''' <param name="filter">Extra filter to limit the collection returned</param>
		''' <returns>Collection filled with related entities. These entities are not kept in sync with the current entity.</returns>
		Public Overridable Function GetMultiMiscellaneousRevenueDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueDetailCollection		
			' The plain Or evaluates all three conditions. Any one of them being true (never
			' fetched, forced, or always-fetch) triggers a query, unless serialization,
			' deserialization or design mode blocks it.
			If ((Not _alreadyFetchedMiscellaneousRevenueDetail) Or forceFetch Or _alwaysFetchMiscellaneousRevenueDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins the running transaction only once. Adding it again is
				' skipped when it already participates.
				If MyBase.ParticipatesInTransaction AndAlso Not _miscellaneousRevenueDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_miscellaneousRevenueDetail)
				End If
				' disable clear on getmulti call in a nested scenario, one to many
				_miscellaneousRevenueDetail.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps whatever factory the collection already has. Only a non-Nothing
				' argument replaces it, and the replacement persists for later fetches.
				If entityFactoryToUse IsNot Nothing Then
				    _miscellaneousRevenueDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Passing Me restricts the query to detail rows that belong to this receipt. The
				' extra filter, when given, narrows them further.
				_miscellaneousRevenueDetail.GetMultiManyToOne(Nothing, Me, filter)		
				' Suppression is reset straight after the fetch, so later GetMulti calls on this
				' collection clear it first as usual.
				_miscellaneousRevenueDetail.SuppressClearInGetMulti = False
				' The flag is set only after GetMultiManyToOne returns. If the query throws, the
				' flag stays False and the next access retries.
				_alreadyFetchedMiscellaneousRevenueDetail = True
			End If
			Return _miscellaneousRevenueDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'MiscellaneousRevenueDetail'. These settings will be taken into account
		''' when the property MiscellaneousRevenueDetail is requested or GetMultiMiscellaneousRevenueDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersMiscellaneousRevenueDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) 
			' These settings apply to later fetches of the collection, not to rows that are
			' already loaded.
			_miscellaneousRevenueDetail.SortClauses=sortClauses
			_miscellaneousRevenueDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'MiscellaneousIncomeEntity' using a relation of type 'm:n'. This method will always retrieve the entities from the persistent storage, even though they might have been fetched earlier. For example, if the current entity is a new entity and the entities were already retrieved, this method will do nothing if the related data was already retrieved.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in the collection and will refetch all related data from the persistent storage</param>
		''' <returns>Collection filled with related entities. These entities are not kept in sync with the current entity.</returns>
		Public Function GetMultiMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection		
			Return GetMultiMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(forceFetch, _miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'MiscellaneousIncomeEntity' using a relation of type 'm:n' using the options entityFactoryToUse. For an explanation about the usage of the entityFactoryToUse parameter, see GetMulti
		''' This method will always retrieve the entities from the persistent storage, even though they might have been fetched earlier. For example, if
		''' the current entity is a new entity and the entities were already retrieved, this method will do nothing if the related data was already retrieved.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in the collection and will refetch all related data from the persistent storage</param>
		''' <param name="entityFactoryToUse">Entity Factory instance to use for specifing the type of objects to create for the related data</param>
		''' <returns>Collection filled with related entities. These entities are not kept in sync with the current entity.</returns>
		Public Overridable Function GetMultiMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection		
			If ((Not _alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail) Or forceFetch Or _alwaysFetchMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail)
				End If
				' This filter is built on each fetch from the current key. A key changed after a
				' fetch is picked up only by a fetch that actually runs.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "MiscellaneousRevenueEntity__" must match the start alias used in
				' GetRelationsForField. Otherwise the filter refers to a table the join does not
				' name.
				filter.Add(New FieldCompareValuePredicate(MiscellaneousRevenueFields.StrMiscellaneousRevenueId, ComparisonOperator.Equal, StrMiscellaneousRevenueId, "MiscellaneousRevenueEntity__"))
				' disable clear on getmulti call in a nested scenario, many to many
				_miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
				    _miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The two relations join from this receipt through its detail rows to their
				' incomes. The filter above pins the receipt side of that join.
				_miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.GetMulti(filter, GetRelationsForField("MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail"))
				_miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.SuppressClearInGetMulti=False
				' As with the detail collection, the flag is only set after the query returns
				' without an exception.
				_alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail = True
			End If
			Return _miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail'. These settings will be taken into account
		''' when the property MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail is requested or GetMultiMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) 
			_miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.SortClauses=sortClauses
			_miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>Retrieves the related entity of type 'BankEntity', using a relation of type 'm:1'. This method will execute a fetch and for that reason, it's a good idea to check IsNew() on the entity returned before use.</summary>
		''' <returns>A fetched entity of type 'BankEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBank() As BankEntity
			Return GetSingleBank(False)
		End Function

		''' <summary>Retrieves the related entity of type 'BankEntity', using a relation of type 'm:1'. This method will execute a fetch and for that reason, it's a good idea to check IsNew() on the entity returned before use.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the object graph pointed to by the related entity, and refetch the object graph from the persistent storage</param>
		''' <returns>A fetched entity of type 'BankEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBank(ByVal forceFetch As Boolean) As BankEntity
			' The getter does not query while the entity is being serialized, deserialized or
			' shown in a designer. Reading the property in those states returns the cached value,
			' which may be Nothing.
			If (Not _alreadyFetchedBank Or forceFetch Or _alwaysFetchBank) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The base class decides from this relation whether a lazy fetch may run at all.
				' When it says no, FetchUsingPK is never called, fetchResult stays False, and the
				' not-found branches below decide what Bank becomes.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.BankEntityUsingStrBankId)
				' The empty instance is created before it is known whether it is needed, so the
				' ReturnsNewIfNotFound branch has an entity to hand out.
				Dim newEntity As BankEntity = New BankEntity()
				' The candidate joins the current transaction so its fetch runs on the same
				' connection as this entity's work.
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(StrBankId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' Inside a context, the context's own instance for this key replaces the
						' freshly fetched one, so one bank row maps to one object in that context.
						newEntity = CType(MyBase.ActiveContext.[Get](newEntity), BankEntity)
					End If
					Me.Bank = newEntity
				ElseIf _bankReturnsNewIfNotFound Then
					' Forced (re)fetch, always replace with a new instance.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _bank Is Nothing) Then
						' This line runs when lazy loading ran and found no row, or when lazy
						' loading was skipped and no bank is set yet. A bank assigned earlier
						' survives a skipped lazy load.
						Me.Bank = newEntity
					End If
				Else
					Me.Bank = Nothing
				End If
				' A not-found result leaves the flag False, so the next read of Bank queries again
				' instead of caching the empty result.
				_alreadyFetchedBank = fetchResult
				' A candidate that was never adopted as a found row leaves the transaction again,
				' so the transaction does not track it.
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _bank	
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'm:1'. This method will execute a fetch and for that reason, it's a good idea to check IsNew() on the entity returned before use.</summary>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBankAccount() As BankAccountEntity
			Return GetSingleBankAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'm:1'. This method will execute a fetch and for that reason, it's a good idea to check IsNew() on the entity returned before use.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the object graph pointed to by the related entity, and refetch the object graph from the persistent storage</param>
		''' <returns>A fetched entity of type 'BankAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBankAccount(ByVal forceFetch As Boolean) As BankAccountEntity
			If (Not _alreadyFetchedBankAccount Or forceFetch Or _alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.BankAccountEntityUsingStrBankAccountId)
				Dim newEntity As BankAccountEntity = New BankAccountEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					' Same flow as GetSingleBank, keyed on StrBankAccountId. A bank account that
					' is not found follows BankAccountReturnsNewIfNotFound.
					fetchResult = newEntity.FetchUsingPK(StrBankAccountId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.[Get](newEntity), BankAccountEntity)
					End If
					Me.BankAccount = newEntity
				ElseIf _bankAccountReturnsNewIfNotFound Then
					' Forced (re)fetch, always replace with a new instance.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _bankAccount Is Nothing) Then
						Me.BankAccount = newEntity
					End If
				Else
					Me.BankAccount = Nothing
				End If
				' Not-found keeps the flag False, so each later read of BankAccount tries the
				' database again.
				_alreadyFetchedBankAccount = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _bankAccount	
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'm:1'. This method will execute a fetch and for that reason, it's a good idea to check IsNew() on the entity returned before use.</summary>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'm:1'. This method will execute a fetch and for that reason, it's a good idea to check IsNew() on the entity returned before use.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the object graph pointed to by the related entity, and refetch the object graph from the persistent storage</param>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			If (Not _alreadyFetchedCashAccount Or forceFetch Or _alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				Dim newEntity As CashAccountEntity = New CashAccountEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					' Same flow as GetSingleBank, keyed on StrCashAccountId.
					fetchResult = newEntity.FetchUsingPK(StrCashAccountId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.[Get](newEntity), CashAccountEntity)
					End If
					Me.CashAccount = newEntity
				ElseIf _cashAccountReturnsNewIfNotFound Then
					' Forced (re)fetch, always replace with a new instance.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _cashAccount Is Nothing) Then
						Me.CashAccount = newEntity
					End If
				Else
					Me.CashAccount = Nothing
				End If
				_alreadyFetchedCashAccount = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _cashAccount	
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'm:1'. This method will execute a fetch and for that reason, it's a good idea to check IsNew() on the entity returned before use.</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'm:1'. This method will execute a fetch and for that reason, it's a good idea to check IsNew() on the entity returned before use.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the object graph pointed to by the related entity, and refetch the object graph from the persistent storage</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			If (Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim newEntity As CurrencyEntity = New CurrencyEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					' Same flow as GetSingleBank, keyed on StrCurrencyId.
					fetchResult = newEntity.FetchUsingPK(StrCurrencyId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.[Get](newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				ElseIf _currencyReturnsNewIfNotFound Then
					' Forced (re)fetch, always replace with a new instance.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _currency Is Nothing) Then
						Me.Currency = newEntity
					End If
				Else
					Me.Currency = Nothing
				End If
				_alreadyFetchedCurrency = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency	
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity', using a relation of type 'm:1'. This method will execute a fetch and for that reason, it's a good idea to check IsNew() on the entity returned before use.</summary>
		''' <returns>A fetched entity of type 'PaymentTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePaymentType() As PaymentTypeEntity
			Return GetSinglePaymentType(False)
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity', using a relation of type 'm:1'. This method will execute a fetch and for that reason, it's a good idea to check IsNew() on the entity returned before use.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the object graph pointed to by the related entity, and refetch the object graph from the persistent storage</param>
		''' <returns>A fetched entity of type 'PaymentTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePaymentType(ByVal forceFetch As Boolean) As PaymentTypeEntity
			If (Not _alreadyFetchedPaymentType Or forceFetch Or _alwaysFetchPaymentType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Dim newEntity As PaymentTypeEntity = New PaymentTypeEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					' Same flow as GetSingleBank, but the key is the integer IntPaymentTypeId.
					fetchResult = newEntity.FetchUsingPK(IntPaymentTypeId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.[Get](newEntity), PaymentTypeEntity)
					End If
					Me.PaymentType = newEntity
				ElseIf _paymentTypeReturnsNewIfNotFound Then
					' Forced (re)fetch, always replace with a new instance.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _paymentType Is Nothing) Then
						Me.PaymentType = newEntity
					End If
				Else
					Me.PaymentType = Nothing
				End If
				_alreadyFetchedPaymentType = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _paymentType	
		End Function


		''' <summary>Adds the internals to the context passed. This means, all referenced entities as well as this entity will be added to the scope of the context. </summary>
		''' <remarks>It will add entities to the context by calling Context.Add(). </remarks>
		Protected Overrides Sub AddInternalsToContext()
			' The collections are set without a check, because InitClassMembers always creates
			' them. The single related entities are set only when present.
			Me._miscellaneousRevenueDetail.ActiveContext = MyBase.ActiveContext
			Me._miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.ActiveContext = MyBase.ActiveContext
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
			If Not Me._paymentType Is Nothing Then
				Me._paymentType.ActiveContext = MyBase.ActiveContext
			End If
		
		End Sub

		''' <summary>Performs the insert of a new entity into the persistent storage. </summary>
		Protected Overrides Function InsertEntity() As Boolean 
			' A new DAO is created per call. The current transaction is passed so the insert joins
			' it.
			Dim dao As MiscellaneousRevenueDAO = DirectCast(CreateDAOInstance(),MiscellaneousRevenueDAO)
			Return dao.AddNew(Me.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update of this entity in the persistent storage. </summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As MiscellaneousRevenueDAO = DirectCast(CreateDAOInstance(),MiscellaneousRevenueDAO)
			Return dao.UpdateExisting(Me.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update of this entity in the persistent storage. </summary>
		''' <param name="updateRestriction">Predicate expression which defines what to update</param>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As MiscellaneousRevenueDAO = DirectCast(CreateDAOInstance(),MiscellaneousRevenueDAO)
			' The extra predicate restricts which row the update may touch, in addition to the
			' key.
			Return dao.UpdateExisting(Me.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>CTor which will initialize the entity as a new entity. </summary>
		''' <param name="validatorToUse">Validator object to use for this entity, must be an object of a subclass of ValidatorBase</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator )
			' The hook runs before any fields exist, so an override of OnInitializing cannot read
			' field values here.
			Me.OnInitializing()
			Me.Fields = Me.CreateFields()
			' IsNew is set after the fields are created, so the first save inserts the entity
			' rather than updating it.
			Me.IsNew=True
			Me.Validator = validatorToUse
			
			' Members are set up after the validator, so dependency injection in InitClassMembers
			' runs with the validator already in place.
			InitClassMembers()
			
			Me.OnInitialized()
		End Sub

		''' <summary>Creates a new instance of the EntityFields object this Entity uses. The EntityFields object is a matching fields object to this entity's
		''' factory to construct. It will have all the Field objects of this entity in the same order as this entity's Field objects.</summary>
		''' <returns>A new EntityFields object.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousRevenueEntity)
		End Function

		''' <summary> Create a new Transaction object and returns that object.</summary>
		''' <param name="levelOfIsolation">The required level of isolation by the Transaction object.</param>
		''' <param name="name">The name to give to the transaction</param>
		''' <returns>The created Transaction object.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction  
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new instance of the ITypeDefaultValue implementing object this Entity uses for
		''' determining default values for fields in assignments whilst in a state which allows default values,
		''' like creating a new entity. </summary>
		''' <returns>A new ITypeDefaultValue object.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
		End Function


		''' <summary>Gets the related data of the current entity, which is all entities called with Get[SINGLE], Get[Multi] and Prefetch[Single,Multi] methods. </summary>
		''' <returns>A Dictionary instance with per name the related entity or entity collection.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Bank", Me._bank)
			toReturn.Add("BankAccount", Me._bankAccount)
			toReturn.Add("CashAccount", Me._cashAccount)
			toReturn.Add("Currency", Me._currency)
			toReturn.Add("PaymentType", Me._paymentType)
			toReturn.Add("MiscellaneousRevenueDetail", Me._miscellaneousRevenueDetail)
			toReturn.Add("MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail", Me._miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail)
			Return toReturn
		End Function

		''' <summary>CTor which will initialize the entity with the data of the PK values specified.</summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenue which data should be fetched into this MiscellaneousRevenue object</param>
		''' <param name="validator">The custom validator object for this MiscellaneousRevenueEntity</param> 
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strMiscellaneousRevenueId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()

			Me.Validator = validator
			' Here the members are set up before the fields exist, which is the reverse of
			' InitClassEmpty. Member setup must therefore not read field values.
			InitClassMembers()

			Me.Fields = Me.CreateFields()
			' The fields must exist before Fetch, which writes the key into field 1.
			Dim wasSuccesful As Boolean = Fetch(strMiscellaneousRevenueId, prefetchPathToUse, Nothing, Nothing)
			' A key with no row gives a new entity, not an exception. Callers should check IsNew
			' after using the key constructors.
			Me.IsNew = (Not wasSuccesful)

			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the members, mostly related entities and collections, needed by this entity.</summary>
		Private Sub InitClassMembers()
			' Both collections always exist after this point, which is why AddInternalsToContext
			' and GetMemberEntityCollections use them without a null check.
			Me._miscellaneousRevenueDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousRevenueDetailEntityFactory())
			' Registering the owner lets details added to this collection be tied to this receipt
			' under the name "MiscellaneousRevenue".
			Me._miscellaneousRevenueDetail.SetContainingEntityInfo(Me, "MiscellaneousRevenue")
			Me._alwaysFetchMiscellaneousRevenueDetail = False
			Me._alreadyFetchedMiscellaneousRevenueDetail = False
			' The m:n collection gets no containing-entity info, so entities added to it are not
			' linked back to this receipt.
			Me._miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousIncomeEntityFactory())
			Me._alwaysFetchMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail = False
			Me._alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail = False
			Me._bank = Nothing
			' By default, a related row that is not found yields an empty new entity rather than
			' Nothing. The same default applies to the four other related entities.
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
			Me._paymentType = Nothing
			Me._paymentTypeReturnsNewIfNotFound = True
			Me._alwaysFetchPaymentType = False
			Me._alreadyFetchedPaymentType = False

			' Injection runs after all defaults are set, so injected values are not overwritten by
			' them.
			PerformDependencyInjection()
			' The hook comes last, so an override sees the members fully initialised.
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Creates the custom property hashtables and inserts all elements in it.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Every field below gets its own empty dictionary, so a lookup by field name finds an
			' entry even though none holds a value. The names must match the entity's field names
			' exactly.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrMiscellaneousRevenueId", fieldHashtable)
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
			_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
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
		Private Sub DesetupSyncBank(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' A new delegate to the same method on the same instance compares equal in .NET, so
			' this removes the handler that SetupSyncBank attached.
			Me.PerformDesetupSyncRelatedEntity( _bank, New PropertyChangedEventHandler(AddressOf OnBankPropertyChanged), "Bank", Relations.BankEntityUsingStrBankId, True, signalRelatedEntity, "MiscellaneousRevenue", resetFKFields, New Integer() { CInt(MiscellaneousRevenueFieldIndex.StrBankId) } )		
			' The field is cleared after the base has used the old reference to unlink it.
			_bank = Nothing
		End Sub

		''' <summary> setups the sync logic for member _bank</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncBank(ByVal relatedEntity As IEntity)
			' Assigning the instance that is already linked does nothing, which avoids tearing
			' down and rebuilding the same link.
			If _bank IsNot relatedEntity Then
				' The old bank is unlinked first, with a signal and an FK reset, so it no longer
				' lists this receipt before the new one is attached.
				DesetupSyncBank(True, True)
				_bank = DirectCast(relatedEntity, BankEntity)
				' The current already-fetched flag is passed on, which is why
				' SetRelatedEntityProperty sets that flag before assigning Bank.
				Me.PerformSetupSyncRelatedEntity( _bank, New PropertyChangedEventHandler(AddressOf OnBankPropertyChanged), "Bank", Relations.BankEntityUsingStrBankId, True, _alreadyFetchedBank, New String() {} )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity. Will set new related entity if necessary</summary>
		Private Sub OnBankPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
			' No property change on the bank is acted on. The handler exists so setup and desetup
			' have a delegate to attach and detach.
			Select Case e.PropertyName
				Case Else
					'Do Nothing
			End Select
		End Sub 
		''' <summary> Removes the sync logic for member _bankAccount</summary>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "MiscellaneousRevenue", resetFKFields, New Integer() { CInt(MiscellaneousRevenueFieldIndex.StrBankAccountId) } )		
			_bankAccount = Nothing
		End Sub

		''' <summary> setups the sync logic for member _bankAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
			If _bankAccount IsNot relatedEntity Then
				DesetupSyncBankAccount(True, True)
				_bankAccount = DirectCast(relatedEntity, BankAccountEntity)
				Me.PerformSetupSyncRelatedEntity( _bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, _alreadyFetchedBankAccount, New String() {} )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity. Will set new related entity if necessary</summary>
		Private Sub OnBankAccountPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
			Select Case e.PropertyName
				Case Else
					'Do Nothing
			End Select
		End Sub 
		''' <summary> Removes the sync logic for member _cashAccount</summary>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "MiscellaneousRevenue", resetFKFields, New Integer() { CInt(MiscellaneousRevenueFieldIndex.StrCashAccountId) } )		
			_cashAccount = Nothing
		End Sub

		''' <summary> setups the sync logic for member _cashAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			If _cashAccount IsNot relatedEntity Then
				DesetupSyncCashAccount(True, True)
				_cashAccount = DirectCast(relatedEntity, CashAccountEntity)
				Me.PerformSetupSyncRelatedEntity( _cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, _alreadyFetchedCashAccount, New String() {} )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity. Will set new related entity if necessary</summary>
		Private Sub OnCashAccountPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
			Select Case e.PropertyName
				Case Else
					'Do Nothing
			End Select
		End Sub 
		''' <summary> Removes the sync logic for member _currency</summary>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "MiscellaneousRevenue", resetFKFields, New Integer() { CInt(MiscellaneousRevenueFieldIndex.StrCurrencyId) } )		
			_currency = Nothing
		End Sub

		''' <summary> setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			If _currency IsNot relatedEntity Then
				DesetupSyncCurrency(True, True)
				_currency = DirectCast(relatedEntity, CurrencyEntity)
				Me.PerformSetupSyncRelatedEntity( _currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {} )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity. Will set new related entity if necessary</summary>
		Private Sub OnCurrencyPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
			Select Case e.PropertyName
				Case Else
					'Do Nothing
			End Select
		End Sub 
		''' <summary> Removes the sync logic for member _paymentType</summary>
		Private Sub DesetupSyncPaymentType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, signalRelatedEntity, "MiscellaneousRevenue", resetFKFields, New Integer() { CInt(MiscellaneousRevenueFieldIndex.IntPaymentTypeId) } )		
			_paymentType = Nothing
		End Sub

		''' <summary> setups the sync logic for member _paymentType</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPaymentType(ByVal relatedEntity As IEntity)
			If _paymentType IsNot relatedEntity Then
				DesetupSyncPaymentType(True, True)
				_paymentType = DirectCast(relatedEntity, PaymentTypeEntity)
				Me.PerformSetupSyncRelatedEntity( _paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, _alreadyFetchedPaymentType, New String() {} )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity. Will set new related entity if necessary</summary>
		Private Sub OnPaymentTypePropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
			Select Case e.PropertyName
				Case Else
					'Do Nothing
			End Select
		End Sub 


		''' <summary> Fetches the contents of this entity from the persistent storage. </summary>
		''' <param name="strMiscellaneousRevenueId">PK value for MiscellaneousRevenue which data should be fetched into this MiscellaneousRevenue object</param> 
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for fetching, it will be used as-is and will not be cloned.</param>
		''' <param name="excludedIncludedFields">The list of IncludeExcludeEnum values which effectively exclude or include fields.</param>
		Private Overloads Function Fetch(ByVal strMiscellaneousRevenueId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' This is the single fetch path. The constructors, every FetchUsingPK overload and
			' Refetch all end here with the key to load.
			Try
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' Field index 1 must be StrMiscellaneousRevenueId, because the key is written into
				' that slot before the DAO fetches by it. The custom-property table below lists
				' that field second, after CntId. If the field order changes, this fixed index
				' will point at the wrong column.
				Me.Fields(1).ForcedCurrentValueWrite(strMiscellaneousRevenueId)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A key with no matching row leaves the fields in a state other than Fetched, so
				' the result is False rather than an exception. InitClassFetch relies on this to
				' mark the entity as new.
				Dim fetchResult As Boolean = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
				Return fetchResult
			Finally
				' OnFetchComplete runs even when FetchExisting throws, so every OnFetch call is
				' always paired with a completion call.
				Me.OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates a new instance of the DAO class for this entity, or returns the DAO instance currently in use by the entity based on a background daemon.</summary>
		''' <returns>the requested instance of a DAO</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateMiscellaneousRevenueDAO() 
		End Function

		''' <summary>Creates the entity factory related to the type of this entity.</summary>
		''' <returns>The requested EntityFactory.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory 
			Return New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousRevenueEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>Gets the singleton instance of the RelationFactory responsible for this entity.</summary>
		Public Shared ReadOnly Property Relations As LORLETO.MelvoLor.DAL.RelationClasses.MiscellaneousRevenueRelations
			Get
				' Each access builds a new relations object, so relation objects obtained through
				' this property are not shared between calls.
				Return New LORLETO.MelvoLor.DAL.RelationClasses.MiscellaneousRevenueRelations()
			End Get
		End Property

		''' <summary>Returns the CustomProperties collection. </summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets the prefetch path to the entity type 'MiscellaneousRevenueDetail' which should be used for the related elements of this instance. </summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousRevenueDetail() As IPrefetchPathElement
			Get
				' Each access builds a new element with its own empty collection. Index 0 is the
				' single relation GetRelationsForField returns for this name.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueDetailCollection(), CType(GetRelationsForField("MiscellaneousRevenueDetail")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousRevenueEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousRevenueDetailEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousRevenueDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany) 
			End Get
		End Property

		''' <summary>Gets the prefetch path to the entity type 'MiscellaneousIncomeEntity' which should be used for the related elements of this instance. </summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail() As IPrefetchPathElement
			Get
				' The m:n prefetch starts from the receipt-to-detail relation, with the detail
				' aliased to match the alias used in GetRelationsForField.
				Dim relation As IEntityRelation = Relations.MiscellaneousRevenueDetailEntityUsingStrMiscellaneousRevenueId
				' An empty start alias leaves the receipt side unaliased, while
				' "MiscellaneousRevenueDetail_" ties this hop to the second relation returned by
				' GetRelationsForField.
				relation.SetAliases(String.Empty, "MiscellaneousRevenueDetail_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection(), _
					relation, _
					CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousRevenueEntity), _
					CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousIncomeEntity), _
					0, Nothing, Nothing, GetRelationsForField("MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail"), "MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Gets the prefetch path to the entity type 'Bank' which should be used for the related elements of this instance. </summary>
		Public Shared ReadOnly Property PrefetchPathBank() As IPrefetchPathElement
			Get
				' The name "Bank" given here is the name SetRelatedEntityProperty receives when
				' the prefetch fills the result in.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(), CType(GetRelationsForField("Bank")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousRevenueEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankEntity), 0, Nothing, Nothing, Nothing, "Bank", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne) 
			End Get
		End Property

		''' <summary>Gets the prefetch path to the entity type 'BankAccount' which should be used for the related elements of this instance. </summary>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousRevenueEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne) 
			End Get
		End Property

		''' <summary>Gets the prefetch path to the entity type 'CashAccount' which should be used for the related elements of this instance. </summary>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousRevenueEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne) 
			End Get
		End Property

		''' <summary>Gets the prefetch path to the entity type 'Currency' which should be used for the related elements of this instance. </summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousRevenueEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne) 
			End Get
		End Property

		''' <summary>Gets the prefetch path to the entity type 'PaymentType' which should be used for the related elements of this instance. </summary>
		Public Shared ReadOnly Property PrefetchPathPaymentType() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), CType(GetRelationsForField("PaymentType")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousRevenueEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne) 
			End Get
		End Property

		''' <summary>Gets the name of the linked entity. </summary>	
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "MiscellaneousRevenueEntity"
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable of this entity instance.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the FieldsCustomProperties collection. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable per field.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."CntId".<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0.<br/></remarks>	
		Public Overridable ReadOnly Property CntId As Integer 
			Get
				' There is no setter, so the value is only read back from the table.
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary>The StrMiscellaneousRevenueId property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrMiscellaneousRevenueId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50.<br/></remarks>	
		Public Overridable Property StrMiscellaneousRevenueId As String 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrMiscellaneousRevenueId, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrMiscellaneousRevenueId, Value, True)
			End Set
		End Property

		''' <summary>The IntPaymentTypeId property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."IntPaymentTypeId".<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0.<br/></remarks>	
		Public Overridable Property IntPaymentTypeId As Integer 
			Get
				' A null key reads as the Integer default of 0, because GetValue is asked for the
				' default when the value is null. Setting a different value drops the cached
				' PaymentType through PerformDesyncSetupFKFieldChange.
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.IntPaymentTypeId, True), Integer)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.IntPaymentTypeId, Value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."DtmDate".<br/>Table field type characteristics (type, precision, scale, length): DateTime, 23, 3, 0.<br/></remarks>	
		Public Overridable Property DtmDate As DateTime 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.DtmDate, True), DateTime)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.DtmDate, Value, True)
			End Set
		End Property

		''' <summary>The StrCurrencyId property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrCurrencyId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50.<br/></remarks>	
		Public Overridable Property StrCurrencyId As String 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrCurrencyId, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrCurrencyId, Value, True)
			End Set
		End Property

		''' <summary>The DecExchangeRate property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."DecExchangeRate".<br/>Table field type characteristics (type, precision, scale, length): Float, 38, 0, 0.<br/></remarks>	
		Public Overridable Property DecExchangeRate As Double 
			Get
				' The Float column is held as a Double. A null value reads as 0.
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.DecExchangeRate, True), Double)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.DecExchangeRate, Value, True)
			End Set
		End Property

		''' <summary>The DecAmountRate property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."DecAmountRate".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 15, 2, 0.<br/></remarks>	
		Public Overridable Property DecAmountRate As Double 
			Get
				' The Numeric(15,2) column holds up to 13 integer digits and 2 decimals, so its
				' largest value is 9999999999999.99. The value is held here as a binary Double.
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.DecAmountRate, True), Double)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.DecAmountRate, Value, True)
			End Set
		End Property

		''' <summary>The DecAmount property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."DecAmount".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 15, 2, 0.<br/></remarks>	
		Public Overridable Property DecAmount As Double 
			Get
				' The value is a Double, so sums can pick up binary noise. For example, 0.1 + 0.2
				' gives 0.30000000000000004, while the column keeps two decimals.
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.DecAmount, True), Double)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.DecAmount, Value, True)
			End Set
		End Property

		''' <summary>The StrChequeNo property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrChequeNo".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 100.<br/></remarks>	
		Public Overridable Property StrChequeNo As String 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrChequeNo, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrChequeNo, Value, True)
			End Set
		End Property

		''' <summary>The DtmChequeDate property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."DtmChequeDate".<br/>Table field type characteristics (type, precision, scale, length): DateTime, 23, 3, 0.<br/></remarks>	
		Public Overridable Property DtmChequeDate As Nullable(Of DateTime) 
			Get
				' False asks GetValue not to substitute a default, so a null cheque date comes
				' back as Nothing rather than a DateTime value.
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.DtmChequeDate, False), Nullable(Of DateTime))
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.DtmChequeDate, Value, True)
			End Set
		End Property

		''' <summary>The StrBankId property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrBankId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50.<br/></remarks>	
		Public Overridable Property StrBankId As String 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrBankId, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrBankId, Value, True)
			End Set
		End Property

		''' <summary>The StrBankAccountId property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrBankAccountId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 20.<br/></remarks>	
		Public Overridable Property StrBankAccountId As String 
			Get
				' The column holds up to 20 characters, shorter than the other key columns here,
				' which hold 50.
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrBankAccountId, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrBankAccountId, Value, True)
			End Set
		End Property

		''' <summary>The StrCashAccountId property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrCashAccountId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50.<br/></remarks>	
		Public Overridable Property StrCashAccountId As String 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrCashAccountId, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrCashAccountId, Value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrRemarks".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 255.<br/></remarks>	
		Public Overridable Property StrRemarks As String 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrRemarks, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrRemarks, Value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."BlnPosted".<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0.<br/></remarks>	
		Public Overridable Property BlnPosted As Boolean 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.BlnPosted, True), Boolean)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.BlnPosted, Value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."DtmPostedDate".<br/>Table field type characteristics (type, precision, scale, length): DateTime, 23, 3, 0.<br/></remarks>	
		Public Overridable Property DtmPostedDate As Nullable(Of DateTime) 
			Get
				' As with the cheque date, a null posted date stays Nothing.
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.DtmPostedDate, False), Nullable(Of DateTime))
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.DtmPostedDate, Value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrGeneralLedgerId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50.<br/></remarks>	
		Public Overridable Property StrGeneralLedgerId As String 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrGeneralLedgerId, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrGeneralLedgerId, Value, True)
			End Set
		End Property

		''' <summary>The BlnReconciled property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."BlnReconciled".<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0.<br/></remarks>	
		Public Overridable Property BlnReconciled As Boolean 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.BlnReconciled, True), Boolean)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.BlnReconciled, Value, True)
			End Set
		End Property

		''' <summary>The DecAmountReconciled property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."DecAmountReconciled".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 15, 2, 0.<br/></remarks>	
		Public Overridable Property DecAmountReconciled As Double 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.DecAmountReconciled, True), Double)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.DecAmountReconciled, Value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."BlnAllocated".<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0.<br/></remarks>	
		Public Overridable Property BlnAllocated As Boolean 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.BlnAllocated, True), Boolean)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.BlnAllocated, Value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."DecAmountAllocated".<br/>Table field type characteristics (type, precision, scale, length): Numeric, 15, 2, 0.<br/></remarks>	
		Public Overridable Property DecAmountAllocated As Double 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.DecAmountAllocated, True), Double)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.DecAmountAllocated, Value, True)
			End Set
		End Property

		''' <summary>The BlnDeposited property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."BlnDeposited".<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0.<br/></remarks>	
		Public Overridable Property BlnDeposited As Boolean 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.BlnDeposited, True), Boolean)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.BlnDeposited, Value, True)
			End Set
		End Property

		''' <summary>The StrBankDepositId property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrBankDepositId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 15.<br/></remarks>	
		Public Overridable Property StrBankDepositId As String 
			Get
				' The column holds up to 15 characters.
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrBankDepositId, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrBankDepositId, Value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."BlnVoid".<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0.<br/></remarks>	
		Public Overridable Property BlnVoid As Boolean 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.BlnVoid, True), Boolean)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.BlnVoid, Value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."SintRecVer".<br/>Table field type characteristics (type, precision, scale, length): SmallInt, 5, 0, 0.<br/></remarks>	
		Public Overridable Property SintRecVer As Short 
			Get
				' SmallInt maps to Short, with a range of -32768 to 32767.
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.SintRecVer, True), Short)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.SintRecVer, Value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."DtmDateEntered".<br/>Table field type characteristics (type, precision, scale, length): DateTime, 23, 3, 0.<br/></remarks>	
		Public Overridable Property DtmDateEntered As DateTime 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.DtmDateEntered, True), DateTime)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.DtmDateEntered, Value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrUserName".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 50.<br/></remarks>	
		Public Overridable Property StrUserName As String 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrUserName, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrUserName, Value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrTerminalName".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 50.<br/></remarks>	
		Public Overridable Property StrTerminalName As String 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrTerminalName, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrTerminalName, Value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity MiscellaneousRevenue<br/><br/></summary>
		''' <remarks>Mapped on  table field: "MiscellaneousRevenue"."StrVer".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 20.<br/></remarks>	
		Public Overridable Property StrVer As String 
			Get
				Return CType(GetValue(MiscellaneousRevenueFieldIndex.StrVer, True), String)
			End Get
			Set
				SetValue(MiscellaneousRevenueFieldIndex.StrVer, Value, True)
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'MiscellaneousRevenueDetailEntity' using a relation of type '1:n'.</summary>
		Public Overridable ReadOnly Property MiscellaneousRevenueDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueDetailCollection
			Get
				Return GetMultiMiscellaneousRevenueDetail(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for MiscellaneousRevenueDetail. When set to true, MiscellaneousRevenueDetail is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousRevenueDetail As Boolean
			Get
				Return _alwaysFetchMiscellaneousRevenueDetail
			End Get
			Set
				_alwaysFetchMiscellaneousRevenueDetail = value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag if the property MiscellaneousRevenueDetail already has been fetched. Setting this property to false when MiscellaneousRevenueDetail has been fetched will clear the MiscellaneousRevenueDetail collection well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousRevenueDetail As Boolean
			Get
				Return _alreadyFetchedMiscellaneousRevenueDetail
			End Get
			Set
				' Only a change from True to False clears the loaded details. Setting True, or
				' setting False when nothing was fetched, leaves the collection as it is.
				If _alreadyFetchedMiscellaneousRevenueDetail AndAlso Not value AndAlso Not _miscellaneousRevenueDetail Is Nothing Then
					_miscellaneousRevenueDetail.Clear()
				End If
				_alreadyFetchedMiscellaneousRevenueDetail = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'MiscellaneousIncomeEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousIncomeCollection
			Get
				Return GetMultiMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(False)
			End Get
		End Property

		''' <summary>Gets / sets the lazy loading flag for MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail. When set to true, it is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail As Boolean
			Get
				Return _alwaysFetchMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail
			End Get
			Set
				_alwaysFetchMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail = value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag if the property MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail already has been fetched. Setting this property to false when it has been fetched will clear the collection well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail As Boolean
			Get
				Return _alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail
			End Get
			Set
				' Clearing the m:n collection here does not touch the detail rows, which live in
				' their own collection.
				If _alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail AndAlso Not value AndAlso Not _miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail Is Nothing Then
					_miscellaneousIncomeCollectionViaMiscellaneousRevenueDetail.Clear()
				End If
				_alreadyFetchedMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'BankEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
		<Browsable(False)> _
		Public Overridable Property Bank() As BankEntity
			Get
				' Reading Bank can query the database, because the getter goes through
				' GetSingleBank.
				Return GetSingleBank(False)
			End Get
			Set
				' During deserialization, the link is set up locally without calling into the
				' bank, because the object graph is still being rebuilt.
				If Me.IsDeserializing Then
					SetupSyncBank(value)
				Else
					If value Is Nothing Then
						If Not Me._bank Is Nothing Then
							' Clearing goes through the bank's UnsetRelatedEntity, which calls
							' back into this entity's UnsetRelatedEntity and resets StrBankId.
							' Assigning Nothing when no bank is set does nothing.
							Me._bank.UnsetRelatedEntity(Me, "MiscellaneousRevenue")
						End If
					Else
						If value IsNot Me._bank Then
							' The bank performs the link and calls back SetRelatedEntity on this
							' entity, which ends in SetupSyncBank.
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousRevenue")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for Bank. When set to true, Bank is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBank As Boolean
			Get
				Return _alwaysFetchBank
			End Get
			Set
				_alwaysFetchBank = value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag if the property Bank already has been fetched. Setting this property to false when Bank has been fetched will set Bank to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBank As Boolean
			Get
				Return _alreadyFetchedBank
			End Get
			Set
				' Only a change from True to False drops the cached bank. The next read of Bank
				' lazy-loads again.
				If _alreadyFetchedBank AndAlso Not value Then
					_bank = Nothing
				End If
				_alreadyFetchedBank = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property Bank is not found in the database.</summary>
		<Browsable(False)> _
		Public Property BankReturnsNewIfNotFound As Boolean
			Get
				Return _bankReturnsNewIfNotFound
			End Get
			Set
				_bankReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'BankAccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
		<Browsable(False)> _
		Public Overridable Property BankAccount() As BankAccountEntity
			Get
				Return GetSingleBankAccount(False)
			End Get
			Set
				' Same link rules as the Bank setter, applied to the bank account and
				' StrBankAccountId.
				If Me.IsDeserializing Then
					SetupSyncBankAccount(value)
				Else
					If value Is Nothing Then
						If Not Me._bankAccount Is Nothing Then
							Me._bankAccount.UnsetRelatedEntity(Me, "MiscellaneousRevenue")
						End If
					Else
						If value IsNot Me._bankAccount Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousRevenue")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for BankAccount. When set to true, BankAccount is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccount As Boolean
			Get
				Return _alwaysFetchBankAccount
			End Get
			Set
				_alwaysFetchBankAccount = value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag if the property BankAccount already has been fetched. Setting this property to false when BankAccount has been fetched will set BankAccount to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccount As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set
				If _alreadyFetchedBankAccount AndAlso Not value Then
					_bankAccount = Nothing
				End If
				_alreadyFetchedBankAccount = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property BankAccount is not found in the database.</summary>
		<Browsable(False)> _
		Public Property BankAccountReturnsNewIfNotFound As Boolean
			Get
				Return _bankAccountReturnsNewIfNotFound
			End Get
			Set
				_bankAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CashAccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
		<Browsable(False)> _
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return GetSingleCashAccount(False)
			End Get
			Set
				' Same link rules as the Bank setter, applied to the cash account and
				' StrCashAccountId.
				If Me.IsDeserializing Then
					SetupSyncCashAccount(value)
				Else
					If value Is Nothing Then
						If Not Me._cashAccount Is Nothing Then
							Me._cashAccount.UnsetRelatedEntity(Me, "MiscellaneousRevenue")
						End If
					Else
						If value IsNot Me._cashAccount Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousRevenue")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for CashAccount. When set to true, CashAccount is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccount As Boolean
			Get
				Return _alwaysFetchCashAccount
			End Get
			Set
				_alwaysFetchCashAccount = value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag if the property CashAccount already has been fetched. Setting this property to false when CashAccount has been fetched will set CashAccount to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccount As Boolean
			Get
				Return _alreadyFetchedCashAccount
			End Get
			Set
				If _alreadyFetchedCashAccount AndAlso Not value Then
					_cashAccount = Nothing
				End If
				_alreadyFetchedCashAccount = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property CashAccount is not found in the database.</summary>
		<Browsable(False)> _
		Public Property CashAccountReturnsNewIfNotFound As Boolean
			Get
				Return _cashAccountReturnsNewIfNotFound
			End Get
			Set
				_cashAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CurrencyEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(False)
			End Get
			Set
				' Same link rules as the Bank setter, applied to the currency and StrCurrencyId.
				If Me.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If Not Me._currency Is Nothing Then
							Me._currency.UnsetRelatedEntity(Me, "MiscellaneousRevenue")
						End If
					Else
						If value IsNot Me._currency Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousRevenue")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for Currency. When set to true, Currency is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrency As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set
				_alwaysFetchCurrency = value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag if the property Currency already has been fetched. Setting this property to false when Currency has been fetched will set Currency to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set
				If _alreadyFetchedCurrency AndAlso Not value Then
					_currency = Nothing
				End If
				_alreadyFetchedCurrency = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property Currency is not found in the database.</summary>
		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set
				_currencyReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
		<Browsable(False)> _
		Public Overridable Property PaymentType() As PaymentTypeEntity
			Get
				Return GetSinglePaymentType(False)
			End Get
			Set
				' Same link rules as the Bank setter, applied to the payment type and
				' IntPaymentTypeId.
				If Me.IsDeserializing Then
					SetupSyncPaymentType(value)
				Else
					If value Is Nothing Then
						If Not Me._paymentType Is Nothing Then
							Me._paymentType.UnsetRelatedEntity(Me, "MiscellaneousRevenue")
						End If
					Else
						If value IsNot Me._paymentType Then
							CType(value, IEntity).SetRelatedEntity(Me, "MiscellaneousRevenue")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for PaymentType. When set to true, PaymentType is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentType As Boolean
			Get
				Return _alwaysFetchPaymentType
			End Get
			Set
				_alwaysFetchPaymentType = value
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag if the property PaymentType already has been fetched. Setting this property to false when PaymentType has been fetched will set PaymentType to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentType As Boolean
			Get
				Return _alreadyFetchedPaymentType
			End Get
			Set
				If _alreadyFetchedPaymentType AndAlso Not value Then
					_paymentType = Nothing
				End If
				_alreadyFetchedPaymentType = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property PaymentType is not found in the database.</summary>
		<Browsable(False)> _
		Public Property PaymentTypeReturnsNewIfNotFound As Boolean
			Get
				Return _paymentTypeReturnsNewIfNotFound
			End Get
			Set
				_paymentTypeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets the type of the Entity/hierarchy in an entity hierarchy</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType 
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Indicates whether this entity is a subtype</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				Return False
			End Get
		End Property
		
		''' <summary> Gets the type of this instance, as an EntityType instance.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousRevenueEntity)
			End Get
		End Property

#End Region


		''' <summary>Class for storing the member names of all navigators in this entity </summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Bank</summary>
			Public Shared ReadOnly Bank As String = "Bank"
			''' <summary>Member name BankAccount</summary>
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			''' <summary>Member name CashAccount</summary>
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			''' <summary>Member name Currency</summary>
			Public Shared ReadOnly Currency As String = "Currency"
			''' <summary>Member name PaymentType</summary>
			Public Shared ReadOnly PaymentType As String = "PaymentType"
			''' <summary>Member name MiscellaneousRevenueDetail</summary>
			Public Shared ReadOnly MiscellaneousRevenueDetail As String = "MiscellaneousRevenueDetail"
			''' <summary>Member name MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail</summary>
			Public Shared ReadOnly MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail As String = "MiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail"

			''' <summary>
			''' The private constructor prevents instances, so the names are only reachable through
			''' the shared fields. They must match the Select Case labels above.
			''' </summary>
			Private Sub New()
				' no instances
			End Sub
		End Class

	End Class
End Namespace
