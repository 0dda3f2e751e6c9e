' Sets up and serves the per-instance state of the AccountCheque entity base class. That state is
' one collection per related entity set, each with a pair of always-fetch and already-fetched
' flags, plus a single BankAccount reference. The file also registers empty per-field
' custom-property dictionaries, hooks and unhooks the BankAccount link through the ORM's sync
' helpers, and loads the entity by cheque id through a DAO. Shared properties hand out prefetch
' path elements that describe how related rows are loaded alongside it. InitClassMembers assigns
' every field before calling the dependency-injection and completion hooks, so those hooks see
' fully built members. Fetch writes the key into the fields before the DAO fills them, and it
' counts the call as a success only by the resulting field state.
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'AccountCheque'.
	''' </summary>
	Partial Public MustInherit Class AccountChequeEntityBase
		Inherits CommonEntityBase

		''' <summary> Private Sub for setting up the collection which stores related entities</summary>
		Private Sub InitClassMembers()
			' Each direct one-to-many collection is built with the entity factory for its own
			' type, so that rows it loads are materialised as that entity. It is then bound to
			' this instance under the name "AccountCheque" on the next line, which links the child
			' collection back to its owning cheque.
			_customerPaymentVoucher = New CustomerPaymentVoucherCollection(CType(New CustomerPaymentVoucherEntityFactory(), IEntityFactory))
			_customerPaymentVoucher.SetContainingEntityInfo(Me, "AccountCheque")
			' Both flags start False on a fresh instance, so this collection begins in the
			' not-fetched, no-forced-refetch state; the same pair is repeated for every collection
			' below.
			_alwaysFetchCustomerPaymentVoucher = False
			_alreadyFetchedCustomerPaymentVoucher = False
			_employeePaymentVoucher = New EmployeePaymentVoucherCollection(CType(New EmployeePaymentVoucherEntityFactory(), IEntityFactory))
			_employeePaymentVoucher.SetContainingEntityInfo(Me, "AccountCheque")
			_alwaysFetchEmployeePaymentVoucher = False
			_alreadyFetchedEmployeePaymentVoucher = False
			_employeeSalaryDetail = New EmployeeSalaryDetailCollection(CType(New EmployeeSalaryDetailEntityFactory(), IEntityFactory))
			_employeeSalaryDetail.SetContainingEntityInfo(Me, "AccountCheque")
			_alwaysFetchEmployeeSalaryDetail = False
			_alreadyFetchedEmployeeSalaryDetail = False
			_miscellaneousPayment = New MiscellaneousPaymentCollection(CType(New MiscellaneousPaymentEntityFactory(), IEntityFactory))
			_miscellaneousPayment.SetContainingEntityInfo(Me, "AccountCheque")
			_alwaysFetchMiscellaneousPayment = False
			_alreadyFetchedMiscellaneousPayment = False
			_vendorPaymentVoucher = New VendorPaymentVoucherCollection(CType(New VendorPaymentVoucherEntityFactory(), IEntityFactory))
			_vendorPaymentVoucher.SetContainingEntityInfo(Me, "AccountCheque")
			_alwaysFetchVendorPaymentVoucher = False
			_alreadyFetchedVendorPaymentVoucher = False
			_withdrawal = New WithdrawalCollection(CType(New WithdrawalEntityFactory(), IEntityFactory))
			_withdrawal.SetContainingEntityInfo(Me, "AccountCheque")
			_alwaysFetchWithdrawal = False
			_alreadyFetchedWithdrawal = False
			' The "Via" collections reach their entities through an intermediate entity, such as a
			' vendor payment voucher, instead of directly. Unlike the direct collections above,
			' they are not given SetContainingEntityInfo, so they hold no owner link back to this
			' cheque.
			_bankCollectionViaVendorPaymentVoucher = New BankCollection(CType(New BankEntityFactory(), IEntityFactory))
			_alwaysFetchBankCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedBankCollectionViaVendorPaymentVoucher = False
			' Several fields share a collection type, for example the six BankAccountCollection
			' fields, but each gets its own instance per intermediate entity. Loading the set
			' reached through one voucher type therefore never fills or overwrites the set reached
			' through another.
			_bankAccountCollectionViaEmployeeSalaryDetail = New BankAccountCollection(CType(New BankAccountEntityFactory(), IEntityFactory))
			_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = False
			_bankAccountCollectionViaWithdrawal = New BankAccountCollection(CType(New BankAccountEntityFactory(), IEntityFactory))
			_alwaysFetchBankAccountCollectionViaWithdrawal = False
			_alreadyFetchedBankAccountCollectionViaWithdrawal = False
			_bankAccountCollectionViaVendorPaymentVoucher = New BankAccountCollection(CType(New BankAccountEntityFactory(), IEntityFactory))
			_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = False
			_bankAccountCollectionViaCustomerPaymentVoucher = New BankAccountCollection(CType(New BankAccountEntityFactory(), IEntityFactory))
			_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = False
			_bankAccountCollectionViaMiscellaneousPayment = New BankAccountCollection(CType(New BankAccountEntityFactory(), IEntityFactory))
			_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = False
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = False
			_bankAccountCollectionViaEmployeePaymentVoucher = New BankAccountCollection(CType(New BankAccountEntityFactory(), IEntityFactory))
			_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = False
			_cashAccountCollectionViaEmployeeSalaryDetail = New CashAccountCollection(CType(New CashAccountEntityFactory(), IEntityFactory))
			_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = False
			_cashAccountCollectionViaMiscellaneousPayment = New CashAccountCollection(CType(New CashAccountEntityFactory(), IEntityFactory))
			_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = False
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = False
			_cashAccountCollectionViaVendorPaymentVoucher = New CashAccountCollection(CType(New CashAccountEntityFactory(), IEntityFactory))
			_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = False
			_cashAccountCollectionViaCustomerPaymentVoucher = New CashAccountCollection(CType(New CashAccountEntityFactory(), IEntityFactory))
			_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = False
			_cashAccountCollectionViaWithdrawal = New CashAccountCollection(CType(New CashAccountEntityFactory(), IEntityFactory))
			_alwaysFetchCashAccountCollectionViaWithdrawal = False
			_alreadyFetchedCashAccountCollectionViaWithdrawal = False
			_cashAccountCollectionViaEmployeePaymentVoucher = New CashAccountCollection(CType(New CashAccountEntityFactory(), IEntityFactory))
			_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = False
			_currencyCollectionViaEmployeePaymentVoucher = New CurrencyCollection(CType(New CurrencyEntityFactory(), IEntityFactory))
			_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = False
			_currencyCollectionViaCustomerPaymentVoucher = New CurrencyCollection(CType(New CurrencyEntityFactory(), IEntityFactory))
			_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = False
			_currencyCollectionViaMiscellaneousPayment = New CurrencyCollection(CType(New CurrencyEntityFactory(), IEntityFactory))
			_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = False
			_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = False
			_currencyCollectionViaEmployeeSalaryDetail = New CurrencyCollection(CType(New CurrencyEntityFactory(), IEntityFactory))
			_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = False
			_customerCollectionViaCustomerPaymentVoucher = New CustomerCollection(CType(New CustomerEntityFactory(), IEntityFactory))
			_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = False
			_employeeCollectionViaEmployeePaymentVoucher = New EmployeeCollection(CType(New EmployeeEntityFactory(), IEntityFactory))
			_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = False
			_employeeCollectionViaEmployeeSalaryDetail = New EmployeeCollection(CType(New EmployeeEntityFactory(), IEntityFactory))
			_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = False
			_employeePurposeCollectionViaEmployeePaymentVoucher = New EmployeePurposeCollection(CType(New EmployeePurposeEntityFactory(), IEntityFactory))
			_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = False
			_employeeSalaryCollectionViaEmployeeSalaryDetail = New EmployeeSalaryCollection(CType(New EmployeeSalaryEntityFactory(), IEntityFactory))
			_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = False
			_payeeCollectionViaWithdrawal = New PayeeCollection(CType(New PayeeEntityFactory(), IEntityFactory))
			_alwaysFetchPayeeCollectionViaWithdrawal = False
			_alreadyFetchedPayeeCollectionViaWithdrawal = False
			_payeeCollectionViaMiscellaneousPayment = New PayeeCollection(CType(New PayeeEntityFactory(), IEntityFactory))
			_alwaysFetchPayeeCollectionViaMiscellaneousPayment = False
			_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = False
			_paymentTypeCollectionViaEmployeePaymentVoucher = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), IEntityFactory))
			_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = False
			_paymentTypeCollectionViaCustomerPaymentVoucher = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), IEntityFactory))
			_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = False
			_paymentTypeCollectionViaWithdrawal = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), IEntityFactory))
			_alwaysFetchPaymentTypeCollectionViaWithdrawal = False
			_alreadyFetchedPaymentTypeCollectionViaWithdrawal = False
			_paymentTypeCollectionViaEmployeeSalaryDetail = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), IEntityFactory))
			_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = False
			_paymentTypeCollectionViaMiscellaneousPayment = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), IEntityFactory))
			_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = False
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = False
			_paymentTypeCollectionViaVendorPaymentVoucher = New PaymentTypeCollection(CType(New PaymentTypeEntityFactory(), IEntityFactory))
			_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = False
			_vendorCollectionViaVendorPaymentVoucher = New VendorCollection(CType(New VendorEntityFactory(), IEntityFactory))
			_alwaysFetchVendorCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = False
			' The many-to-one BankAccount link starts unset rather than as an empty collection.
			' Its ReturnsNewIfNotFound flag is the only flag in this method initialised to True.
			_bankAccount = Nothing
			_bankAccountReturnsNewIfNotFound = True
			_alwaysFetchBankAccount = False
			_alreadyFetchedBankAccount = False


			' These calls come last, after every collection and flag above has been assigned.
			' Moving them earlier would let injected code or the completion hook observe fields
			' that are still Nothing.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary> Sets up the custom properties hashtables. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both shared dictionaries are created from scratch, so running this again replaces
			' any custom properties registered before. Dictionary.Add throws on a duplicate key,
			' so each field name may appear only once in the list below.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' A new dictionary is created before every Add so that each field name owns a separate
			' instance. Reusing one object would make a custom property set for one field show up
			' on all of them.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrChequeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrChequeNumber", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPaidTo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTransactionId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnUsed", fieldHashtable)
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

		''' <summary> Removes the sync logic for member _bankAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' A new delegate to OnBankAccountPropertyChanged is passed here. .NET delegates
			' compare by target and method, so it matches the handler attached in
			' SetupSyncBankAccount and can be detached. Per the parameters, the field index in the
			' trailing array is what gets reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", AccountChequeEntity.Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "AccountCheque", resetFKFields, New Integer() {3})
			' The reference is cleared after unhooking, whatever the flags were, so this entity
			' stops pointing at the old BankAccount even when signalling is skipped.
			_bankAccount = Nothing
		End Sub

		''' <summary> sets the sync logic for member _bankAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
			' This is a reference comparison, so assigning the instance that is already attached
			' does nothing. That avoids unhooking the entity from itself and resetting its FK
			' fields needlessly.
			If Not _bankAccount Is relatedEntity Then
				' The old link is torn down first, with signalling and FK reset both on. The
				' previous BankAccount is told of the change before the new one is attached, so
				' the two never hold the link at the same time.
				DesetupSyncBankAccount(True, True)
				' CType raises InvalidCastException if relatedEntity is not a BankAccountEntity;
				' in that case the old link has already been removed and _bankAccount is left as
				' Nothing.
				_bankAccount = CType(relatedEntity, BankAccountEntity)
				' The already-fetched flag is handed to the sync helper together with the same
				' relation used in desetup. The empty string array passes no extra names.
				Me.PerformSetupSyncRelatedEntity( _bankAccount, New PropertyChangedEventHandler( AddressOf OnBankAccountPropertyChanged ), "BankAccount", AccountChequeEntity.Relations.BankAccountEntityUsingStrBankAccountId, True, _alreadyFetchedBankAccount, New String() { } )
			End If
		End Sub

		''' <summary>
		''' Receives PropertyChanged notifications from the attached BankAccount; setup and desetup
		''' both refer to this same method, which is what lets the subscription be matched and
		''' removed.
		''' </summary>
		Private Sub OnBankAccountPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
			Dim propertyName As String = e.PropertyName
		End Sub

		''' <summary> Retrieves the entity object with the specified PK value. The current Entity Fields are overwritten with the data retrieved from the database.</summary>
		Private Function Fetch( strChequeId As String  , prefetchPathToUse As IPrefetchPath,  contextToUse As Context,  excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' The Try/Finally pairs OnFetch with OnFetchComplete, so the completion hook runs even
			' when the DAO throws. Any exception still propagates to the caller after the hook.
			Try
				OnFetch()
				' CreateDAOInstance is the override below, so code shared with the base class gets
				' the AccountCheque-specific DAO.
				Dim dao As IDao = CreateDAOInstance()
				' The key value is forced into field index 2 before the DAO runs, because
				' FetchExisting looks the row up from this entity's own field values rather than
				' from a separate argument.
				CType(Fields(2), EntityField).ForcedCurrentValueWrite(strChequeId)
				' FetchExisting fills this same instance, overwriting its current field values. It
				' runs within the entity's current Transaction and applies the optional prefetch
				' path, context and field include/exclude list.
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse,  contextToUse, excludedIncludedFields )
				' Success is judged from the field state after the call, not from a value returned
				' by the DAO; any state other than Fetched makes the function return False.
				return (Me.Fields.State=SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object. </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base-class code calls this override whenever it needs a DAO, so it always gets the
			' one built for AccountCheque.
			Return DAOFactory.CreateAccountChequeDAO()
		End Function

		''' <summary> Creates a new entity factory so code which is in the base class can still use the proper IEntityFactory object. </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' Like CreateDAOInstance, this lets shared base-class code create AccountCheque
			' entities without naming the concrete factory.
			Return New AccountChequeEntityFactory()
		End Function

		''' <summary> Gets the RelationFactory instance for the entity.</summary>
		Public Shared ReadOnly Property Relations() As AccountChequeRelations
			Get
				' Each access constructs a new AccountChequeRelations object; nothing is cached on
				' the class.
				Return New AccountChequeRelations()
			End Get
		End Property

		''' <summary> The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' Returns the single shared dictionary built by SetupCustomPropertyHashtables.
				' Every instance sees the same object, and it is Nothing until that setup has run.
				Return _customProperties
			End Get
		End Property

#Region "Related to entity 'CustomerPaymentVoucher'"

		''' <summary> Creates a ORMRelationPrefetchPathElement object which contains the information necessary to prefetch the related CustomerPaymentVoucher entities.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				' Every access builds a new prefetch element with a new, empty destination
				' collection. It takes only the first relation registered for the field name
				' "CustomerPaymentVoucher" and passes both entity types as their EntityType values
				' cast to Integer. The name string must match the field name used elsewhere, or
				' the relation lookup and the property the prefetched rows are assigned to will
				' not line up.
				Return New PrefetchPathElement(New CustomerPaymentVoucherCollection(), CType(GetRelationsForField("CustomerPaymentVoucher")(0), IEntityRelation), CType(EntityType.AccountChequeEntity, Integer), CType(EntityType.CustomerPaymentVoucherEntity, Integer), 0, Nothing, Nothing, Nothing, "CustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

#End Region

#Region "Related to entity 'EmployeePaymentVoucher'"

		''' <summary> Creates a ORMRelationPrefetchPathElement object which contains the information necessary to prefetch the related EmployeePaymentVoucher entities.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' Same construction as the CustomerPaymentVoucher element, targeting
				' EmployeePaymentVoucher; it is again one-to-many and uses only the first relation
				' for that field name.
				Return New PrefetchPathElement(New EmployeePaymentVoucherCollection(), CType(GetRelationsForField("EmployeePaymentVoucher")(0), IEntityRelation), CType(EntityType.AccountChequeEntity, Integer), CType(EntityType.EmployeePaymentVoucherEntity, Integer), 0, Nothing, Nothing, Nothing, "EmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

#End Region

#Region "Related to entity 'EmployeeSalaryDetail'"

		''' <summary> Creates a ORMRelationPrefetchPathElement object which contains the information necessary to prefetch the related EmployeeSalaryDetail entities.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' Same one-to-many pattern for EmployeeSalaryDetail. Add the returned element to a
				' prefetch path passed to Fetch to load these rows together with the cheque.
				Return New PrefetchPathElement(New EmployeeSalaryDetailCollection(), CType(GetRelationsForField("EmployeeSalaryDetail")(0), IEntityRelation), CType(EntityType.AccountChequeEntity, Integer), CType(EntityType.EmployeeSalaryDetailEntity, Integer), 0, Nothing, Nothing, Nothing, "EmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

#End Region

#Region "Related to entity 'MiscellaneousPayment'"

		''' <summary> Creates a ORMRelationPrefetchPathElement object which contains the information necessary to prefetch the related MiscellaneousPayment entities.</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousPayment() As IPrefetchPathElement
			Get
				' Same one-to-many pattern for MiscellaneousPayment; a new element and collection
				' are created on each read, so callers may alter them freely.
				Return New PrefetchPathElement(New MiscellaneousPaymentCollection(), CType(GetRelationsForField("MiscellaneousPayment")(0), IEntityRelation), CType(EntityType.AccountChequeEntity, Integer), CType(EntityType.MiscellaneousPaymentEntity, Integer), 0, Nothing, Nothing, Nothing, "MiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

#End Region

#Region "Related to entity 'VendorPaymentVoucher'"

		''' <summary> Creates a ORMRelationPrefetchPathElement object which contains the information necessary to prefetch the related VendorPaymentVoucher entities.</summary>
		Public Shared ReadOnly Property PrefetchPathVendorPaymentVoucher() As IPrefetchPathElement
			Get
				' Same one-to-many pattern for VendorPaymentVoucher, which is also the
				' intermediate entity used by the many-to-many element further down.
				Return New PrefetchPathElement(New VendorPaymentVoucherCollection(), CType(GetRelationsForField("VendorPaymentVoucher")(0), IEntityRelation), CType(EntityType.AccountChequeEntity, Integer), CType(EntityType.VendorPaymentVoucherEntity, Integer), 0, Nothing, Nothing, Nothing, "VendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

#End Region

#Region "Related to entity 'Withdrawal'"

		''' <summary> Creates a ORMRelationPrefetchPathElement object which contains the information necessary to prefetch the related Withdrawal entities.</summary>
		Public Shared ReadOnly Property PrefetchPathWithdrawal() As IPrefetchPathElement
			Get
				' Same one-to-many pattern for Withdrawal, the last of the direct relations
				' exposed here.
				Return New PrefetchPathElement(New WithdrawalCollection(), CType(GetRelationsForField("Withdrawal")(0), IEntityRelation), CType(EntityType.AccountChequeEntity, Integer), CType(EntityType.WithdrawalEntity, Integer), 0, Nothing, Nothing, Nothing, "Withdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

#End Region

#Region "Related to collection 'BankCollectionViaVendorPaymentVoucher'"

		''' <summary>Creates a ORMRelationPrefetchPathElement object which contains the information necessary to prefetch the relation n:m between this entity and the BankCollectionViaVendorPaymentVoucher collection</summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				' The first hop goes from this cheque to VendorPaymentVoucher, joined on
				' StrChequeId. Bank rows are reached only through that voucher.
				Dim intermediateRelation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrChequeId
				' The start side keeps no alias and the voucher side is aliased
				' "VendorPaymentVoucher_", so the intermediate table can be told apart in the join
				' the prefetch builds.
				intermediateRelation.SetAliases( String.Empty, "VendorPaymentVoucher_" )

				' Unlike the one-to-many elements, this passes the intermediate relation as the
				' main relation and the whole relation collection for the field as a separate
				' argument. It marks the element as ManyToMany with Bank as the destination entity
				' type.
				Return New PrefetchPathElement(New BankCollection(), intermediateRelation, CType(EntityType.AccountChequeEntity, Integer), CType(EntityType.BankEntity, Integer), 0, Nothing, Nothing, CType(GetRelationsForField("BankCollectionViaVendorPaymentVoucher"), IRelationCollection), "BankCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

#End Region

	End Class
End Namespace
