' Loads and caches the employee's single related entities (indemnity allowance account,
' department, job title and nationality), and handles the persistence plumbing for the employee
' entity. Each GetSingle method checks its own flags (already fetched, always fetch, return new if
' not found) and backing field. It reads the row by the employee's foreign key value, then stores
' the result through the matching property. AddInternalsToContext pushes this entity's
' ActiveContext into every related collection and loaded reference, so fetched objects are shared
' per row. Insert and update delegate to an EmployeeDAO with the current Fields and Transaction.
' The two InitClass routines set up a new entity either empty or fetched by primary key.
Imports System.Xml.Serialization


Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses
	Partial Public MustInherit Class EmployeeEntityBase
		Inherits CommonEntityBase


		''' <summary>
		''' Returns the cached _accountIndemnityAllowance unless a reload is due. A reload happens
		''' when nothing was found yet, when forceFetch is True, or when the always-fetch flag is
		''' set. Serialization, deserialization and design mode never start a reload, so they only
		''' ever see the cached value.
		''' </summary>
		Public Overridable Function GetSingleAccountIndemnityAllowance(ByVal forceFetch As Boolean) As AccountEntity

			' Example: already fetched True, forceFetch False, always-fetch False gives False for
			' the first group, so the block is skipped and the existing field is returned without
			' a query.
			If ((Not _alreadyFetchedAccountIndemnityAllowance) OrElse forceFetch OrElse _alwaysFetchAccountIndemnityAllowance) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim isFound As Boolean
				Dim shouldFetch As Boolean
				Dim currentEntity As AccountEntity

				' shouldFetch alone gates the database read. When it is False, isFound stays False
				' and control falls through to the not-found branches below.
				shouldFetch = Me.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrIndemnityAllowanceAccountId)

				' A fresh instance is built on every reload. It becomes the related value only
				' when a row is found, or when the return-new-if-not-found rule applies.
				currentEntity = New AccountEntity()

				' Tell the new instance which transaction it is part of
				If Me.ParticipatesInTransaction Then
					' Enlisting before FetchUsingPK makes the read run inside the same transaction
					' as this employee.
					Me.Transaction.Add(CType(currentEntity, ITransactionalElement))
				End If

				isFound = False

				If shouldFetch Then
					' The lookup key is this employee's StrIndemnityAllowanceAccountId. The result
					' tells whether a matching AccountEntity row was loaded into currentEntity.
					isFound = currentEntity.FetchUsingPK(Me.StrIndemnityAllowanceAccountId)
				End If

				If isFound Then
					' ActiveContext is set? then try to re-use an existing row in the set, otherwise leave _accountIndemnityAllowance to a possible existing Entity object
					' The IF before this one prevents that currentEntity replaces _accountIndemnityAllowance with a new Entity object when there's already an object fetched
					If Me.ActiveContext IsNot Nothing Then
						' Get swaps in the instance the context already tracks for the same row,
						' if any, so one row maps to one object within the context.
						currentEntity = DirectCast(Me.ActiveContext.[Get](currentEntity), AccountEntity)
					End If
					Me.AccountIndemnityAllowance = currentEntity
				ElseIf _accountIndemnityAllowanceReturnsNewIfNotFound Then
					' With no row found, the empty new entity replaces the field only if a lookup
					' was attempted or nothing is held yet. Example: shouldFetch False and the
					' field already holds an account, so the account is kept. With shouldFetch
					' False and the field Nothing, the empty AccountEntity is stored.
					If shouldFetch OrElse Me._accountIndemnityAllowance Is Nothing Then
						Me.AccountIndemnityAllowance = currentEntity
					End If
				Else
					' Without the return-new flag, a miss clears the reference, even when the
					' lookup was skipped.
					Me.AccountIndemnityAllowance = Nothing
				End If

				' Only a real hit marks the relation as fetched. A miss or skipped lookup,
				' including one that stored an empty new entity, is retried on the next call.
				_alreadyFetchedAccountIndemnityAllowance = isFound
				If Me.ParticipatesInTransaction AndAlso isFound = False Then
					' Removal runs whenever isFound is False, including when currentEntity was
					' just stored as the new-if-not-found value.
					Me.Transaction.Remove(CType(currentEntity, ITransactionalElement))
				End If
			End If

			' May be Nothing when no row was found and the return-new flag is off.
			Return _accountIndemnityAllowance
		End Function

		''' <summary>
		''' Delegates with forceFetch False, so a department already fetched is returned from cache
		''' unless always-fetch is set.
		''' </summary>
		Public Overridable Function GetSingleEmployeeDepartment() As EmployeeDepartmentEntity
			Return GetSingleEmployeeDepartment(False)
		End Function

		''' <summary>
		''' Same caching and lookup rules as GetSingleAccountIndemnityAllowance, keyed by
		''' StrEmployeeDepartmentId and driven by the department flags and _employeeDepartment.
		''' </summary>
		Public Overridable Function GetSingleEmployeeDepartment(ByVal forceFetch As Boolean) As EmployeeDepartmentEntity

			If ((Not _alreadyFetchedEmployeeDepartment) OrElse forceFetch OrElse _alwaysFetchEmployeeDepartment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim isFound As Boolean
				Dim shouldFetch As Boolean
				Dim currentEntity As EmployeeDepartmentEntity

				shouldFetch = Me.CheckIfLazyLoadingShouldOccur(Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId)

				currentEntity = New EmployeeDepartmentEntity()

				' Tell the new instance which transaction it is part of
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(CType(currentEntity, ITransactionalElement))
				End If

				isFound = False

				If shouldFetch Then
					' A miss, or a skipped lookup when shouldFetch is False, leaves isFound False.
					' The branch below then decides between an empty entity and Nothing.
					isFound = currentEntity.FetchUsingPK(Me.StrEmployeeDepartmentId)
				End If

				If isFound Then
					' ActiveContext is set? then try to re-use an existing row in the set, otherwise leave _employeeDepartment to a possible existing Entity object
					' The IF before this one prevents that currentEntity replaces _employeeDepartment with a new Entity object when there's already an object fetched
					If Me.ActiveContext IsNot Nothing Then
						currentEntity = DirectCast(Me.ActiveContext.[Get](currentEntity), EmployeeDepartmentEntity)
					End If
					Me.EmployeeDepartment = currentEntity
				ElseIf _employeeDepartmentReturnsNewIfNotFound Then
					' An existing _employeeDepartment survives a skipped lookup, but is replaced
					' by the empty entity after a lookup that found nothing.
					If shouldFetch OrElse Me._employeeDepartment Is Nothing Then
						Me.EmployeeDepartment = currentEntity
					End If
				Else
					Me.EmployeeDepartment = Nothing
				End If

				' Storing isFound means repeated calls keep querying until a department row is
				' actually found.
				_alreadyFetchedEmployeeDepartment = isFound
				If Me.ParticipatesInTransaction AndAlso isFound = False Then
					Me.Transaction.Remove(CType(currentEntity, ITransactionalElement))
				End If
			End If

			Return _employeeDepartment
		End Function

		''' <summary>
		''' Delegates with forceFetch False, so the cached job title is reused after a successful
		''' fetch.
		''' </summary>
		Public Overridable Function GetSingleEmployeeJobTitle() As EmployeeJobTitleEntity
			Return GetSingleEmployeeJobTitle(False)
		End Function

		''' <summary>
		''' Same pattern as the department getter, keyed by StrEmployeeJobTitleId and using the job
		''' title flags and _employeeJobTitle.
		''' </summary>
		Public Overridable Function GetSingleEmployeeJobTitle(ByVal forceFetch As Boolean) As EmployeeJobTitleEntity

			If ((Not _alreadyFetchedEmployeeJobTitle) OrElse forceFetch OrElse _alwaysFetchEmployeeJobTitle) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim isFound As Boolean
				Dim shouldFetch As Boolean
				Dim currentEntity As EmployeeJobTitleEntity

				shouldFetch = Me.CheckIfLazyLoadingShouldOccur(Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId)

				currentEntity = New EmployeeJobTitleEntity()

				' Tell the new instance which transaction it is part of
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(CType(currentEntity, ITransactionalElement))
				End If

				isFound = False

				If shouldFetch Then
					isFound = currentEntity.FetchUsingPK(Me.StrEmployeeJobTitleId)
				End If

				If isFound Then
					' ActiveContext is set? then try to re-use an existing row in the set, otherwise leave _employeeJobTitle to a possible existing Entity object
					' The IF before this one prevents that currentEntity replaces _employeeJobTitle with a new Entity object when there's already an object fetched
					If Me.ActiveContext IsNot Nothing Then
						currentEntity = DirectCast(Me.ActiveContext.[Get](currentEntity), EmployeeJobTitleEntity)
					End If
					Me.EmployeeJobTitle = currentEntity
				ElseIf _employeeJobTitleReturnsNewIfNotFound Then
					' Example: a lookup ran and found nothing, and the return-new flag is set. The
					' empty EmployeeJobTitleEntity then replaces any previous job title.
					If shouldFetch OrElse Me._employeeJobTitle Is Nothing Then
						Me.EmployeeJobTitle = currentEntity
					End If
				Else
					Me.EmployeeJobTitle = Nothing
				End If

				' Only a hit sets the fetched flag, so later calls without forceFetch still retry
				' after a miss.
				_alreadyFetchedEmployeeJobTitle = isFound
				If Me.ParticipatesInTransaction AndAlso isFound = False Then
					Me.Transaction.Remove(CType(currentEntity, ITransactionalElement))
				End If
			End If

			Return _employeeJobTitle
		End Function

		''' <summary>
		''' Delegates with forceFetch False, reusing the cached nationality once it has been found.
		''' </summary>
		Public Overridable Function GetSingleEmployeeNationality() As EmployeeNationalityEntity
			Return GetSingleEmployeeNationality(False)
		End Function

		''' <summary>
		''' Same pattern again, keyed by StrEmployeeNationalityId and using the nationality flags
		''' and _employeeNationality.
		''' </summary>
		Public Overridable Function GetSingleEmployeeNationality(ByVal forceFetch As Boolean) As EmployeeNationalityEntity

			If ((Not _alreadyFetchedEmployeeNationality) OrElse forceFetch OrElse _alwaysFetchEmployeeNationality) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim isFound As Boolean
				Dim shouldFetch As Boolean
				Dim currentEntity As EmployeeNationalityEntity

				shouldFetch = Me.CheckIfLazyLoadingShouldOccur(Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId)

				currentEntity = New EmployeeNationalityEntity()

				' Tell the new instance which transaction it is part of
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(CType(currentEntity, ITransactionalElement))
				End If

				isFound = False

				If shouldFetch Then
					isFound = currentEntity.FetchUsingPK(Me.StrEmployeeNationalityId)
				End If

				If isFound Then
					' ActiveContext is set? then try to re-use an existing row in the set, otherwise leave _employeeNationality to a possible existing Entity object
					' The IF before this one prevents that currentEntity replaces _employeeNationality with a new Entity object when there's already an object fetched
					If Me.ActiveContext IsNot Nothing Then
						currentEntity = DirectCast(Me.ActiveContext.[Get](currentEntity), EmployeeNationalityEntity)
					End If
					Me.EmployeeNationality = currentEntity
				ElseIf _employeeNationalityReturnsNewIfNotFound Then
					' When lazy loading is skipped, an existing nationality is kept. Only an empty
					' field receives the new blank entity.
					If shouldFetch OrElse Me._employeeNationality Is Nothing Then
						Me.EmployeeNationality = currentEntity
					End If
				Else
					Me.EmployeeNationality = Nothing
				End If

				' A miss leaves the flag False, so the next call queries again.
				_alreadyFetchedEmployeeNationality = isFound
				If Me.ParticipatesInTransaction AndAlso isFound = False Then
					Me.Transaction.Remove(CType(currentEntity, ITransactionalElement))
				End If
			End If

			Return _employeeNationality
		End Function


		''' <summary> Recursively adds all internal references of this entity to the ActiveContext, if there is one.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Collection fields are assigned without a null check, so each collection field must
			' already exist when this runs.
			_customerAssetSale.ActiveContext = Me.ActiveContext
			_customerQuotation.ActiveContext = Me.ActiveContext
			_customerSale.ActiveContext = Me.ActiveContext
			_customerServiceSale.ActiveContext = Me.ActiveContext
			_employeeAddition.ActiveContext = Me.ActiveContext
			_employeeBenefitsCalculation.ActiveContext = Me.ActiveContext
			_employeeDeduction.ActiveContext = Me.ActiveContext
			_employeePaymentVoucher.ActiveContext = Me.ActiveContext
			_employeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_employeeSalaryDetail.ActiveContext = Me.ActiveContext
			_accountChequeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_accountChequeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_bankCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_benefitTypeCollectionViaEmployeeBenefitsCalculation.ActiveContext = Me.ActiveContext
			_cashAccountCollectionViaCustomerAssetSale.ActiveContext = Me.ActiveContext
			_cashAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_cashAccountCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_cashAccountCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_cashAccountCollectionViaCustomerServiceSale.ActiveContext = Me.ActiveContext
			_cashAccountCollectionViaCustomerSale.ActiveContext = Me.ActiveContext
			_currencyCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_currencyCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_currencyCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_currencyCollectionViaEmployeeBenefitsCalculation.ActiveContext = Me.ActiveContext
			_currencyCollectionViaEmployeeAddition.ActiveContext = Me.ActiveContext
			_currencyCollectionViaEmployeeDeduction.ActiveContext = Me.ActiveContext
			_customerCollectionViaCustomerSale.ActiveContext = Me.ActiveContext
			_customerCollectionViaCustomerQuotation.ActiveContext = Me.ActiveContext
			_customerCollectionViaCustomerServiceSale.ActiveContext = Me.ActiveContext
			_customerCollectionViaCustomerAssetSale.ActiveContext = Me.ActiveContext
			_employeeAdditionTypeCollectionViaEmployeeAddition.ActiveContext = Me.ActiveContext
			_employeeDeductionTypeCollectionViaEmployeeDeduction.ActiveContext = Me.ActiveContext
			_employeePurposeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_employeePurposeCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_employeeSalaryCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_warehouseCollectionViaCustomerSale.ActiveContext = Me.ActiveContext
			_warehouseCollectionViaCustomerAssetSale.ActiveContext = Me.ActiveContext
			_warehouseCollectionViaCustomerQuotation.ActiveContext = Me.ActiveContext

			' Add internals of referenced entities
			If _accountLeaveAllowance IsNot Nothing Then
				_accountLeaveAllowance.ActiveContext = Me.ActiveContext
			End If
			If _accountLoan IsNot Nothing Then
				_accountLoan.ActiveContext = Me.ActiveContext
			End If
			If _accountSalary IsNot Nothing Then
				_accountSalary.ActiveContext = Me.ActiveContext
			End If
			If _accountSocialSecurity IsNot Nothing Then
				_accountSocialSecurity.ActiveContext = Me.ActiveContext
			End If
			' The four references fetched by the GetSingle methods above get the context here too.
			' Later lookups through them then resolve against the same context.
			If _accountIndemnityAllowance IsNot Nothing Then
				_accountIndemnityAllowance.ActiveContext = Me.ActiveContext
			End If
			If _employeeDepartment IsNot Nothing Then
				_employeeDepartment.ActiveContext = Me.ActiveContext
			End If
			If _employeeJobTitle IsNot Nothing Then
				_employeeJobTitle.ActiveContext = Me.ActiveContext
			End If
			If _employeeNationality IsNot Nothing Then
				_employeeNationality.ActiveContext = Me.ActiveContext
			End If

		End Sub


		''' <summary> Performs the insert action of a new Entity instance in the persistent storage.</summary>
		Protected Overrides Function InsertEntity() As Boolean
			' DirectCast throws InvalidCastException if CreateDAOInstance returns anything other
			' than an EmployeeDAO. The current Transaction is passed so the insert joins it.
			Dim dao As DaoClasses.EmployeeDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.EmployeeDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Performs the update action of an existing Entity instance in the persistent storage.</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As DaoClasses.EmployeeDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.EmployeeDAO)
			' Writes the current Fields back for this single existing entity under the same
			' transaction as the insert path.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Performs the update action of one or more existing Entity instances in the persistent storage, directly using the database.
		''' Uses updateRestriction as a filter on the persistent storage.</summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As DaoClasses.EmployeeDAO = DirectCast(Me.CreateDAOInstance(), DaoClasses.EmployeeDAO)
			' The predicate, not the primary key, selects the rows. Every row matching
			' updateRestriction receives this entity's field values.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data.</summary>
		Protected Overridable Overloads Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' OnInitializing fires before any state is set, and OnInitialized fires last. Subclass
			' hooks therefore see either nothing or a fully prepared entity.
			OnInitializing()
			Me.Fields = CreateFields()
			' Marking the entity as new makes a later save go through InsertEntity rather than
			' UpdateEntity.
			Me.IsNew = True

			Me.Validator = validatorToUse
			' The validator is assigned before InitClassMembers, so member setup can already see
			' it.
			Me.InitClassMembers()


			OnInitialized()
		End Sub

		''' <summary>Creates a new field object for use with a derived Entity.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' The field set comes from the factory for EntityType.EmployeeEntity, so both
			' InitClass routines start from the same field layout.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeEntity)
		End Function

		''' <summary>Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">IsolationLevel to use.</param>
		''' <param name="name">Name for transaction.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			' Transactions created by this entity use the given isolation level and name.
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new typeDefaultValue provider object for use with a derived Entity</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Collects the referenced entities and collections of this instance, keyed by name.</summary>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			' Single references may be stored as Nothing when not loaded. Dictionary.Add throws on
			' a duplicate key, so each name below must stay distinct.
			Dim toReturn As New Dictionary(Of String, Object)
			toReturn.Add("AccountLeaveAllowance", _accountLeaveAllowance)
			toReturn.Add("AccountLoan", _accountLoan)
			toReturn.Add("AccountSalary", _accountSalary)
			toReturn.Add("AccountSocialSecurity", _accountSocialSecurity)
			toReturn.Add("AccountIndemnityAllowance", _accountIndemnityAllowance)
			toReturn.Add("EmployeeDepartment", _employeeDepartment)
			toReturn.Add("EmployeeJobTitle", _employeeJobTitle)
			toReturn.Add("EmployeeNationality", _employeeNationality)
			toReturn.Add("CustomerAssetSale", _customerAssetSale)
			toReturn.Add("CustomerQuotation", _customerQuotation)
			toReturn.Add("CustomerSale", _customerSale)
			toReturn.Add("CustomerServiceSale", _customerServiceSale)
			toReturn.Add("EmployeeAddition", _employeeAddition)
			toReturn.Add("EmployeeBenefitsCalculation", _employeeBenefitsCalculation)
			toReturn.Add("EmployeeDeduction", _employeeDeduction)
			toReturn.Add("EmployeePaymentVoucher", _employeePaymentVoucher)
			toReturn.Add("EmployeeReceiptVoucher", _employeeReceiptVoucher)
			toReturn.Add("EmployeeSalaryDetail", _employeeSalaryDetail)
			toReturn.Add("AccountChequeCollectionViaEmployeeSalaryDetail", _accountChequeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("AccountChequeCollectionViaEmployeePaymentVoucher", _accountChequeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("BankCollectionViaEmployeeReceiptVoucher", _bankCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("BankAccountCollectionViaEmployeeReceiptVoucher", _bankAccountCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("BankAccountCollectionViaEmployeePaymentVoucher", _bankAccountCollectionViaEmployeePaymentVoucher)
			toReturn.Add("BankAccountCollectionViaEmployeeSalaryDetail", _bankAccountCollectionViaEmployeeSalaryDetail)
			toReturn.Add("BenefitTypeCollectionViaEmployeeBenefitsCalculation", _benefitTypeCollectionViaEmployeeBenefitsCalculation)
			toReturn.Add("CashAccountCollectionViaCustomerAssetSale", _cashAccountCollectionViaCustomerAssetSale)
			toReturn.Add("CashAccountCollectionViaEmployeeReceiptVoucher", _cashAccountCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("CashAccountCollectionViaEmployeePaymentVoucher", _cashAccountCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CashAccountCollectionViaEmployeeSalaryDetail", _cashAccountCollectionViaEmployeeSalaryDetail)
			toReturn.Add("CashAccountCollectionViaCustomerServiceSale", _cashAccountCollectionViaCustomerServiceSale)
			toReturn.Add("CashAccountCollectionViaCustomerSale", _cashAccountCollectionViaCustomerSale)
			toReturn.Add("CurrencyCollectionViaEmployeePaymentVoucher", _currencyCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CurrencyCollectionViaEmployeeReceiptVoucher", _currencyCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("CurrencyCollectionViaEmployeeSalaryDetail", _currencyCollectionViaEmployeeSalaryDetail)
			toReturn.Add("CurrencyCollectionViaEmployeeBenefitsCalculation", _currencyCollectionViaEmployeeBenefitsCalculation)
			toReturn.Add("CurrencyCollectionViaEmployeeAddition", _currencyCollectionViaEmployeeAddition)
			toReturn.Add("CurrencyCollectionViaEmployeeDeduction", _currencyCollectionViaEmployeeDeduction)
			toReturn.Add("CustomerCollectionViaCustomerSale", _customerCollectionViaCustomerSale)
			toReturn.Add("CustomerCollectionViaCustomerQuotation", _customerCollectionViaCustomerQuotation)
			toReturn.Add("CustomerCollectionViaCustomerServiceSale", _customerCollectionViaCustomerServiceSale)
			toReturn.Add("CustomerCollectionViaCustomerAssetSale", _customerCollectionViaCustomerAssetSale)
			toReturn.Add("EmployeeAdditionTypeCollectionViaEmployeeAddition", _employeeAdditionTypeCollectionViaEmployeeAddition)
			toReturn.Add("EmployeeDeductionTypeCollectionViaEmployeeDeduction", _employeeDeductionTypeCollectionViaEmployeeDeduction)
			toReturn.Add("EmployeePurposeCollectionViaEmployeePaymentVoucher", _employeePurposeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("EmployeePurposeCollectionViaEmployeeReceiptVoucher", _employeePurposeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("EmployeeSalaryCollectionViaEmployeeSalaryDetail", _employeeSalaryCollectionViaEmployeeSalaryDetail)
			toReturn.Add("PaymentTypeCollectionViaEmployeeSalaryDetail", _paymentTypeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("PaymentTypeCollectionViaEmployeeReceiptVoucher", _paymentTypeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("PaymentTypeCollectionViaEmployeePaymentVoucher", _paymentTypeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("WarehouseCollectionViaCustomerSale", _warehouseCollectionViaCustomerSale)
			toReturn.Add("WarehouseCollectionViaCustomerAssetSale", _warehouseCollectionViaCustomerAssetSale)
			toReturn.Add("WarehouseCollectionViaCustomerQuotation", _warehouseCollectionViaCustomerQuotation)
			Return toReturn
		End Function


		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassFetch(ByVal strEmployeeId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' Unlike InitClassEmpty, members are initialised before the fields are created.
			OnInitializing()
			Me.Validator = validator
			Me.InitClassMembers()
			' Fields must exist before Fetch, which loads the row's values into them.
			Me.Fields = CreateFields()

			' obtain the entity's data from the persistent medium. 
			' this doesn't check whether the data is fetched in the prefetch path which was completed already. 
			Dim success As Boolean = Fetch(strEmployeeId, prefetchPathToUse, Nothing, Nothing)
			' Example: no row exists for strEmployeeId, so success is False and IsNew becomes
			' True. A later save then inserts a new employee instead of updating one.
			Me.IsNew = Not success

			OnInitialized()
		End Sub

	End Class
End Namespace
