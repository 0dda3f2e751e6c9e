' Defines part of the Account entity base class. It lazily loads the single related FinalAccount
' and passes the active context on to every related-entity field. It routes inserts and updates
' through an AccountDAO, using the entity's own fields and transaction. It also builds the
' entity's state either empty or by fetching a row by its string key. Both init paths bracket
' their work with OnInitializing and OnInitialized, build Fields through CreateFields and run
' InitClassMembers. GetRelatedData exposes the same related fields that AddInternalsToContext
' updates, keyed by relation name, plus FinalAccount.
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'Account'.<br/><br/></summary>
	Partial Public MustInherit Class AccountEntityBase
		Inherits LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase

		''' <summary>
		''' When True, GetSingleFinalAccount fetches again on every call, even after an earlier
		''' fetch succeeded.
		''' </summary>
		Private _alwaysFetchFinalAccount As Boolean
		''' <summary>
		''' When True, a failed FinalAccount lookup can leave a new, empty FinalAccountEntity in
		''' place; when False, a failed lookup sets the relation to Nothing.
		''' </summary>
		Private _finalAccountReturnsNewIfNotFound As Boolean

		''' <summary>
		''' Returns the related FinalAccount, fetched by IntFinalAccount when it has not been
		''' fetched yet, when forceFetch is set, or when always-fetch is on. During serialization,
		''' deserialization or design mode it skips all loading and returns whatever _finalAccount
		''' already holds, which can be Nothing.
		''' </summary>
		Public Overridable Overloads Function GetSingleFinalAccount(ByVal forceFetch As Boolean) As FinalAccountEntity
			If (_alreadyFetchedFinalAccount = False Or forceFetch Or _alwaysFetchFinalAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading, entityIsNew As Boolean
				' If lazy loading is not allowed for this relation, no database read happens and
				' the code below treats the result as not found.
				performLazyLoading = Me.CheckIfLazyLoadingShouldOccur(Relations.FinalAccountEntityUsingIntFinalAccount)
				Dim newEntity As New FinalAccountEntity()
				' The probe entity joins this entity's transaction so the fetch reads within the
				' same transaction; it is removed again below if nothing was fetched.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				entityIsNew = False
				If performLazyLoading Then
					' FetchUsingPK yields True when a row was found, so entityIsNew ends up
					' meaning "fetched successfully" rather than "new".
					entityIsNew = newEntity.FetchUsingPK(Me.IntFinalAccount)
				End If
				If entityIsNew Then
					' With an active context, the fetched object is swapped for the instance the
					' context holds for that row, so one object represents each row.
					If Not Me.ActiveContext Is Nothing Then
						' a context is active, so re-get the entity from the context
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), FinalAccountEntity)
					End If
					Me.FinalAccount = newEntity
				Else
					' Example: with this flag True and lazy loading off, an existing _finalAccount
					' is kept; with lazy loading on and no row found, it is replaced by the empty
					' new entity.
					If _finalAccountReturnsNewIfNotFound Then
						If performLazyLoading OrElse _finalAccount Is Nothing Then
							Me.FinalAccount = newEntity
						End If
					Else
						' Without the flag, a failed or skipped fetch clears the relation, even if
						' it was set before.
						Me.FinalAccount = Nothing
					End If
				End If
				' The fetched marker is set only on success, so a failed lookup is retried on the
				' next call.
				_alreadyFetchedFinalAccount = entityIsNew
				' An entity that was not fetched is taken back out of the transaction, so the
				' transaction does not carry an unused empty entity.
				If Me.ParticipatesInTransaction And Not entityIsNew Then
					' not fetched, delete from transaction
					Me.Transaction.Remove(newEntity)
				End If
			End If
			' May be Nothing, depending on the branches above.
			Return _finalAccount
		End Function

		''' <summary>
		''' Gives every related entity or collection field the same ActiveContext as this entity.
		''' All fields except _finalAccount are used without a null check, so they must already be
		''' set when this runs.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			Me._bankAccount.ActiveContext = Me.ActiveContext
			Me._cashAccount.ActiveContext = Me.ActiveContext
			Me._costCenterAllocation.ActiveContext = Me.ActiveContext
			Me._creditMemoPurpose.ActiveContext = Me.ActiveContext
			Me._customer.ActiveContext = Me.ActiveContext
			Me._debitMemoPurpose.ActiveContext = Me.ActiveContext
			Me._defaultAccount.ActiveContext = Me.ActiveContext
			Me._employeeLoan.ActiveContext = Me.ActiveContext
			Me._employeeSalary.ActiveContext = Me.ActiveContext
			Me._employeeSocialSecurity.ActiveContext = Me.ActiveContext
			Me._employeeLeaveAllowance.ActiveContext = Me.ActiveContext
			Me._employeeIndemnityAllowance.ActiveContext = Me.ActiveContext
			Me._employeeAdditionType.ActiveContext = Me.ActiveContext
			Me._employeeDeductionType.ActiveContext = Me.ActiveContext
			Me._employeePurpose.ActiveContext = Me.ActiveContext
			Me._generalLedger.ActiveContext = Me.ActiveContext
			Me._journalDetail.ActiveContext = Me.ActiveContext
			Me._miscellaneousExpense.ActiveContext = Me.ActiveContext
			Me._miscellaneousIncome.ActiveContext = Me.ActiveContext
			Me._paymentVoucher.ActiveContext = Me.ActiveContext
			Me._paymentVoucherDetail.ActiveContext = Me.ActiveContext
			Me._purchaseCostType.ActiveContext = Me.ActiveContext
			Me._receiptVoucher.ActiveContext = Me.ActiveContext
			Me._receiptVoucherDetail.ActiveContext = Me.ActiveContext
			Me._vendor.ActiveContext = Me.ActiveContext
			Me._warehouse__.ActiveContext = Me.ActiveContext
			Me._warehouse___.ActiveContext = Me.ActiveContext
			Me._warehouse.ActiveContext = Me.ActiveContext
			Me._warehouse_.ActiveContext = Me.ActiveContext
			Me._bankCollectionViaReceiptVoucher.ActiveContext = Me.ActiveContext
			Me._bankCollectionViaPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._bankCollectionViaBankAccount.ActiveContext = Me.ActiveContext
			Me._costCenterCollectionViaCostCenterAllocation.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaVendor.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaReceiptVoucher.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._employeeDepartmentCollectionViaEmployee.ActiveContext = Me.ActiveContext
			Me._employeeDepartmentCollectionViaEmployee___.ActiveContext = Me.ActiveContext
			Me._employeeDepartmentCollectionViaEmployee__.ActiveContext = Me.ActiveContext
			Me._employeeDepartmentCollectionViaEmployee_.ActiveContext = Me.ActiveContext
			Me._employeeDepartmentCollectionViaEmployee____.ActiveContext = Me.ActiveContext
			Me._employeeJobTitleCollectionViaEmployee_.ActiveContext = Me.ActiveContext
			Me._employeeJobTitleCollectionViaEmployee.ActiveContext = Me.ActiveContext
			Me._employeeJobTitleCollectionViaEmployee__.ActiveContext = Me.ActiveContext
			Me._employeeJobTitleCollectionViaEmployee____.ActiveContext = Me.ActiveContext
			Me._employeeJobTitleCollectionViaEmployee___.ActiveContext = Me.ActiveContext
			Me._employeeNationalityCollectionViaEmployee.ActiveContext = Me.ActiveContext
			Me._employeeNationalityCollectionViaEmployee_.ActiveContext = Me.ActiveContext
			Me._employeeNationalityCollectionViaEmployee__.ActiveContext = Me.ActiveContext
			Me._employeeNationalityCollectionViaEmployee____.ActiveContext = Me.ActiveContext
			Me._employeeNationalityCollectionViaEmployee___.ActiveContext = Me.ActiveContext
			Me._journalCollectionViaJournalDetail.ActiveContext = Me.ActiveContext
			Me._paymentVoucherCollectionViaPaymentVoucherDetail.ActiveContext = Me.ActiveContext
			Me._receiptVoucherCollectionViaReceiptVoucherDetail.ActiveContext = Me.ActiveContext
			' _finalAccount is only assigned through loading or the FinalAccount property, so it
			' can still be Nothing here and needs the guard.
			If Not Me._finalAccount Is Nothing Then
				Me._finalAccount.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary> Inserts this entity in the database.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The DAO from CreateDAOInstance is cast to AccountDAO; AddNew writes the current
			' Fields in the entity's transaction and its result is returned unchanged.
			Dim dao As AccountDAO = DirectCast(Me.CreateDAOInstance(), AccountDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Updates an existing entity in the database.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			' Same pattern as the insert: success or failure comes straight from the DAO.
			Dim dao As AccountDAO = DirectCast(Me.CreateDAOInstance(), AccountDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Updates an existing entity in the database using the updateRestriction as a filter.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
			' The extra updateRestriction predicate is passed to the DAO as a filter on the
			' update.
			Dim dao As AccountDAO = DirectCast(Me.CreateDAOInstance(), AccountDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' Order matters here: OnInitializing runs before any fields exist. Fields and
			' Validator are set before InitClassMembers, and IsNew is True, so a later save goes
			' down the insert path.
			Call OnInitializing()
			Me.Fields = CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse

			Call InitClassMembers()
			Call OnInitialized()
		End Sub

		''' <summary> Creates new fields object for this entity.</summary>
		Protected Overridable Function CreateFields() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			' The factory builds the field set for the AccountEntity type; both init paths use it.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
		End Function

		''' <summary> Creates new transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As Global.SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			' Returns a transaction object with the requested isolation level and name.
			Return New Transaction(levelOfIsolation, name)
		End Function

		Protected Overrides Function CreateTypeDefaultValueProvider() As Global.SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>
		''' Maps each relation name to the current value of its field, including FinalAccount, which
		''' may be Nothing. Dictionary.Add throws on a repeated key, so every name listed must be
		''' unique.
		''' </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("FinalAccount", Me._finalAccount)
			toReturn.Add("BankAccount", Me._bankAccount)
			toReturn.Add("CashAccount", Me._cashAccount)
			toReturn.Add("CostCenterAllocation", Me._costCenterAllocation)
			toReturn.Add("CreditMemoPurpose", Me._creditMemoPurpose)
			toReturn.Add("Customer", Me._customer)
			toReturn.Add("DebitMemoPurpose", Me._debitMemoPurpose)
			toReturn.Add("DefaultAccount", Me._defaultAccount)
			toReturn.Add("EmployeeLoan", Me._employeeLoan)
			toReturn.Add("EmployeeSalary", Me._employeeSalary)
			toReturn.Add("EmployeeSocialSecurity", Me._employeeSocialSecurity)
			toReturn.Add("EmployeeLeaveAllowance", Me._employeeLeaveAllowance)
			toReturn.Add("EmployeeIndemnityAllowance", Me._employeeIndemnityAllowance)
			toReturn.Add("EmployeeAdditionType", Me._employeeAdditionType)
			toReturn.Add("EmployeeDeductionType", Me._employeeDeductionType)
			toReturn.Add("EmployeePurpose", Me._employeePurpose)
			toReturn.Add("GeneralLedger", Me._generalLedger)
			toReturn.Add("JournalDetail", Me._journalDetail)
			toReturn.Add("MiscellaneousExpense", Me._miscellaneousExpense)
			toReturn.Add("MiscellaneousIncome", Me._miscellaneousIncome)
			toReturn.Add("PaymentVoucher", Me._paymentVoucher)
			toReturn.Add("PaymentVoucherDetail", Me._paymentVoucherDetail)
			toReturn.Add("PurchaseCostType", Me._purchaseCostType)
			toReturn.Add("ReceiptVoucher", Me._receiptVoucher)
			toReturn.Add("ReceiptVoucherDetail", Me._receiptVoucherDetail)
			toReturn.Add("Vendor", Me._vendor)
			toReturn.Add("Warehouse__", Me._warehouse__)
			toReturn.Add("Warehouse___", Me._warehouse___)
			toReturn.Add("Warehouse", Me._warehouse)
			toReturn.Add("Warehouse_", Me._warehouse_)
			toReturn.Add("BankCollectionViaReceiptVoucher", Me._bankCollectionViaReceiptVoucher)
			toReturn.Add("BankCollectionViaPaymentVoucher", Me._bankCollectionViaPaymentVoucher)
			toReturn.Add("BankCollectionViaBankAccount", Me._bankCollectionViaBankAccount)
			toReturn.Add("CostCenterCollectionViaCostCenterAllocation", Me._costCenterCollectionViaCostCenterAllocation)
			toReturn.Add("CurrencyCollectionViaVendor", Me._currencyCollectionViaVendor)
			toReturn.Add("CurrencyCollectionViaReceiptVoucher", Me._currencyCollectionViaReceiptVoucher)
			toReturn.Add("CurrencyCollectionViaPaymentVoucher", Me._currencyCollectionViaPaymentVoucher)
			toReturn.Add("EmployeeDepartmentCollectionViaEmployee", Me._employeeDepartmentCollectionViaEmployee)
			toReturn.Add("EmployeeDepartmentCollectionViaEmployee___", Me._employeeDepartmentCollectionViaEmployee___)
			toReturn.Add("EmployeeDepartmentCollectionViaEmployee__", Me._employeeDepartmentCollectionViaEmployee__)
			toReturn.Add("EmployeeDepartmentCollectionViaEmployee_", Me._employeeDepartmentCollectionViaEmployee_)
			toReturn.Add("EmployeeDepartmentCollectionViaEmployee____", Me._employeeDepartmentCollectionViaEmployee____)
			toReturn.Add("EmployeeJobTitleCollectionViaEmployee_", Me._employeeJobTitleCollectionViaEmployee_)
			toReturn.Add("EmployeeJobTitleCollectionViaEmployee", Me._employeeJobTitleCollectionViaEmployee)
			toReturn.Add("EmployeeJobTitleCollectionViaEmployee__", Me._employeeJobTitleCollectionViaEmployee__)
			toReturn.Add("EmployeeJobTitleCollectionViaEmployee____", Me._employeeJobTitleCollectionViaEmployee____)
			toReturn.Add("EmployeeJobTitleCollectionViaEmployee___", Me._employeeJobTitleCollectionViaEmployee___)
			toReturn.Add("EmployeeNationalityCollectionViaEmployee", Me._employeeNationalityCollectionViaEmployee)
			toReturn.Add("EmployeeNationalityCollectionViaEmployee_", Me._employeeNationalityCollectionViaEmployee_)
			toReturn.Add("EmployeeNationalityCollectionViaEmployee__", Me._employeeNationalityCollectionViaEmployee__)
			toReturn.Add("EmployeeNationalityCollectionViaEmployee____", Me._employeeNationalityCollectionViaEmployee____)
			toReturn.Add("EmployeeNationalityCollectionViaEmployee___", Me._employeeNationalityCollectionViaEmployee___)
			toReturn.Add("JournalCollectionViaJournalDetail", Me._journalCollectionViaJournalDetail)
			toReturn.Add("PaymentVoucherCollectionViaPaymentVoucherDetail", Me._paymentVoucherCollectionViaPaymentVoucherDetail)
			toReturn.Add("ReceiptVoucherCollectionViaReceiptVoucherDetail", Me._receiptVoucherCollectionViaReceiptVoucherDetail)

			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in data</summary>
		''' <remarks>Called from the FetchUsingPK() method.</remarks>
		''' <param name="validator">Validator instance.</param>
		Protected Overridable Sub InitClassFetch(ByVal strAccountId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' Unlike InitClassEmpty, the validator and members are set up before Fields is created
			' and the row is read.
			Call OnInitializing()
			Me.Validator = validator
			Call InitClassMembers()

			Me.Fields = CreateFields()
			' Reads the row for strAccountId, with the optional prefetch path and Nothing for the
			' last two arguments; it returns whether a row was found.
			Dim wasSuccesful As Boolean = Fetch(strAccountId, prefetchPathToUse, Nothing, Nothing)

			' Example: if no row has key strAccountId, Fetch returns False and IsNew becomes True,
			' so saving this entity later inserts it rather than updating.
			Me.IsNew = Not (wasSuccesful)
			Call OnInitialized()
		End Sub
	End Class
End Namespace
