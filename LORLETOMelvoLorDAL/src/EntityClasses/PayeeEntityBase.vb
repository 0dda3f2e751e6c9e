Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'Payee'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class PayeeEntityBase
		Inherits CommonEntityBase

#Region "Private member declarations"
		Private WithEvents _miscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
		Private _alwaysFetchMiscellaneousPayment, _alreadyFetchedMiscellaneousPayment As Boolean
		Private WithEvents _withdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
		Private _alwaysFetchWithdrawal, _alreadyFetchedWithdrawal As Boolean
		Private WithEvents _accountChequeCollectionViaWithdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaWithdrawal, _alreadyFetchedAccountChequeCollectionViaWithdrawal As Boolean
		Private WithEvents _accountChequeCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
		Private _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment, _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _bankAccountCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaMiscellaneousPayment, _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _bankAccountCollectionViaWithdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
		Private _alwaysFetchBankAccountCollectionViaWithdrawal, _alreadyFetchedBankAccountCollectionViaWithdrawal As Boolean
		Private WithEvents _cashAccountCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaMiscellaneousPayment, _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _cashAccountCollectionViaWithdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
		Private _alwaysFetchCashAccountCollectionViaWithdrawal, _alreadyFetchedCashAccountCollectionViaWithdrawal As Boolean
		Private WithEvents _currencyCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		Private _alwaysFetchCurrencyCollectionViaMiscellaneousPayment, _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment As Boolean
		Private WithEvents _paymentTypeCollectionViaWithdrawal As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaWithdrawal, _alreadyFetchedPaymentTypeCollectionViaWithdrawal As Boolean
		Private WithEvents _paymentTypeCollectionViaMiscellaneousPayment As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
		Private _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment, _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		''' <summary> 
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.
		''' </summary>
		Shared Sub New()
			' This shared constructor runs once per application domain, before any instance or
			' shared member is used. CustomProperties and FieldsCustomProperties are therefore
			' never Nothing when read.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			' No validator is set, and the entity starts new and empty.
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strPayeeId"></param>
		Public Sub New(ByVal strPayeeId As System.String)
			' The record is fetched at once. If no row has this key, the entity comes back with
			' IsNew True instead of throwing.
			InitClassFetch(strPayeeId, Nothing, Nothing)
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="strPayeeId"></param><param name="prefetchPathToUse">The path to prefetch</param>
		Public Sub New(ByVal strPayeeId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			' The prefetch path fills the related collections during construction. Each collection
			' it covers is flagged as loaded, even when empty.
			InitClassFetch(strPayeeId, Nothing, prefetchPathToUse)
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="strPayeeId"></param><param name="validator">The validator object for this PayeeEntity</param>
		Public Sub New(ByVal strPayeeId As System.String, ByVal validator As IValidator)
			InitClassFetch(strPayeeId, validator, Nothing)
		End Sub

		''' <summary> Protected Constructor for deserialization</summary>
		''' <param name="info"></param><param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base state is restored first, so the entity's fields exist before the related
			' collections are read back.
			MyBase.New(info, context)
			' Names and types must match those written in GetObjectData. SerializationInfo looks
			' values up by name, so the order of reads does not matter, but a name that is absent
			' throws SerializationException.
			_miscellaneousPayment = CType(info.GetValue("_miscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection)
			_alwaysFetchMiscellaneousPayment = info.GetBoolean("_alwaysFetchMiscellaneousPayment")
			_alreadyFetchedMiscellaneousPayment = info.GetBoolean("_alreadyFetchedMiscellaneousPayment")
			_withdrawal = CType(info.GetValue("_withdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection)
			_alwaysFetchWithdrawal = info.GetBoolean("_alwaysFetchWithdrawal")
			_alreadyFetchedWithdrawal = info.GetBoolean("_alreadyFetchedWithdrawal")
			_accountChequeCollectionViaWithdrawal = CType(info.GetValue("_accountChequeCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaWithdrawal")
			_alreadyFetchedAccountChequeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaWithdrawal")
			_accountChequeCollectionViaMiscellaneousPayment = CType(info.GetValue("_accountChequeCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection)
			_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment")
			_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment")
			_bankAccountCollectionViaMiscellaneousPayment = CType(info.GetValue("_bankAccountCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchBankAccountCollectionViaMiscellaneousPayment")
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment")
			_bankAccountCollectionViaWithdrawal = CType(info.GetValue("_bankAccountCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchBankAccountCollectionViaWithdrawal")
			_alreadyFetchedBankAccountCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaWithdrawal")
			_cashAccountCollectionViaMiscellaneousPayment = CType(info.GetValue("_cashAccountCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchCashAccountCollectionViaMiscellaneousPayment")
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment")
			_cashAccountCollectionViaWithdrawal = CType(info.GetValue("_cashAccountCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchCashAccountCollectionViaWithdrawal")
			_alreadyFetchedCashAccountCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaWithdrawal")
			_currencyCollectionViaMiscellaneousPayment = CType(info.GetValue("_currencyCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchCurrencyCollectionViaMiscellaneousPayment")
			_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment")
			_paymentTypeCollectionViaWithdrawal = CType(info.GetValue("_paymentTypeCollectionViaWithdrawal", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaWithdrawal")
			_alreadyFetchedPaymentTypeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaWithdrawal")
			_paymentTypeCollectionViaMiscellaneousPayment = CType(info.GetValue("_paymentTypeCollectionViaMiscellaneousPayment", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment")
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment")

			' This runs last, once every member collection is back in place, so field and
			' persistence info attach to a fully restored entity.
			MyBase.FixupDeserialization(HelperClasses.FieldInfoProviderSingleton.GetInstance(), HelperClasses.PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed.</summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim typedFieldIndex As PayeeFieldIndex = CType(fieldIndex, PayeeFieldIndex)
			
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub
		
		''' <summary> Returns a new IInheritanceProviderInfo object for managing inheritance details for the entity.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>
		''' Will be called when the entity is read using XmlSerialization and all constraint failures were ignored on a first pass, so the failures can be re-tried after it was
		''' read. Now relations are loaded and it should work.
		''' </summary>
		''' <remarks>Only called if the entity was loaded using Xml-databinding.</remarks>
		Protected Overrides Sub PostReadXmlFixups()
			' A collection read from XML counts as fetched only if it holds at least one entity.
			' An empty one stays unfetched, so the first read after XML loading queries the
			' database, even when the payee truly has no rows.
			_alreadyFetchedMiscellaneousPayment = (_miscellaneousPayment.Count > 0)
			_alreadyFetchedWithdrawal = (_withdrawal.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaWithdrawal = (_accountChequeCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = (_accountChequeCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = (_bankAccountCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedBankAccountCollectionViaWithdrawal = (_bankAccountCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = (_cashAccountCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedCashAccountCollectionViaWithdrawal = (_cashAccountCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = (_currencyCollectionViaMiscellaneousPayment.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaWithdrawal = (_paymentTypeCollectionViaWithdrawal.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = (_paymentTypeCollectionViaMiscellaneousPayment.Count > 0)
		End Sub
		
		''' <summary>
		''' Gets the relations which should be checked whether they are dirty to determine the IsDirty state of this object. Only entities with fields are returned.
		''' </summary>
		''' <param name="fieldName">Name of the field.</param>
		''' <returns>A list of entities which relate to fieldName through a relation, which can turn this entity dirty. Used e.g. by CheckForDirtyRelatedEntities()</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' This delegates to the shared method, so instance and shared callers get the same
			' relations for a name.
			Return PayeeEntityBase.GetRelationsForField(fieldName)
		End Function
		
		''' <summary>
		''' Gets the relations which should be checked whether they are dirty to determine the IsDirty state of this object. Only entities with fields are returned.
		''' </summary>
		''' <param name="fieldName">Name of the field.</param>
		''' <returns>A list of entities which relate to fieldName through a relation, which can turn this entity dirty. Used e.g. by CheckForDirtyRelatedEntities()</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			Select Case fieldName
				Case "MiscellaneousPayment"
					' A 1:n case holds a single relation without aliases. The prefetch properties
					' read it back with index (0).
					toReturn.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId)
				Case "Withdrawal"
					toReturn.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId)
				Case "AccountChequeCollectionViaWithdrawal"
					' For an m:n path, the payee is aliased PayeeEntity__ and the intermediate
					' table Withdrawal_. The target gets String.Empty because it is the entity
					' fetched into the collection. The GetMulti filters and the prefetch
					' properties depend on these exact alias strings.
					toReturn.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "PayeeEntity__", "Withdrawal_", JoinHint.None)
					' The intermediate alias Withdrawal_ here must equal the end alias of the
					' relation added just above, or the two joins do not chain.
					toReturn.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "AccountChequeCollectionViaMiscellaneousPayment"
					toReturn.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "PayeeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaMiscellaneousPayment"
					toReturn.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "PayeeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "BankAccountCollectionViaWithdrawal"
					toReturn.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "PayeeEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaMiscellaneousPayment"
					toReturn.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "PayeeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "CashAccountCollectionViaWithdrawal"
					toReturn.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "PayeeEntity__", "Withdrawal_", JoinHint.None)
					toReturn.Add(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaMiscellaneousPayment"
					toReturn.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "PayeeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaWithdrawal"
					toReturn.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "PayeeEntity__", "Withdrawal_", JoinHint.None)
					' Withdrawals reach PaymentType through IntWithdrawalTypeId, while
					' miscellaneous payments use IntPaymentTypeId.
					toReturn.Add(WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, JoinHint.None)
				Case "PaymentTypeCollectionViaMiscellaneousPayment"
					toReturn.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "PayeeEntity__", "MiscellaneousPayment_", JoinHint.None)
					toReturn.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
				' A name not listed falls through to this branch and returns an empty collection,
				' not an error. A misspelt name therefore goes unnoticed until a query joins
				' nothing.
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toAdd As IEntity
			Dim collectionToAdd As IEntityCollection = Nothing
			toAdd = Nothing
			collectionToAdd = Nothing
			' The check is repeated per collection, so a deleted entity carries none of its
			' related data across the stream.
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _miscellaneousPayment
			End If
			' Every key is written, even for an entity marked for deletion, whose collections are
			' sent as Nothing. The deserialization constructor reads these exact names, so
			' renaming a key on one side only breaks reading of the stream.
			info.AddValue("_miscellaneousPayment", collectionToAdd)
			info.AddValue("_alwaysFetchMiscellaneousPayment", _alwaysFetchMiscellaneousPayment)
			info.AddValue("_alreadyFetchedMiscellaneousPayment", _alreadyFetchedMiscellaneousPayment)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _withdrawal
			End If
			info.AddValue("_withdrawal", collectionToAdd)
			info.AddValue("_alwaysFetchWithdrawal", _alwaysFetchWithdrawal)
			info.AddValue("_alreadyFetchedWithdrawal", _alreadyFetchedWithdrawal)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _accountChequeCollectionViaWithdrawal
			End If
			info.AddValue("_accountChequeCollectionViaWithdrawal", collectionToAdd)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaWithdrawal", _alwaysFetchAccountChequeCollectionViaWithdrawal)
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaWithdrawal", _alreadyFetchedAccountChequeCollectionViaWithdrawal)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _accountChequeCollectionViaMiscellaneousPayment
			End If
			info.AddValue("_accountChequeCollectionViaMiscellaneousPayment", collectionToAdd)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment", _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment)
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment", _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _bankAccountCollectionViaMiscellaneousPayment
			End If
			info.AddValue("_bankAccountCollectionViaMiscellaneousPayment", collectionToAdd)
			info.AddValue("_alwaysFetchBankAccountCollectionViaMiscellaneousPayment", _alwaysFetchBankAccountCollectionViaMiscellaneousPayment)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment", _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _bankAccountCollectionViaWithdrawal
			End If
			info.AddValue("_bankAccountCollectionViaWithdrawal", collectionToAdd)
			info.AddValue("_alwaysFetchBankAccountCollectionViaWithdrawal", _alwaysFetchBankAccountCollectionViaWithdrawal)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaWithdrawal", _alreadyFetchedBankAccountCollectionViaWithdrawal)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _cashAccountCollectionViaMiscellaneousPayment
			End If
			info.AddValue("_cashAccountCollectionViaMiscellaneousPayment", collectionToAdd)
			info.AddValue("_alwaysFetchCashAccountCollectionViaMiscellaneousPayment", _alwaysFetchCashAccountCollectionViaMiscellaneousPayment)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment", _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _cashAccountCollectionViaWithdrawal
			End If
			info.AddValue("_cashAccountCollectionViaWithdrawal", collectionToAdd)
			info.AddValue("_alwaysFetchCashAccountCollectionViaWithdrawal", _alwaysFetchCashAccountCollectionViaWithdrawal)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaWithdrawal", _alreadyFetchedCashAccountCollectionViaWithdrawal)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _currencyCollectionViaMiscellaneousPayment
			End If
			info.AddValue("_currencyCollectionViaMiscellaneousPayment", collectionToAdd)
			info.AddValue("_alwaysFetchCurrencyCollectionViaMiscellaneousPayment", _alwaysFetchCurrencyCollectionViaMiscellaneousPayment)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment", _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _paymentTypeCollectionViaWithdrawal
			End If
			info.AddValue("_paymentTypeCollectionViaWithdrawal", collectionToAdd)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaWithdrawal", _alwaysFetchPaymentTypeCollectionViaWithdrawal)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaWithdrawal", _alreadyFetchedPaymentTypeCollectionViaWithdrawal)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = _paymentTypeCollectionViaMiscellaneousPayment
			End If
			info.AddValue("_paymentTypeCollectionViaMiscellaneousPayment", collectionToAdd)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment", _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment", _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment)

			' The base writes its own keys after these. A name used both here and in the base
			' would make AddValue throw, so new keys must not collide with base names.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "MiscellaneousPayment"
					' The flag is set before the null check. A prefetch that found no rows still
					' counts as loaded, so a later read of the property does not query again.
					_alreadyFetchedMiscellaneousPayment = True
					If Not entity Is Nothing Then
						' The entity is added through the property, not the field. The flag is
						' already True at this point, so the property returns the collection
						' without a query, unless AlwaysFetchMiscellaneousPayment is True.
						Me.MiscellaneousPayment.Add(CType(entity, MiscellaneousPaymentEntity))
					End If
				Case "Withdrawal"
					_alreadyFetchedWithdrawal = True
					If Not entity Is Nothing Then
						Me.Withdrawal.Add(CType(entity, WithdrawalEntity))
					End If
				Case "AccountChequeCollectionViaWithdrawal"
					' As for the 1:n cases, the m:n collection is flagged loaded before the entity
					' is added. An empty prefetch result still stops a later lazy query.
					_alreadyFetchedAccountChequeCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaWithdrawal.Add(CType(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaMiscellaneousPayment"
					_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaMiscellaneousPayment.Add(CType(entity, AccountChequeEntity))
					End If
				Case "BankAccountCollectionViaMiscellaneousPayment"
					_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaMiscellaneousPayment.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaWithdrawal"
					_alreadyFetchedBankAccountCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaWithdrawal.Add(CType(entity, BankAccountEntity))
					End If
				Case "CashAccountCollectionViaMiscellaneousPayment"
					_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaMiscellaneousPayment.Add(CType(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaWithdrawal"
					_alreadyFetchedCashAccountCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaWithdrawal.Add(CType(entity, CashAccountEntity))
					End If
				Case "CurrencyCollectionViaMiscellaneousPayment"
					_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaMiscellaneousPayment.Add(CType(entity, CurrencyEntity))
					End If
				Case "PaymentTypeCollectionViaWithdrawal"
					_alreadyFetchedPaymentTypeCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaWithdrawal.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaMiscellaneousPayment"
					_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaMiscellaneousPayment.Add(CType(entity, PaymentTypeEntity))
					End If
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Only the two 1:n collections are kept in sync here. The m:n collections are filled
			' by fetch and prefetch alone, and any other name is ignored.
			Select Case fieldName
				Case "MiscellaneousPayment"
					_miscellaneousPayment.Add(CType(relatedEntity, MiscellaneousPaymentEntity))
				Case "Withdrawal"
					_withdrawal.Add(CType(relatedEntity, WithdrawalEntity))
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "MiscellaneousPayment"
					' Removal goes through the base so the related entity's link back to this
					' payee can be undone. That happens when signalRelatedEntityManyToOne is True.
					MyBase.PerformRelatedEntityRemoval(_miscellaneousPayment, relatedEntity, signalRelatedEntityManyToOne)
				Case "Withdrawal"
					MyBase.PerformRelatedEntityRemoval(_withdrawal, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' The class holds no single related entity, so this list is always empty.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' For the same reason, nothing this payee depends on is returned, and the list is
			' always empty.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			' Only the two 1:n collections are listed. The nine m:n collections are views reached
			' through joins and are left out.
			toReturn.Add(Me._miscellaneousPayment)
			toReturn.Add(Me._withdrawal)
			Return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries start empty. The type has no custom properties, and each field
			' gets its own empty dictionary.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' The keys are field names. Reading the dictionary's indexer with any other name
			' throws KeyNotFoundException, so TryGetValue suits names that may be absent.
			_fieldsCustomProperties.Add("CntId",  fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort",  fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPayeeId",  fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPayeeEn",  fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPayeeAr",  fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer",  fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered",  fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName",  fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName",  fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer",  fieldHashtable)
		End Sub
#End Region

#Region "Fetch Methods"

		''' <summary> Fetches the entity from the persistent storage using the primary key field values as specified. </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>Uses no prefetch path or entity limit.</remarks>
		''' <param name="strPayeeId"></param>
		Public Function FetchUsingPK(ByVal strPayeeId As System.String) As Boolean
			Return FetchUsingPK(strPayeeId, CType(Nothing, IPrefetchPath), CType(Nothing, Context), CType(Nothing, ExcludeIncludeFieldsList))
		End Function

		''' <summary> Fetches the entity from the persistent storage using the primary key field values as specified. </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>Uses no entity limit.</remarks>
		''' <param name="strPayeeId"></param><param name="prefetchPathToUse">The path to prefetch</param>
		Public Function FetchUsingPK(ByVal strPayeeId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strPayeeId, prefetchPathToUse, CType(Nothing, Context), CType(Nothing, ExcludeIncludeFieldsList))
		End Function

		''' <summary> Fetches the entity from the persistent storage using the primary key field values as specified. </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>Uses no entity limit.</remarks>
		''' <param name="strPayeeId"></param><param name="prefetchPathToUse">The path to prefetch</param><param name="contextToUse"></param>
		Public Function FetchUsingPK(ByVal strPayeeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strPayeeId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the entity from the persistent storage using the primary key field values as specified. </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>Uses no entity limit.</remarks>
		''' <param name="strPayeeId"></param><param name="prefetchPathToUse">The path to prefetch</param><param name="contextToUse"></param><param name="excludedIncludedFields">Optional list of fields which have to be excluded or included in the query to retrieve the entity.</param>
		Public Function FetchUsingPK(ByVal strPayeeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strPayeeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the entity using the values currently loaded into the Context of this entity, discarding any changes in related entities.</summary>
		''' <returns>true if the refetch succeeded, false if at least one entity couldn't be refetched.</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the key now held in StrPayeeId, so if that key was changed in memory,
			' the row for the new key is loaded. The prefetch path, context and field list of the
			' first fetch are not reused.
			Return Fetch(StrPayeeId, Nothing, Nothing, Nothing)
		End Function

#End Region

#Region "Custom Notify Persistence Framework"

		''' <summary>Tests during validation if the original value in the field specified is null or not.</summary>
		''' <param name="fieldIndex">Index of the field to test</param>
		''' <returns>true if the field's value is null, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PayeeFieldIndex) As Boolean
			' Fields(i).IsNull reflects the value as read from the database.
			' TestCurrentFieldValueForNull checks the value after in-memory changes. The two
			' differ once the field has been set.
			Return Me.Fields(CType(fieldIndex, Integer)).IsNull
		End Function

		''' <summary>Tests during validation if the current value in the field specified is null or not.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's CurrentValue is null</param>
		''' <returns>true if the field's current value is null, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PayeeFieldIndex) As Boolean
			' The current value is checked, including changes not yet saved. A field set to
			' Nothing in memory tests True here even if the stored value is not null.
			Return Me.CheckIfCurrentFieldValueIsNull(CType(fieldIndex, Integer))
		End Function
#End Region

#Region "Custom Methods Relations"
	
		''' <summary>
		''' Gets all relations of this entity.
		''' </summary>
		''' <returns>a list of all relations which originate from this entity. </returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new PayeeRelations is built for each call. The list returned is not shared with
			' other callers.
			Return New LORLETO.MelvoLor.DAL.RelationClasses.PayeeRelations().GetAllRelations()
		End Function
#End Region


#Region "Related Multi-User relations"
		''' <summary>
		''' Retrieves in an CollectionClasses.MiscellaneousPaymentCollection with related entities of type 'MiscellaneousPaymentEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.MiscellaneousPaymentCollection</returns>
		Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
			' The collection's current factory is passed on, so a factory set by an earlier call
			' stays in use.
			Return GetMultiMiscellaneousPayment(forceFetch, Me._miscellaneousPayment.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.MiscellaneousPaymentCollection with related entities of type 'MiscellaneousPaymentEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.MiscellaneousPaymentCollection</returns>
		Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
			Return GetMultiMiscellaneousPayment(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.MiscellaneousPaymentCollection with related entities of type 'MiscellaneousPaymentEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.MiscellaneousPaymentCollection</returns>
		Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
			Return GetMultiMiscellaneousPayment(forceFetch, Me._miscellaneousPayment.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.MiscellaneousPaymentCollection with related entities of type 'MiscellaneousPaymentEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.MiscellaneousPaymentCollection</returns>
		Public Overridable Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
			' A query runs in three cases: the collection was never loaded, the caller forces it,
			' or AlwaysFetch is set. It never runs while the entity is being serialized,
			' deserialized or shown in a designer. Reading the property from a serializer or
			' property grid therefore returns the collection as it stands, with no database call.
			If ( (Not _alreadyFetchedMiscellaneousPayment) Or forceFetch Or _alwaysFetchMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins the entity's running transaction only once. Its query then
				' reads on the same transaction and sees rows written earlier in it.
				If Me.ParticipatesInTransaction AndAlso Not Me._miscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._miscellaneousPayment)
				End If
				' Without forceFetch, the rows read are merged into what the collection already
				' holds. Entities added in memory and not yet saved therefore survive a lazy load.
				' With forceFetch the collection is cleared first, and such entities are gone.
				Me._miscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				' A factory of Nothing keeps whatever factory the collection already has.
				If (Not entityFactoryToUse Is Nothing) Then
					Me._miscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' The arguments are positional, one slot per many-to-one relation of
				' MiscellaneousPaymentEntity, followed by Filter. This payee goes in the payee
				' slot. The slots left as Nothing add no restriction.
				Me._miscellaneousPayment.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Me, Nothing, Filter)
				' The flag is reset straight after the query, so a direct GetMulti on this
				' collection elsewhere clears it as usual.
				Me._miscellaneousPayment.SuppressClearInGetMulti=False
				' The flag is set only after the query returns. If GetMultiManyToOne throws, the
				' collection still counts as unfetched and the next read tries again.
				Me._alreadyFetchedMiscellaneousPayment = True
			End If
			Return Me._miscellaneousPayment
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'MiscellaneousPayment'. These settings will be taken into account
		''' when the property MiscellaneousPayment is requested or GetMultiMiscellaneousPayment is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			Me._miscellaneousPayment.SortClauses=sortClauses
			' These settings take effect on the next fetch only. An already loaded collection is
			' not refetched until AlreadyFetchedMiscellaneousPayment is set to False or a fetch is
			' forced.
			Me._miscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Retrieves in an CollectionClasses.WithdrawalCollection with related entities of type 'WithdrawalEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.WithdrawalCollection</returns>
		Public Function GetMultiWithdrawal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
			Return GetMultiWithdrawal(forceFetch, Me._withdrawal.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.WithdrawalCollection with related entities of type 'WithdrawalEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.WithdrawalCollection</returns>
		Public Function GetMultiWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
			Return GetMultiWithdrawal(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.WithdrawalCollection with related entities of type 'WithdrawalEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.WithdrawalCollection</returns>
		Public Function GetMultiWithdrawal(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
			Return GetMultiWithdrawal(forceFetch, Me._withdrawal.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.WithdrawalCollection with related entities of type 'WithdrawalEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.WithdrawalCollection</returns>
		Public Overridable Function GetMultiWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
			If ( (Not _alreadyFetchedWithdrawal) Or forceFetch Or _alwaysFetchWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._withdrawal.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._withdrawal)
				End If
				Me._withdrawal.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._withdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				' This follows the same pattern as for miscellaneous payments. WithdrawalEntity
				' fills five slots before the filter where MiscellaneousPaymentEntity fills six,
				' so Me sits at a different position. Copying the argument list from one call to
				' the other would filter on the wrong relation.
				Me._withdrawal.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Filter)
				Me._withdrawal.SuppressClearInGetMulti=False
				Me._alreadyFetchedWithdrawal = True
			End If
			Return Me._withdrawal
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'Withdrawal'. These settings will be taken into account
		''' when the property Withdrawal is requested or GetMultiWithdrawal is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			Me._withdrawal.SortClauses=sortClauses
			' As with MiscellaneousPayment, a loaded Withdrawal collection keeps its old order and
			' size until it is fetched again.
			Me._withdrawal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Retrieves in an CollectionClasses.AccountChequeCollection with related entities of type 'AccountChequeEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiAccountChequeCollectionViaWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.AccountChequeCollection</returns>
		Public Function GetMultiAccountChequeCollectionViaWithdrawal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' No filter is accepted here. The payee predicate is built inside the two-argument
			' overload.
			Return GetMultiAccountChequeCollectionViaWithdrawal(forceFetch, Me._accountChequeCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.AccountChequeCollection with related entities of type 'AccountChequeEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiAccountChequeCollectionViaWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.AccountChequeCollection</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			If ( (Not _alreadyFetchedAccountChequeCollectionViaWithdrawal) Or forceFetch Or _alwaysFetchAccountChequeCollectionViaWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._accountChequeCollectionViaWithdrawal.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._accountChequeCollectionViaWithdrawal)
				End If
				' The m:n fetch builds its own predicate, so this overload takes no caller filter.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The payee key is compared under the alias PayeeEntity__, the same alias
				' GetRelationsForField gives the payee side of the join. Under any other alias the
				' predicate would name a table that is not in the query.
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PayeeFields.StrPayeeId, ComparisonOperator.Equal, Me.StrPayeeId, "PayeeEntity__"))
				Me._accountChequeCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				If (Not (entityFactoryToUse) Is Nothing) Then
					Me._accountChequeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				' The cheques reached through this payee's withdrawals are loaded in one joined
				' query. No withdrawal entities are placed in _withdrawal by it, and the two
				' collections are flagged separately.
				Me._accountChequeCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaWithdrawal"))
				Me._accountChequeCollectionViaWithdrawal.SuppressClearInGetMulti=False
				Me._alreadyFetchedAccountChequeCollectionViaWithdrawal = True
			End If
			Return Me._accountChequeCollectionViaWithdrawal
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'AccountChequeCollectionViaWithdrawal'. These settings will be taken into account
		''' when the property AccountChequeCollectionViaWithdrawal is requested or GetMultiAccountChequeCollectionViaWithdrawal is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			Me._accountChequeCollectionViaWithdrawal.SortClauses=sortClauses
			Me._accountChequeCollectionViaWithdrawal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary>
		''' Retrieves in an CollectionClasses.AccountChequeCollection with related entities of type 'AccountChequeEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiAccountChequeCollectionViaMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.AccountChequeCollection</returns>
		Public Function GetMultiAccountChequeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaMiscellaneousPayment(forceFetch, Me._accountChequeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.AccountChequeCollection with related entities of type 'AccountChequeEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiAccountChequeCollectionViaMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.AccountChequeCollection</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			' The fetch rule is the same as for cheques via withdrawals. Here the join goes
			' through MiscellaneousPayment_ to the cheque table.
			If ( (Not _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment) Or forceFetch Or _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._accountChequeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._accountChequeCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the payee alias in
				' GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment").
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PayeeFields.StrPayeeId, ComparisonOperator.Equal, Me.StrPayeeId, "PayeeEntity__"))
				Me._accountChequeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If (Not (entityFactoryToUse) Is Nothing) Then
					Me._accountChequeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' Cheques reached through miscellaneous payments are held apart from those reached
				' through withdrawals. A cheque linked both ways appears in both collections.
				Me._accountChequeCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment"))
				Me._accountChequeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				Me._alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = True
			End If
			Return Me._accountChequeCollectionViaMiscellaneousPayment
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'AccountChequeCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property AccountChequeCollectionViaMiscellaneousPayment is requested or GetMultiAccountChequeCollectionViaMiscellaneousPayment is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			Me._accountChequeCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			Me._accountChequeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary>
		''' Retrieves in an CollectionClasses.BankAccountCollection with related entities of type 'BankAccountEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiBankAccountCollectionViaMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.BankAccountCollection</returns>
		Public Function GetMultiBankAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Return GetMultiBankAccountCollectionViaMiscellaneousPayment(forceFetch, Me._bankAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.BankAccountCollection with related entities of type 'BankAccountEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiBankAccountCollectionViaMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.BankAccountCollection</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The fetch rule is the same. The join goes through MiscellaneousPayment_ to the bank
			' account table.
			If ( (Not _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment) Or forceFetch Or _alwaysFetchBankAccountCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._bankAccountCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The payee alias must match the one used by the relations passed in the GetMulti
				' call below.
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PayeeFields.StrPayeeId, ComparisonOperator.Equal, Me.StrPayeeId, "PayeeEntity__"))
				Me._bankAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If (Not (entityFactoryToUse) Is Nothing) Then
					Me._bankAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' Bank accounts reached through miscellaneous payments are kept apart from those
				' reached through withdrawals, and each has its own fetched flag.
				Me._bankAccountCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaMiscellaneousPayment"))
				Me._bankAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = True
			End If
			Return Me._bankAccountCollectionViaMiscellaneousPayment
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'BankAccountCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property BankAccountCollectionViaMiscellaneousPayment is requested or GetMultiBankAccountCollectionViaMiscellaneousPayment is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			Me._bankAccountCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			Me._bankAccountCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary>
		''' Retrieves in an CollectionClasses.BankAccountCollection with related entities of type 'BankAccountEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiBankAccountCollectionViaWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.BankAccountCollection</returns>
		Public Function GetMultiBankAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Return GetMultiBankAccountCollectionViaWithdrawal(forceFetch, Me._bankAccountCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.BankAccountCollection with related entities of type 'BankAccountEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiBankAccountCollectionViaWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.BankAccountCollection</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The fetch rule is the same. The join goes through Withdrawal_ to the bank account
			' table.
			If ( (Not _alreadyFetchedBankAccountCollectionViaWithdrawal) Or forceFetch Or _alwaysFetchBankAccountCollectionViaWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaWithdrawal.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._bankAccountCollectionViaWithdrawal)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias PayeeEntity__ is shared with
				' GetRelationsForField("BankAccountCollectionViaWithdrawal").
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PayeeFields.StrPayeeId, ComparisonOperator.Equal, Me.StrPayeeId, "PayeeEntity__"))
				Me._bankAccountCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				If (Not (entityFactoryToUse) Is Nothing) Then
					Me._bankAccountCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._bankAccountCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaWithdrawal"))
				Me._bankAccountCollectionViaWithdrawal.SuppressClearInGetMulti=False
				Me._alreadyFetchedBankAccountCollectionViaWithdrawal = True
			End If
			Return Me._bankAccountCollectionViaWithdrawal
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'BankAccountCollectionViaWithdrawal'. These settings will be taken into account
		''' when the property BankAccountCollectionViaWithdrawal is requested or GetMultiBankAccountCollectionViaWithdrawal is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			Me._bankAccountCollectionViaWithdrawal.SortClauses=sortClauses
			Me._bankAccountCollectionViaWithdrawal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary>
		''' Retrieves in an CollectionClasses.CashAccountCollection with related entities of type 'CashAccountEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiCashAccountCollectionViaMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.CashAccountCollection</returns>
		Public Function GetMultiCashAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Return GetMultiCashAccountCollectionViaMiscellaneousPayment(forceFetch, Me._cashAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.CashAccountCollection with related entities of type 'CashAccountEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiCashAccountCollectionViaMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.CashAccountCollection</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' The fetch rule is the same. The join goes through MiscellaneousPayment_ to the cash
			' account table.
			If ( (Not _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment) Or forceFetch Or _alwaysFetchCashAccountCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._cashAccountCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._cashAccountCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The payee is filtered under the same alias as in the join chain below.
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PayeeFields.StrPayeeId, ComparisonOperator.Equal, Me.StrPayeeId, "PayeeEntity__"))
				Me._cashAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If (Not (entityFactoryToUse) Is Nothing) Then
					Me._cashAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._cashAccountCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaMiscellaneousPayment"))
				Me._cashAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = True
			End If
			Return Me._cashAccountCollectionViaMiscellaneousPayment
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'CashAccountCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property CashAccountCollectionViaMiscellaneousPayment is requested or GetMultiCashAccountCollectionViaMiscellaneousPayment is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			Me._cashAccountCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			Me._cashAccountCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary>
		''' Retrieves in an CollectionClasses.CashAccountCollection with related entities of type 'CashAccountEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiCashAccountCollectionViaWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.CashAccountCollection</returns>
		Public Function GetMultiCashAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Return GetMultiCashAccountCollectionViaWithdrawal(forceFetch, Me._cashAccountCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.CashAccountCollection with related entities of type 'CashAccountEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiCashAccountCollectionViaWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.CashAccountCollection</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' The fetch rule is the same. The join goes through Withdrawal_ to the cash account
			' table.
			If ( (Not _alreadyFetchedCashAccountCollectionViaWithdrawal) Or forceFetch Or _alwaysFetchCashAccountCollectionViaWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._cashAccountCollectionViaWithdrawal.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._cashAccountCollectionViaWithdrawal)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias PayeeEntity__ must stay equal to the one used in GetRelationsForField.
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PayeeFields.StrPayeeId, ComparisonOperator.Equal, Me.StrPayeeId, "PayeeEntity__"))
				Me._cashAccountCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				If (Not (entityFactoryToUse) Is Nothing) Then
					Me._cashAccountCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._cashAccountCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaWithdrawal"))
				Me._cashAccountCollectionViaWithdrawal.SuppressClearInGetMulti=False
				Me._alreadyFetchedCashAccountCollectionViaWithdrawal = True
			End If
			Return Me._cashAccountCollectionViaWithdrawal
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'CashAccountCollectionViaWithdrawal'. These settings will be taken into account
		''' when the property CashAccountCollectionViaWithdrawal is requested or GetMultiCashAccountCollectionViaWithdrawal is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			Me._cashAccountCollectionViaWithdrawal.SortClauses=sortClauses
			Me._cashAccountCollectionViaWithdrawal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary>
		''' Retrieves in an CollectionClasses.CurrencyCollection with related entities of type 'CurrencyEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiCurrencyCollectionViaMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.CurrencyCollection</returns>
		Public Function GetMultiCurrencyCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaMiscellaneousPayment(forceFetch, Me._currencyCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.CurrencyCollection with related entities of type 'CurrencyEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiCurrencyCollectionViaMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.CurrencyCollection</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' The fetch rule is the same. Currencies are reached only through miscellaneous
			' payments, since there is no currency path via withdrawals.
			If ( (Not _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment) Or forceFetch Or _alwaysFetchCurrencyCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._currencyCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._currencyCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The payee alias must match the join chain for
				' CurrencyCollectionViaMiscellaneousPayment.
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PayeeFields.StrPayeeId, ComparisonOperator.Equal, Me.StrPayeeId, "PayeeEntity__"))
				Me._currencyCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If (Not (entityFactoryToUse) Is Nothing) Then
					Me._currencyCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._currencyCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaMiscellaneousPayment"))
				Me._currencyCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				Me._alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = True
			End If
			Return Me._currencyCollectionViaMiscellaneousPayment
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'CurrencyCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property CurrencyCollectionViaMiscellaneousPayment is requested or GetMultiCurrencyCollectionViaMiscellaneousPayment is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			Me._currencyCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			Me._currencyCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary>
		''' Retrieves in an CollectionClasses.PaymentTypeCollection with related entities of type 'PaymentTypeEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiPaymentTypeCollectionViaWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.PaymentTypeCollection</returns>
		Public Function GetMultiPaymentTypeCollectionViaWithdrawal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaWithdrawal(forceFetch, Me._paymentTypeCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.PaymentTypeCollection with related entities of type 'PaymentTypeEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiPaymentTypeCollectionViaWithdrawal() overloads</remarks>
		''' <returns>Filled CollectionClasses.PaymentTypeCollection</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' The fetch rule is the same. The join goes from Withdrawal_ to the payment type
			' table.
			If ( (Not _alreadyFetchedPaymentTypeCollectionViaWithdrawal) Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaWithdrawal.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaWithdrawal)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias PayeeEntity__ is shared with
				' GetRelationsForField("PaymentTypeCollectionViaWithdrawal").
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PayeeFields.StrPayeeId, ComparisonOperator.Equal, Me.StrPayeeId, "PayeeEntity__"))
				Me._paymentTypeCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				If (Not (entityFactoryToUse) Is Nothing) Then
					Me._paymentTypeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				' The join uses the withdrawal's IntWithdrawalTypeId, not a field named after
				' payment type.
				Me._paymentTypeCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaWithdrawal"))
				Me._paymentTypeCollectionViaWithdrawal.SuppressClearInGetMulti=False
				Me._alreadyFetchedPaymentTypeCollectionViaWithdrawal = True
			End If
			Return Me._paymentTypeCollectionViaWithdrawal
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'PaymentTypeCollectionViaWithdrawal'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaWithdrawal is requested or GetMultiPaymentTypeCollectionViaWithdrawal is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			Me._paymentTypeCollectionViaWithdrawal.SortClauses=sortClauses
			Me._paymentTypeCollectionViaWithdrawal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary>
		''' Retrieves in an CollectionClasses.PaymentTypeCollection with related entities of type 'PaymentTypeEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiPaymentTypeCollectionViaMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.PaymentTypeCollection</returns>
		Public Function GetMultiPaymentTypeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaMiscellaneousPayment(forceFetch, Me._paymentTypeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Retrieves in an CollectionClasses.PaymentTypeCollection with related entities of type 'PaymentTypeEntity'.
		''' </summary>
		''' <remarks>For more flexibility regarding the filters and fetch behaviors, use the GetMultiPaymentTypeCollectionViaMiscellaneousPayment() overloads</remarks>
		''' <returns>Filled CollectionClasses.PaymentTypeCollection</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' The fetch rule is the same. The join goes through MiscellaneousPayment_ on
			' IntPaymentTypeId.
			If ( (Not _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment) Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The payee alias must match the join chain for
				' PaymentTypeCollectionViaMiscellaneousPayment.
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PayeeFields.StrPayeeId, ComparisonOperator.Equal, Me.StrPayeeId, "PayeeEntity__"))
				Me._paymentTypeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If (Not (entityFactoryToUse) Is Nothing) Then
					Me._paymentTypeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousPayment"))
				Me._paymentTypeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = True
			End If
			Return Me._paymentTypeCollectionViaMiscellaneousPayment
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'PaymentTypeCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaMiscellaneousPayment is requested or GetMultiPaymentTypeCollectionViaMiscellaneousPayment is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			Me._paymentTypeCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			Me._paymentTypeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

#End Region

		''' <summary>
		''' Adds all internals currently in the datafields to the ActiveContext, so they can be used for future fetches. 
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			' The active context is handed to every related collection. Entities fetched through
			' them later are then resolved against the same context as this payee, and the same
			' row maps to the same object.
			Me._miscellaneousPayment.ActiveContext = Me.ActiveContext
			Me._withdrawal.ActiveContext = Me.ActiveContext
			Me._accountChequeCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			Me._accountChequeCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			Me._bankAccountCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			Me._bankAccountCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			Me._paymentTypeCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			Me._paymentTypeCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
		End Sub
		
		''' <summary>Performs the insert action of a new Entity in the persistent storage</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' A new DAO is made on each call. The cast holds because CreateDAOInstance returns
			' DAOFactory.CreatePayeeDAO, unless a subclass overrides it.
			Dim dao As IDao = Me.CreateDAOInstance()
			Dim cdao As DaoClasses.PayeeDAO = CType(dao, DaoClasses.PayeeDAO)
			' The insert runs on the entity's transaction, so it commits or rolls back together
			' with the other work in that transaction.
			Return cdao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Performs the update action on this entity in the persistent storage</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overloads Overrides Function UpdateEntity() As Boolean
			Dim dao As IDao = Me.CreateDAOInstance()
			Dim cdao As DaoClasses.PayeeDAO = CType(dao, DaoClasses.PayeeDAO)
			Return cdao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Performs the update action on this entity in the persistent storage</summary>
		''' <returns>True if succeeded, false otherwise or if the update restriction isn't met</returns>
		Protected Overloads Overrides Function UpdateEntity(ByVal updateRestriction As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
			Dim dao As IDao = Me.CreateDAOInstance()
			Dim cdao As DaoClasses.PayeeDAO = CType(dao, DaoClasses.PayeeDAO)
			' The row is changed only where updateRestriction also holds. When it does not, the
			' result is False.
			Return cdao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary> Initializes this instance with empty/new state.</summary>
		''' <param name="validatorToUse">The validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()
			' The order differs from InitClassFetch on purpose. Nothing is fetched here, so the
			' fields can be created before the members without losing data.
			Me.Fields = Me.CreateFields()
			' IsNew True makes the first Save an insert.
			Me.IsNew=True

			' set the validator 
			Me.Validator=validatorToUse

			InitClassMembers()
			Me.OnInitialized()
		End Sub

		''' <summary>Creates the fields collection for the entity</summary>
		''' <returns>a ready to use fields collection for the entity</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			' The fields are built from EntityType.PayeeEntity. Their order fixes the positional
			' index used in Fetch.
			Return FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
		End Function
		
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>a ready to use ITransaction object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary>Creates the a new TypeDefaultValue instance, which is used to retrieve type defaults, both standard and user defined.</summary>
		''' <returns>ready to use ITypeDefaultValue implementation</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects of this entity, combined into a Dictionary. Key of the Dictionary is the relation name used
		''' to fetch this data.</summary>
		''' <remarks>For performance considerations, the related data isn't cloned.</remarks>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' The collections are returned as they are, not cloned, so changes made by the caller
			' affect this entity. The keys match MemberNames.
			toReturn.Add("MiscellaneousPayment", Me._miscellaneousPayment)
			toReturn.Add("Withdrawal", Me._withdrawal)
			toReturn.Add("AccountChequeCollectionViaWithdrawal", Me._accountChequeCollectionViaWithdrawal)
			toReturn.Add("AccountChequeCollectionViaMiscellaneousPayment", Me._accountChequeCollectionViaMiscellaneousPayment)
			toReturn.Add("BankAccountCollectionViaMiscellaneousPayment", Me._bankAccountCollectionViaMiscellaneousPayment)
			toReturn.Add("BankAccountCollectionViaWithdrawal", Me._bankAccountCollectionViaWithdrawal)
			toReturn.Add("CashAccountCollectionViaMiscellaneousPayment", Me._cashAccountCollectionViaMiscellaneousPayment)
			toReturn.Add("CashAccountCollectionViaWithdrawal", Me._cashAccountCollectionViaWithdrawal)
			toReturn.Add("CurrencyCollectionViaMiscellaneousPayment", Me._currencyCollectionViaMiscellaneousPayment)
			toReturn.Add("PaymentTypeCollectionViaWithdrawal", Me._paymentTypeCollectionViaWithdrawal)
			toReturn.Add("PaymentTypeCollectionViaMiscellaneousPayment", Me._paymentTypeCollectionViaMiscellaneousPayment)
			Return toReturn
		End Function

		''' <summary> Initializes this instance with the values passed</summary>
		''' <param name="strPayeeId"></param><param name="validator">The validator object to use.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strPayeeId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' OnInitializing and OnInitialized wrap the whole fetch, so handlers see the entity
			' before members exist and again after the fetch result is known.
			Me.OnInitializing()
			
			' set the validator
			Me.Validator = validator
			
			' The members must be created before Fetch. A prefetch path fills the related
			' collections through SetRelatedEntityProperty while FetchExisting runs.
			' InitClassMembers assigns fresh collections, so calling it after Fetch would drop
			' everything the prefetch loaded.
			InitClassMembers()
			
			' create fields collection
			Me.Fields = CreateFields()
			' we're not dirty by default after fetching
			Dim success As Boolean = Fetch(strPayeeId, prefetchPathToUse, Nothing, Nothing)
			' If the key matches no row, the entity stays new, and a later Save inserts a payee
			' with that key instead of updating one. Code that needs the row to exist must check
			' IsNew after construction.
			Me.IsNew = Not success

			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the members.</summary>
		Private Sub InitClassMembers()
			_miscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousPaymentEntityFactory())
			' The collection is bound to this payee under the name "Payee", so it knows its owning
			' entity and the related property name. The m:n collections below get no such call
			' because no payee owns them.
			_miscellaneousPayment.SetContainingEntityInfo(Me, "Payee")
			_alwaysFetchMiscellaneousPayment = False
			_alreadyFetchedMiscellaneousPayment = False
			_withdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WithdrawalEntityFactory())
			_withdrawal.SetContainingEntityInfo(Me, "Payee")
			_alwaysFetchWithdrawal = False
			_alreadyFetchedWithdrawal = False
			' The m:n collections start empty and unfetched. They get their own factory instance
			' but no owning entity.
			_accountChequeCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory())
			_alwaysFetchAccountChequeCollectionViaWithdrawal = False
			_alreadyFetchedAccountChequeCollectionViaWithdrawal = False
			_accountChequeCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory())
			_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = False
			_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = False
			_bankAccountCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())
			_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = False
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = False
			_bankAccountCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())
			_alwaysFetchBankAccountCollectionViaWithdrawal = False
			_alreadyFetchedBankAccountCollectionViaWithdrawal = False
			_cashAccountCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = False
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = False
			_cashAccountCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaWithdrawal = False
			_alreadyFetchedCashAccountCollectionViaWithdrawal = False
			_currencyCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = False
			_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = False
			_paymentTypeCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaWithdrawal = False
			_alreadyFetchedPaymentTypeCollectionViaWithdrawal = False
			_paymentTypeCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = False
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = False

			' Dependency injection runs only once every member exists, so injected objects can
			' rely on the collections. OnInitClassMembersComplete follows as the last hook.
			PerformDependencyInjection()
			
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Fetches the entity from the persitent storage. If the entity is fetched using a prefetch path, the 
		''' complete (sub)graph will be fetched and will be returned.</summary> 
		''' <param name="strPayeeId">PK value for Payee which data should be fetched into this Payee object</param>
		''' <param name="excludedIncludedFields">Optional list of fields which have to be excluded or included in the query to retrieve the entity.</param>
		Private Function Fetch(ByVal strPayeeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				
				' The key goes straight into the field, not through the StrPayeeId setter, and the
				' DAO reads it from there to locate the row. Index 2 is positional, so it must
				' stay in step with where StrPayeeId sits in the fields built by CreateFields.
				Fields(2).ForcedCurrentValueWrite(strPayeeId)
				' The DAO fills this entity in place. With a prefetch path, it also fills the
				' related collections through SetRelatedEntityProperty.
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				
				' Success is read from the field state after the call, not from an exception or a
				' DAO return value. When no row has the key, the state is not Fetched and this
				' returns False. The entity then holds only the key that was written above.
				Return CType(Fields.State = EntityState.Fetched, Boolean)
			Finally
				' OnFetchComplete runs even when the DAO throws, so a handler paired with OnFetch
				' is always closed. The exception still reaches the caller.
				OnFetchComplete()
			End Try
		End Function

		''' <summary>
		''' Returns a new, empty DAO instance, ready to use for this entity
		''' </summary>
		''' <returns>ready to use DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao 
			Return FactoryClasses.DAOFactory.CreatePayeeDAO()
		End Function
		
		''' <summary> Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New FactoryClasses.PayeeEntityFactory()
		End Function
		
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.PayeeRelations
			Get
				' A new PayeeRelations is built on every read, and nothing is cached between
				' calls.
				Return New RelationClasses.PayeeRelations()
			End Get
		End Property

		''' <summary> Creates a prefetch path element based on this entity, to add to a prefetch path, which will fetch all
		''' related entities of type 'MiscellaneousPaymentEntity' using the 1:n relation between the types 'Payee' and 'MiscellaneousPayment'.
		''' <br/><br/></summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousPayment() As IPrefetchPathElement
			Get
				' Index (0) takes the only relation returned for this 1:n name. The 0 and the
				' three Nothing values leave the row limit, sorting, filtering and extra relations
				' at their defaults.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection(), PayeeEntityBase.GetRelationsForField("MiscellaneousPayment")(0), CType(EntityType.PayeeEntity, Integer), CType(EntityType.MiscellaneousPaymentEntity, Integer), 0, Nothing, Nothing, Nothing, "MiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <summary> Creates a prefetch path element based on this entity, to add to a prefetch path, which will fetch all
		''' related entities of type 'WithdrawalEntity' using the 1:n relation between the types 'Payee' and 'Withdrawal'.
		''' <br/><br/></summary>
		Public Shared ReadOnly Property PrefetchPathWithdrawal() As IPrefetchPathElement
			Get
				' As for MiscellaneousPayment, the single relation returned for "Withdrawal" is
				' taken with index (0).
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection(), PayeeEntityBase.GetRelationsForField("Withdrawal")(0), CType(EntityType.PayeeEntity, Integer), CType(EntityType.WithdrawalEntity, Integer), 0, Nothing, Nothing, Nothing, "Withdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <summary> Creates a prefetch path element based on this entity, to add to a prefetch path, which will fetch all
		''' related entities of type 'AccountChequeEntity' using the m:n relation between the types 'Payee' and 'AccountCheque' via 'Withdrawal'.
		''' <br/><br/></summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				' Only the first hop, payee to withdrawal, is passed as the element's relation.
				' The full join chain goes in as the extra relations argument below.
				Dim relation As IEntityRelation = PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId
				' The alias here must equal the intermediate alias that
				' GetRelationsForField("AccountChequeCollectionViaWithdrawal") uses. That way the
				' prefetch joins through a single Withdrawal_ table.
				relation.SetAliases(String.Empty, "Withdrawal_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(), relation, CType(EntityType.PayeeEntity, Integer), CType(EntityType.AccountChequeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaWithdrawal"), "AccountChequeCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a prefetch path element based on this entity, to add to a prefetch path, which will fetch all
		''' related entities of type 'AccountChequeEntity' using the m:n relation between the types 'Payee' and 'AccountCheque' via 'MiscellaneousPayment'.
		''' <br/><br/></summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId
				' This alias must equal the intermediate alias in
				' GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment").
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(), relation, CType(EntityType.PayeeEntity, Integer), CType(EntityType.AccountChequeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment"), "AccountChequeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a prefetch path element based on this entity, to add to a prefetch path, which will fetch all
		''' related entities of type 'BankAccountEntity' using the m:n relation between the types 'Payee' and 'BankAccount' via 'MiscellaneousPayment'.
		''' <br/><br/></summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId
				' This alias must equal the MiscellaneousPayment_ alias in the bank account join
				' chain passed below.
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(), relation, CType(EntityType.PayeeEntity, Integer), CType(EntityType.BankAccountEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaMiscellaneousPayment"), "BankAccountCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a prefetch path element based on this entity, to add to a prefetch path, which will fetch all
		''' related entities of type 'BankAccountEntity' using the m:n relation between the types 'Payee' and 'BankAccount' via 'Withdrawal'.
		''' <br/><br/></summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId
				' This alias must equal the Withdrawal_ alias in the bank account join chain
				' passed below.
				relation.SetAliases(String.Empty, "Withdrawal_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(), relation, CType(EntityType.PayeeEntity, Integer), CType(EntityType.BankAccountEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaWithdrawal"), "BankAccountCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a prefetch path element based on this entity, to add to a prefetch path, which will fetch all
		''' related entities of type 'CashAccountEntity' using the m:n relation between the types 'Payee' and 'CashAccount' via 'MiscellaneousPayment'.
		''' <br/><br/></summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId
				' This alias must equal the MiscellaneousPayment_ alias in the cash account join
				' chain passed below.
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CType(EntityType.PayeeEntity, Integer), CType(EntityType.CashAccountEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaMiscellaneousPayment"), "CashAccountCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a prefetch path element based on this entity, to add to a prefetch path, which will fetch all
		''' related entities of type 'CashAccountEntity' using the m:n relation between the types 'Payee' and 'CashAccount' via 'Withdrawal'.
		''' <br/><br/></summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId
				' This alias must equal the Withdrawal_ alias in the cash account join chain
				' passed below.
				relation.SetAliases(String.Empty, "Withdrawal_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CType(EntityType.PayeeEntity, Integer), CType(EntityType.CashAccountEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaWithdrawal"), "CashAccountCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a prefetch path element based on this entity, to add to a prefetch path, which will fetch all
		''' related entities of type 'CurrencyEntity' using the m:n relation between the types 'Payee' and 'Currency' via 'MiscellaneousPayment'.
		''' <br/><br/></summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId
				' This alias must equal the MiscellaneousPayment_ alias in the currency join chain
				' passed below.
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CType(EntityType.PayeeEntity, Integer), CType(EntityType.CurrencyEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaMiscellaneousPayment"), "CurrencyCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a prefetch path element based on this entity, to add to a prefetch path, which will fetch all
		''' related entities of type 'PaymentTypeEntity' using the m:n relation between the types 'Payee' and 'PaymentType' via 'Withdrawal'.
		''' <br/><br/></summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId
				' This alias must equal the Withdrawal_ alias in the payment type join chain
				' passed below.
				relation.SetAliases(String.Empty, "Withdrawal_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relation, CType(EntityType.PayeeEntity, Integer), CType(EntityType.PaymentTypeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaWithdrawal"), "PaymentTypeCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates a prefetch path element based on this entity, to add to a prefetch path, which will fetch all
		''' related entities of type 'PaymentTypeEntity' using the m:n relation between the types 'Payee' and 'PaymentType' via 'MiscellaneousPayment'.
		''' <br/><br/></summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId
				' This alias must equal the MiscellaneousPayment_ alias in the payment type join
				' chain passed below.
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relation, CType(EntityType.PayeeEntity, Integer), CType(EntityType.PaymentTypeEntity, Integer), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousPayment"), "PaymentTypeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find persistence info for this entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String 
			Get
				' The DAO uses this name to find the entity's mapping, so it must stay
				' "PayeeEntity". Otherwise persistence info for the payee table is not found.
				Return "PayeeEntity"
			End Get
		End Property 

		''' <summary> The custom properties for the type of this entity instance.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String) 
			Get
				' Every instance returns the same shared dictionary, so a change made through one
				' instance is seen by all payees.
				Return PayeeEntityBase.CustomProperties
			End Get
		End Property

#Region "Custom Property Hashtable Setup"
		''' <summary> The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		
		''' <summary> The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable
		''' of customproperties.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable per field.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This is also shared. The per-field dictionaries are the same objects for every
				' instance.
				Return PayeeEntityBase.FieldsCustomProperties
			End Get
		End Property

#End Region

		''' <summary>The CntId property of the Entity Payee<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' CntId has no setter in this class, so callers can only read it. It gets its
				' value from a fetch.
				Return CType(GetValue(PayeeFieldIndex.CntId, True), System.Int32)
			End Get
		End Property

		''' <summary>The IntSort property of the Entity Payee<br/><br/></summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CType(GetValue(PayeeFieldIndex.IntSort, True), System.Int32)
			End Get
			Set
				SetValue(PayeeFieldIndex.IntSort, value, True)
			End Set
		End Property

		''' <summary>The StrPayeeId property of the Entity Payee<br/><br/>
		''' PK field.. <br/>Mandatory.
		''' </summary>
		Public Overridable Property StrPayeeId() As System.String
			Get
				Return CType(GetValue(PayeeFieldIndex.StrPayeeId, True), System.String)
			End Get
			Set
				' Changing the key of a loaded payee also changes the value used by Refetch and by
				' every m:n filter on PayeeEntity__.
				SetValue(PayeeFieldIndex.StrPayeeId, value, True)
			End Set
		End Property

		''' <summary>The StrPayeeEn property of the Entity Payee<br/><br/>
		''' Mandatory.
		''' </summary>
		Public Overridable Property StrPayeeEn() As System.String
			Get
				Return CType(GetValue(PayeeFieldIndex.StrPayeeEn, True), System.String)
			End Get
			Set
				SetValue(PayeeFieldIndex.StrPayeeEn, value, True)
			End Set
		End Property

		''' <summary>The StrPayeeAr property of the Entity Payee<br/><br/></summary>
		Public Overridable Property StrPayeeAr() As System.String
			Get
				Return CType(GetValue(PayeeFieldIndex.StrPayeeAr, True), System.String)
			End Get
			Set
				SetValue(PayeeFieldIndex.StrPayeeAr, value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity Payee<br/><br/>
		''' Mandatory.
		''' </summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CType(GetValue(PayeeFieldIndex.SintRecVer, True), System.Int16)
			End Get
			Set
				' The value is an Int16, so it must lie between -32768 and 32767. For example,
				' 32767 fits and 32768 does not.
				SetValue(PayeeFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity Payee<br/><br/>
		''' Mandatory.
		''' </summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				' DtmDateEntered is a DateTime value type, so the getter never returns Nothing.
				' CType on a null field value yields the type's default.
				Return CType(GetValue(PayeeFieldIndex.DtmDateEntered, True), System.DateTime)
			End Get
			Set
				SetValue(PayeeFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity Payee<br/><br/>
		''' Mandatory.
		''' </summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(GetValue(PayeeFieldIndex.StrUserName, True), System.String)
			End Get
			Set
				SetValue(PayeeFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity Payee<br/><br/></summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(GetValue(PayeeFieldIndex.StrTerminalName, True), System.String)
			End Get
			Set
				SetValue(PayeeFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity Payee<br/><br/></summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(GetValue(PayeeFieldIndex.StrVer, True), System.String)
			End Get
			Set
				SetValue(PayeeFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary>Retrieves the related entities of type 'MiscellaneousPaymentEntity' and returns the collection for
		''' chaining of fetches.</summary>
		Public Overridable ReadOnly Property MiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection 
			Get
				' This is a lazy load. The first read queries, and later reads return the same
				' collection with no query unless AlwaysFetchMiscellaneousPayment is True.
				Return GetMultiMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchMiscellaneousPayment
			End Get
			Set
				' When True, every read of MiscellaneousPayment runs the query again and merges
				' the results into the collection.
				_alwaysFetchMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousPayment
			End Get
			Set
				' Turning the flag off clears the collection, so the next read refetches into an
				' empty list rather than merging. Turning it on loads nothing and only stops lazy
				' loading.
				If _alreadyFetchedMiscellaneousPayment AndAlso Not value AndAlso Not _miscellaneousPayment Is Nothing Then
					_miscellaneousPayment.Clear()
				End If
				_alreadyFetchedMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>Retrieves the related entities of type 'WithdrawalEntity' and returns the collection for
		''' chaining of fetches.</summary>
		Public Overridable ReadOnly Property Withdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection 
			Get
				' Reads follow the same rule as MiscellaneousPayment. The first access loads the
				' withdrawals whose StrPayeeId matches this payee.
				Return GetMultiWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchWithdrawal() As Boolean
			Get
				Return _alwaysFetchWithdrawal
			End Get
			Set
				_alwaysFetchWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedWithdrawal() As Boolean
			Get
				Return _alreadyFetchedWithdrawal
			End Get
			Set
				' Turning the flag off clears the withdrawals, so the next read loads them fresh
				' rather than merging.
				If _alreadyFetchedWithdrawal AndAlso Not value AndAlso Not _withdrawal Is Nothing Then
					_withdrawal.Clear()
				End If
				_alreadyFetchedWithdrawal = value
			End Set
		End Property

		''' <summary>Retrieves the related entities of type 'AccountChequeEntity', using a relation of type 'm:n', and returns the collection for
		''' chaining of fetches. </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaWithdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection 
			Get
				' The first read runs a joined query from this payee through its withdrawals to
				' the cheques. Later reads return the held collection.
				Return GetMultiAccountChequeCollectionViaWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaWithdrawal
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaWithdrawal
			End Get
			Set
				' Clearing the flag empties the cheque collection, so the next read runs the
				' joined query into an empty list.
				If _alreadyFetchedAccountChequeCollectionViaWithdrawal AndAlso Not value AndAlso Not _accountChequeCollectionViaWithdrawal Is Nothing Then
					_accountChequeCollectionViaWithdrawal.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaWithdrawal = value
			End Set
		End Property

		''' <summary>Retrieves the related entities of type 'AccountChequeEntity', using a relation of type 'm:n', and returns the collection for
		''' chaining of fetches. </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection 
			Get
				Return GetMultiAccountChequeCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment
			End Get
			Set
				If _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment AndAlso Not value AndAlso Not _accountChequeCollectionViaMiscellaneousPayment Is Nothing Then
					_accountChequeCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>Retrieves the related entities of type 'BankAccountEntity', using a relation of type 'm:n', and returns the collection for
		''' chaining of fetches. </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection 
			Get
				Return GetMultiBankAccountCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaMiscellaneousPayment
			End Get
			Set
				_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment
			End Get
			Set
				If _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment AndAlso Not value AndAlso Not _bankAccountCollectionViaMiscellaneousPayment Is Nothing Then
					_bankAccountCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>Retrieves the related entities of type 'BankAccountEntity', using a relation of type 'm:n', and returns the collection for
		''' chaining of fetches. </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaWithdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection 
			Get
				Return GetMultiBankAccountCollectionViaWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaWithdrawal
			End Get
			Set
				_alwaysFetchBankAccountCollectionViaWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaWithdrawal
			End Get
			Set
				If _alreadyFetchedBankAccountCollectionViaWithdrawal AndAlso Not value AndAlso Not _bankAccountCollectionViaWithdrawal Is Nothing Then
					_bankAccountCollectionViaWithdrawal.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaWithdrawal = value
			End Set
		End Property

		''' <summary>Retrieves the related entities of type 'CashAccountEntity', using a relation of type 'm:n', and returns the collection for
		''' chaining of fetches. </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection 
			Get
				Return GetMultiCashAccountCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaMiscellaneousPayment
			End Get
			Set
				_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment
			End Get
			Set
				If _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment AndAlso Not value AndAlso Not _cashAccountCollectionViaMiscellaneousPayment Is Nothing Then
					_cashAccountCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>Retrieves the related entities of type 'CashAccountEntity', using a relation of type 'm:n', and returns the collection for
		''' chaining of fetches. </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaWithdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection 
			Get
				Return GetMultiCashAccountCollectionViaWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaWithdrawal
			End Get
			Set
				_alwaysFetchCashAccountCollectionViaWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaWithdrawal
			End Get
			Set
				If _alreadyFetchedCashAccountCollectionViaWithdrawal AndAlso Not value AndAlso Not _cashAccountCollectionViaWithdrawal Is Nothing Then
					_cashAccountCollectionViaWithdrawal.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaWithdrawal = value
			End Set
		End Property

		''' <summary>Retrieves the related entities of type 'CurrencyEntity', using a relation of type 'm:n', and returns the collection for
		''' chaining of fetches. </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection 
			Get
				Return GetMultiCurrencyCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaMiscellaneousPayment
			End Get
			Set
				_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment
			End Get
			Set
				If _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment AndAlso Not value AndAlso Not _currencyCollectionViaMiscellaneousPayment Is Nothing Then
					_currencyCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>Retrieves the related entities of type 'PaymentTypeEntity', using a relation of type 'm:n', and returns the collection for
		''' chaining of fetches. </summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaWithdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection 
			Get
				Return GetMultiPaymentTypeCollectionViaWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaWithdrawal
			End Get
			Set
				_alwaysFetchPaymentTypeCollectionViaWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaWithdrawal
			End Get
			Set
				If _alreadyFetchedPaymentTypeCollectionViaWithdrawal AndAlso Not value AndAlso Not _paymentTypeCollectionViaWithdrawal Is Nothing Then
					_paymentTypeCollectionViaWithdrawal.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaWithdrawal = value
			End Set
		End Property

		''' <summary>Retrieves the related entities of type 'PaymentTypeEntity', using a relation of type 'm:n', and returns the collection for
		''' chaining of fetches. </summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection 
			Get
				Return GetMultiPaymentTypeCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment
			End Get
			Set
				_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment
			End Get
			Set
				If _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment AndAlso Not value AndAlso Not _paymentTypeCollectionViaMiscellaneousPayment Is Nothing Then
					_paymentTypeCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>Returns the LLBLGen Pro RuntimeLibrary inheritance type which is used for this entity, or InheritanceHierarchyType.None.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' Payee takes part in no inheritance hierarchy, so no type filter is added to its
				' queries.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns true if this object is a subtype (direct or indirect) of a supertype in the inheritance structure it is in. 
		''' If there is no inheritance structure for this object, always returns false. </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer 
			Get
				' This matches EntityType.PayeeEntity as used in CreateFields and in the prefetch
				' elements.
				Return CType(EntityType.PayeeEntity, Integer)
			End Get
		End Property

		''' <summary>
		''' These strings must equal the Case labels in GetRelationsForField and
		''' SetRelatedEntityProperty, and the keys in GetRelatedData. A misspelt literal there falls
		''' through silently, while a misspelt member here fails to compile.
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The constructor is private because the class holds only shared names and is never
			''' instantiated.
			''' </summary>
			Private Sub New()
				'no instances
			End Sub
			Public Shared ReadOnly MiscellaneousPayment As String = "MiscellaneousPayment"
			Public Shared ReadOnly Withdrawal As String = "Withdrawal"
			Public Shared ReadOnly AccountChequeCollectionViaWithdrawal As String = "AccountChequeCollectionViaWithdrawal"
			Public Shared ReadOnly AccountChequeCollectionViaMiscellaneousPayment As String = "AccountChequeCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly BankAccountCollectionViaMiscellaneousPayment As String = "BankAccountCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly BankAccountCollectionViaWithdrawal As String = "BankAccountCollectionViaWithdrawal"
			Public Shared ReadOnly CashAccountCollectionViaMiscellaneousPayment As String = "CashAccountCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly CashAccountCollectionViaWithdrawal As String = "CashAccountCollectionViaWithdrawal"
			Public Shared ReadOnly CurrencyCollectionViaMiscellaneousPayment As String = "CurrencyCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly PaymentTypeCollectionViaWithdrawal As String = "PaymentTypeCollectionViaWithdrawal"
			Public Shared ReadOnly PaymentTypeCollectionViaMiscellaneousPayment As String = "PaymentTypeCollectionViaMiscellaneousPayment"
		End Class

	End Class
End Namespace
