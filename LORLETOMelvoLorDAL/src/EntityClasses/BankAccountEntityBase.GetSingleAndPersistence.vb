' Lazily loads the BankAccount entity's related data, hands its active context on to related
' objects, and persists its own row. The GetMulti and GetSingle methods query the database on
' first use and then return the cached collection or entity. They query again only when forced or
' when the matching always-fetch flag is set, and they never query while serializing,
' deserializing or in design mode. When the entity is in a transaction, each lookup enlists in it
' so the reads share it. Inserts and updates go through a BankAccountDAO, which receives the
' entity's Fields and Transaction. InitClassEmpty and InitClassFetch build the Fields and the
' members, and InitClassFetch also loads the row by primary key.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase


#Region "SetRelatedEntity Handling via Get<SingleOrMulti*ForType*> aggregates"
		''' <summary>
		''' Stores the sort order and the row limit on the collection itself, so they shape the next
		''' query made into that collection rather than any result already loaded.
		''' </summary>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			Me._vendorCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			Me._vendorCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		''' <summary>
		''' Passes the collection's current factory, so the factory assignment in the two-argument
		''' overload leaves it unchanged.
		''' </summary>
		Public Function GetMultiVendorCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			Return GetMultiVendorCollectionViaVendorReceiptVoucher(forceFetch, _vendorCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiVendorCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' The flags are combined with Or, so a fetch happens when any of them asks for one.
			' For example, if the collection is already fetched and forceFetch and always-fetch
			' are both False, the result is False and the cached collection comes back without a
			' database read.
			Dim shouldProcessFetch As Boolean = (Not _alreadyFetchedVendorCollectionViaVendorReceiptVoucher Or forceFetch Or _alwaysFetchVendorCollectionViaVendorReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode
			If shouldProcessFetch Then
				' Enlists the collection in this entity's transaction so the read runs inside it.
				' The check stops the collection from being added a second time on a later call.
				If Me.ParticipatesInTransaction AndAlso Not Me._vendorCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_vendorCollectionViaVendorReceiptVoucher)
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression
				' Limits the rows to those linked to this bank account's StrBankAccountId. The
				' alias names the BankAccount side of the join that the relations passed to
				' GetMulti describe.
				bucket.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				' Without forceFetch, the collection is not cleared before the query, so the rows
				' read are added to what it already holds. With forceFetch, it is emptied first.
				Me._vendorCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._vendorCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._vendorCollectionViaVendorReceiptVoucher.GetMulti(bucket, GetRelationsForField("VendorCollectionViaVendorReceiptVoucher"))
				' Restores the default so that other GetMulti calls on this collection clear it as
				' usual.
				Me._vendorCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = False
				' Later calls return the cached collection unless forceFetch or always-fetch is
				' set.
				Me._alreadyFetchedVendorCollectionViaVendorReceiptVoucher = True
			End If
			Return Me._vendorCollectionViaVendorReceiptVoucher
		End Function

		Public Overridable Sub SetCollectionParametersVendorCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			Me._vendorCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
			Me._vendorCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		''' <summary>
		''' Uses the cached Account when one was fetched before.
		''' </summary>
		Public Overridable Function GetSingleAccount() As AccountEntity
			Return GetSingleAccount(False)
		End Function
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			' Same gate as the collection fetch: the read happens if the entity was not fetched
			' yet, if forceFetch is set or if always-fetch is set, and never during serialization,
			' deserialization or design mode.
			If ((Not _alreadyFetchedAccount) Or forceFetch Or _alwaysFetchAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' When this returns False, no database read happens, fetchResult stays False and
				' only the not-found rules below apply.
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Me.Relations.AccountEntityUsingStrAccountId)
				Dim newEntity As AccountEntity = New AccountEntity()
				' The temporary entity joins the transaction so its fetch runs inside it. It is
				' taken out again below if the fetch finds nothing.
				If (Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If (performLazyLoading) Then
					' Looks up the Account by primary key, using this bank account's StrAccountId
					' as the key value.
					fetchResult = newEntity.FetchUsingPK(Me.StrAccountId)
				End If
				If (fetchResult) Then
					If (MyBase.ActiveContext IsNot Nothing) Then
						' With an active context, the instance the context already tracks for the
						' same row replaces the fresh one, so the context holds a single object
						' per row.
						newEntity = CType(MyBase.ActiveContext.[Get](DirectCast(newEntity, IEntity)), AccountEntity)
					End If
					Me.Account = newEntity
				Else
					' Not found, or lazy loading skipped: the returns-new flag decides between an
					' empty new entity and Nothing.
					If (Me._accountReturnsNewIfNotFound) Then
						' This reduces to "lazy loading ran, or no Account is set". For example,
						' if lazy loading was skipped and _account already holds an entity, that
						' entity is kept. If lazy loading was skipped and _account is Nothing, it
						' gets the empty new entity.
						If (performLazyLoading OrElse (Not performLazyLoading AndAlso (Me._account Is Nothing))) Then
							Me.Account = newEntity
						End If
					Else
						' Clears the reference, so the return value is Nothing.
						Me.Account = Nothing
					End If
				End If
				' The flag is set only on success, so a failed or skipped lookup is tried again on
				' the next call.
				Me._alreadyFetchedAccount = fetchResult
				' The unused temporary entity leaves the transaction, so the transaction does not
				' keep tracking an object that was never loaded.
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			' May be the fetched entity, an empty new entity, the value that was already there, or
			' Nothing, depending on the branches above.
			Return _account
		End Function

		Public Overridable Function GetSingleBank() As BankEntity
			Return GetSingleBank(False)
		End Function
		''' <summary>
		''' Same flow as GetSingleAccount, but the key is StrBankId, the relation is
		''' BankEntityUsingStrBankId, and the state kept is _bank, _alreadyFetchedBank and
		''' _bankReturnsNewIfNotFound.
		''' </summary>
		Public Overridable Function GetSingleBank(ByVal forceFetch As Boolean) As BankEntity
			If ((Not _alreadyFetchedBank) Or forceFetch Or _alwaysFetchBank) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Me.Relations.BankEntityUsingStrBankId)
				Dim newEntity As BankEntity = New BankEntity()
				If (Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If (performLazyLoading) Then
					' Fetches the Bank by primary key from this entity's StrBankId value, and only
					' when the lazy-loading check allowed it.
					fetchResult = newEntity.FetchUsingPK(Me.StrBankId)
				End If
				If (fetchResult) Then
					If (MyBase.ActiveContext IsNot Nothing) Then
						newEntity = CType(MyBase.ActiveContext.[Get](DirectCast(newEntity, IEntity)), BankEntity)
					End If
					Me.Bank = newEntity
				Else
					If (Me._bankReturnsNewIfNotFound) Then
						' Keeps an existing _bank when lazy loading was skipped. Otherwise it
						' assigns the empty new entity.
						If (performLazyLoading OrElse (Not performLazyLoading AndAlso (Me._bank Is Nothing))) Then
							Me.Bank = newEntity
						End If
					Else
						Me.Bank = Nothing
					End If
				End If
				' Left False after a miss so the next call tries the lookup again.
				Me._alreadyFetchedBank = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _bank
		End Function

#End Region

#Region "ActiveContext override"
		''' <summary>Adds the internals, which are the aggregates which are not r/o to the passed in context. All embedded entities are added as well</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The collection fields get the context with no null check, so all of them must exist
			' by the time this runs. Only the two single-entity references below are checked.
			_accountCheque.ActiveContext = MyBase.ActiveContext
			_bankDeposit.ActiveContext = MyBase.ActiveContext
			_bankDepositCash.ActiveContext = MyBase.ActiveContext
			_customerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_customerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_employeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_employeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_employeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_miscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_miscellaneousRevenue.ActiveContext = MyBase.ActiveContext
			_vendorPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_vendorReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_withdrawal.ActiveContext = MyBase.ActiveContext
			_accountChequeCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_accountChequeCollectionViaWithdrawal.ActiveContext = MyBase.ActiveContext
			_accountChequeCollectionViaMiscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_accountChequeCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_accountChequeCollectionViaVendorPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_accountChequeCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_bankCollectionViaMiscellaneousRevenue.ActiveContext = MyBase.ActiveContext
			_bankCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_bankCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_bankCollectionViaVendorReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_bankCollectionViaVendorPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaMiscellaneousRevenue.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaMiscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaWithdrawal.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaVendorReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaBankDepositCash.ActiveContext = MyBase.ActiveContext
			_cashAccountCollectionViaVendorPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_currencyCollectionViaBankDeposit.ActiveContext = MyBase.ActiveContext
			_currencyCollectionViaMiscellaneousRevenue.ActiveContext = MyBase.ActiveContext
			_currencyCollectionViaMiscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_currencyCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_currencyCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_currencyCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_currencyCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_currencyCollectionViaBankDepositCash.ActiveContext = MyBase.ActiveContext
			_currencyCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_customerCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_customerCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_employeeCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_employeeCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_employeeCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_employeePurposeCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_employeePurposeCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_employeeSalaryCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_payeeCollectionViaMiscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_payeeCollectionViaWithdrawal.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaWithdrawal.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaVendorReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaMiscellaneousPayment.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaEmployeePaymentVoucher.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaEmployeeSalaryDetail.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaMiscellaneousRevenue.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaVendorPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaEmployeeReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_paymentTypeCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			_vendorCollectionViaVendorPaymentVoucher.ActiveContext = MyBase.ActiveContext
			_vendorCollectionViaVendorReceiptVoucher.ActiveContext = MyBase.ActiveContext
			' _account and _bank stay Nothing until fetched or assigned, so they get the context
			' only when present.
			If Not _account Is Nothing Then
				_account.ActiveContext = MyBase.ActiveContext
			End If
			If Not _bank Is Nothing Then
				_bank.ActiveContext = MyBase.ActiveContext
			End If
		End Sub
#End Region

#Region "Custom Persistence Logic"
		''' <summary>Saves the entity to the persistent storage by execute a DML action in the persistent storage. </summary>
		''' <returns>true if succeeded, false otherwise.</returns>
		''' <remarks>It uses the PrimaryKey fields as filter. </remarks>
		Protected Overrides Function InsertEntity() As Boolean
			Dim toBeReturned As Boolean
			' Casts the DAO from CreateDAOInstance to BankAccountDAO. AddNew receives the current
			' field values and this entity's transaction, which may be Nothing.
			Dim dao As BankAccountDAO = CType(Me.CreateDAOInstance(), BankAccountDAO)
			' The method's result is exactly AddNew's success flag, with no further work here.
			toBeReturned = dao.AddNew(Me.Fields, Me.Transaction)
			Return toBeReturned
		End Function

		''' <summary>Method which updates the entity into the persistent storage</summary>
		''' <returns>true if successful, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			' Updates using the entity's fields as they stand. Filtering on the primary key is
			' left to UpdateExisting.
			Dim dao As BankAccountDAO = CType(Me.CreateDAOInstance(), BankAccountDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)

		End Function

		''' <summary>Method which does the actual saving to the DB. It executes an UPDATE query using the passed in updateRestriction predicate and changes the fields in the passed in fields list with the values
		''' also in that list. Therefor, the fields and updateRestriction objects are modified (actually, their ObjectsToUpdate object is set). </summary>
		''' <param name="updateRestriction">The restriction to apply, in the form of a predicate expression. This should be a FieldCompareValuePredicate instance.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As BankAccountDAO = CType(Me.CreateDAOInstance(), BankAccountDAO)
			' Same as the other overload, but the caller's predicate also limits which rows the
			' UPDATE touches.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' OnInitializing runs before anything is set up and OnInitialized runs last, so
			' handlers of the second hook see the fields, the IsNew state, the validator and the
			' members all in place.
			OnInitializing()
			' A fresh fields object for a new, unsaved entity. No database access happens on this
			' path.
			Me.Fields = CreateFields()
			' Marks the entity as new, so a save inserts a row rather than updating one.
			Me.IsNew = True
			Me.Validator = validatorToUse
			Me.InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmptyCustom3
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' The field set comes from the shared factory, keyed by the BankAccountEntity entry of
			' EntityType.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
		End Function

		''' <summary>Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			' Uses the project's own HelperClasses.Transaction type, with the given isolation
			' level and name.
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>
		''' Creates the provider of default values for the field types.
		''' </summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' Gives the entity its source of default values for field types.
			Return New TypeDefaultValue()
		End Function

		''' <summary>
		''' For every related entity to this one, retrieve the related entity(ies) and add it/them to the Datarow.
		''' </summary>
		''' <returns>Dictionary</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Each key is the name of a related member. Dictionary.Add throws on a repeated key,
			' so every name here must be unique.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
			' Reads the backing fields directly and triggers no fetch, so Account and Bank are
			' Nothing unless they were loaded or assigned earlier.
			toReturn.Add("Account", _account)
			toReturn.Add("Bank", _bank)
			' Collections are returned as they currently stand, whether empty, partly loaded or
			' fully loaded.
			toReturn.Add("AccountCheque", _accountCheque)
			toReturn.Add("BankDeposit", _bankDeposit)
			toReturn.Add("BankDepositCash", _bankDepositCash)
			toReturn.Add("CustomerPaymentVoucher", _customerPaymentVoucher)
			toReturn.Add("CustomerReceiptVoucher", _customerReceiptVoucher)
			toReturn.Add("EmployeePaymentVoucher", _employeePaymentVoucher)
			toReturn.Add("EmployeeReceiptVoucher", _employeeReceiptVoucher)
			toReturn.Add("EmployeeSalaryDetail", _employeeSalaryDetail)
			toReturn.Add("MiscellaneousPayment", _miscellaneousPayment)
			toReturn.Add("MiscellaneousRevenue", _miscellaneousRevenue)
			toReturn.Add("VendorPaymentVoucher", _vendorPaymentVoucher)
			toReturn.Add("VendorReceiptVoucher", _vendorReceiptVoucher)
			toReturn.Add("Withdrawal", _withdrawal)
			toReturn.Add("AccountChequeCollectionViaEmployeeSalaryDetail", _accountChequeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("AccountChequeCollectionViaWithdrawal", _accountChequeCollectionViaWithdrawal)
			toReturn.Add("AccountChequeCollectionViaMiscellaneousPayment", _accountChequeCollectionViaMiscellaneousPayment)
			toReturn.Add("AccountChequeCollectionViaEmployeePaymentVoucher", _accountChequeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("AccountChequeCollectionViaVendorPaymentVoucher", _accountChequeCollectionViaVendorPaymentVoucher)
			toReturn.Add("AccountChequeCollectionViaCustomerPaymentVoucher", _accountChequeCollectionViaCustomerPaymentVoucher)
			toReturn.Add("BankCollectionViaMiscellaneousRevenue", _bankCollectionViaMiscellaneousRevenue)
			toReturn.Add("BankCollectionViaEmployeeReceiptVoucher", _bankCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("BankCollectionViaCustomerReceiptVoucher", _bankCollectionViaCustomerReceiptVoucher)
			toReturn.Add("BankCollectionViaVendorReceiptVoucher", _bankCollectionViaVendorReceiptVoucher)
			toReturn.Add("BankCollectionViaVendorPaymentVoucher", _bankCollectionViaVendorPaymentVoucher)
			toReturn.Add("CashAccountCollectionViaMiscellaneousRevenue", _cashAccountCollectionViaMiscellaneousRevenue)
			toReturn.Add("CashAccountCollectionViaEmployeeSalaryDetail", _cashAccountCollectionViaEmployeeSalaryDetail)
			toReturn.Add("CashAccountCollectionViaMiscellaneousPayment", _cashAccountCollectionViaMiscellaneousPayment)
			toReturn.Add("CashAccountCollectionViaEmployeeReceiptVoucher", _cashAccountCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("CashAccountCollectionViaCustomerPaymentVoucher", _cashAccountCollectionViaCustomerPaymentVoucher)
			toReturn.Add("CashAccountCollectionViaWithdrawal", _cashAccountCollectionViaWithdrawal)
			toReturn.Add("CashAccountCollectionViaVendorReceiptVoucher", _cashAccountCollectionViaVendorReceiptVoucher)
			toReturn.Add("CashAccountCollectionViaCustomerReceiptVoucher", _cashAccountCollectionViaCustomerReceiptVoucher)
			toReturn.Add("CashAccountCollectionViaEmployeePaymentVoucher", _cashAccountCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CashAccountCollectionViaBankDepositCash", _cashAccountCollectionViaBankDepositCash)
			toReturn.Add("CashAccountCollectionViaVendorPaymentVoucher", _cashAccountCollectionViaVendorPaymentVoucher)
			toReturn.Add("CurrencyCollectionViaBankDeposit", _currencyCollectionViaBankDeposit)
			toReturn.Add("CurrencyCollectionViaMiscellaneousRevenue", _currencyCollectionViaMiscellaneousRevenue)
			toReturn.Add("CurrencyCollectionViaMiscellaneousPayment", _currencyCollectionViaMiscellaneousPayment)
			toReturn.Add("CurrencyCollectionViaEmployeeSalaryDetail", _currencyCollectionViaEmployeeSalaryDetail)
			toReturn.Add("CurrencyCollectionViaEmployeePaymentVoucher", _currencyCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CurrencyCollectionViaCustomerPaymentVoucher", _currencyCollectionViaCustomerPaymentVoucher)
			toReturn.Add("CurrencyCollectionViaEmployeeReceiptVoucher", _currencyCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("CurrencyCollectionViaBankDepositCash", _currencyCollectionViaBankDepositCash)
			toReturn.Add("CurrencyCollectionViaCustomerReceiptVoucher", _currencyCollectionViaCustomerReceiptVoucher)
			toReturn.Add("CustomerCollectionViaCustomerPaymentVoucher", _customerCollectionViaCustomerPaymentVoucher)
			toReturn.Add("CustomerCollectionViaCustomerReceiptVoucher", _customerCollectionViaCustomerReceiptVoucher)
			toReturn.Add("EmployeeCollectionViaEmployeePaymentVoucher", _employeeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("EmployeeCollectionViaEmployeeSalaryDetail", _employeeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("EmployeeCollectionViaEmployeeReceiptVoucher", _employeeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("EmployeePurposeCollectionViaEmployeeReceiptVoucher", _employeePurposeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("EmployeePurposeCollectionViaEmployeePaymentVoucher", _employeePurposeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("EmployeeSalaryCollectionViaEmployeeSalaryDetail", _employeeSalaryCollectionViaEmployeeSalaryDetail)
			toReturn.Add("PayeeCollectionViaMiscellaneousPayment", _payeeCollectionViaMiscellaneousPayment)
			toReturn.Add("PayeeCollectionViaWithdrawal", _payeeCollectionViaWithdrawal)
			toReturn.Add("PaymentTypeCollectionViaCustomerPaymentVoucher", _paymentTypeCollectionViaCustomerPaymentVoucher)
			toReturn.Add("PaymentTypeCollectionViaWithdrawal", _paymentTypeCollectionViaWithdrawal)
			toReturn.Add("PaymentTypeCollectionViaVendorReceiptVoucher", _paymentTypeCollectionViaVendorReceiptVoucher)
			toReturn.Add("PaymentTypeCollectionViaMiscellaneousPayment", _paymentTypeCollectionViaMiscellaneousPayment)
			toReturn.Add("PaymentTypeCollectionViaEmployeePaymentVoucher", _paymentTypeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("PaymentTypeCollectionViaEmployeeSalaryDetail", _paymentTypeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("PaymentTypeCollectionViaMiscellaneousRevenue", _paymentTypeCollectionViaMiscellaneousRevenue)
			toReturn.Add("PaymentTypeCollectionViaVendorPaymentVoucher", _paymentTypeCollectionViaVendorPaymentVoucher)
			toReturn.Add("PaymentTypeCollectionViaEmployeeReceiptVoucher", _paymentTypeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("PaymentTypeCollectionViaCustomerReceiptVoucher", _paymentTypeCollectionViaCustomerReceiptVoucher)
			toReturn.Add("VendorCollectionViaVendorPaymentVoucher", _vendorCollectionViaVendorPaymentVoucher)
			toReturn.Add("VendorCollectionViaVendorReceiptVoucher", _vendorCollectionViaVendorReceiptVoucher)
			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in value for the Primary Key.</summary>
		''' <param name="strBankAccountId">PK value for BankAccount which data should be fetched into this BankAccount object</param>
		Protected Overridable Sub InitClassFetch(ByVal strBankAccountId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' Unlike InitClassEmpty, the validator and the members are set up before the fields
			' object is created. The Fetch that follows needs that fields object to load values
			' into.
			OnInitializing()
			Me.Validator = validator
			Me.InitClassMembers()
			Me.Fields = CreateFields()
			' Loads the row whose primary key is strBankAccountId, following prefetchPathToUse for
			' related data.
			Dim wasSuccesful As Boolean = Fetch(strBankAccountId, prefetchPathToUse, Nothing, Nothing)
			' When no row matches, the entity stays new, so a later save inserts rather than
			' updates.
			Me.IsNew = Not(wasSuccesful)

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetchCustom3
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

#End Region


	End Class
End Namespace
