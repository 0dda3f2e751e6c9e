' Implements the persistence and setup half of the payment-type entity base class: it builds the
' entity's field set, sends inserts and updates through a data-access object, and passes the
' entity's context on to its related collections. An entity is set up in one of two ways.
' InitClassEmpty prepares a new, unsaved row, and InitClassFetch loads a row by its integer key.
' Both run their work between the OnInitializing and OnInitialized hooks. The related-collection
' fields are state shared by AddInternalsToContext and GetRelatedData, which visit the same
' collections in the same order, so a new relation has to be added to both. InsertEntity and
' UpdateEntity use whatever Fields and Transaction the entity holds at the moment they are called.
Imports System.Data.SqlTypes
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'PaymentType'.<br/><br/>
	''' 
	''' </summary>
	Public MustInherit Partial Class PaymentTypeEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Copies this entity's ActiveContext onto each related collection it holds, both the
		''' direct ones and the "Via" ones, so that entities reached through any of them share this
		''' entity's context. Every collection field must already refer to an object when this runs;
		''' assigning ActiveContext through a field that is Nothing throws a NullReferenceException
		''' and leaves the later collections without the context.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
            ' The direct collections come first, in the same order as the first entries that
            ' GetRelatedData adds.
            Me._bankDepositDetail.ActiveContext = Me.ActiveContext
            Me._customerPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._customerReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._employeePaymentVoucher.ActiveContext = Me.ActiveContext
            Me._employeeReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._employeeSalaryDetail.ActiveContext = Me.ActiveContext
            Me._miscellaneousPayment.ActiveContext = Me.ActiveContext
            Me._miscellaneousRevenue.ActiveContext = Me.ActiveContext
            Me._pospaymentDetail.ActiveContext = Me.ActiveContext
            Me._vendorPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._vendorReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._withdrawal.ActiveContext = Me.ActiveContext
            ' From here on the collections are named "...Via..." after an intermediate entity;
            ' they get exactly the same context value as the direct collections above.
            Me._accountChequeCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
            Me._accountChequeCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._accountChequeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
            Me._accountChequeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
            Me._accountChequeCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._accountChequeCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
            Me._bankCollectionViaVendorReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._bankCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._bankCollectionViaMiscellaneousRevenue.ActiveContext = Me.ActiveContext
            Me._bankCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._bankCollectionViaCustomerReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._bankAccountCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
            Me._bankAccountCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
            Me._bankAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._bankAccountCollectionViaMiscellaneousRevenue.ActiveContext = Me.ActiveContext
            Me._bankAccountCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._bankAccountCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
            Me._bankAccountCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
            Me._bankAccountCollectionViaCustomerReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._bankAccountCollectionViaVendorReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._bankAccountCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._bankDepositCollectionViaBankDepositDetail.ActiveContext = Me.ActiveContext
            Me._cashAccountCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
            Me._cashAccountCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._cashAccountCollectionViaVendorReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._cashAccountCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
            Me._cashAccountCollectionViaMiscellaneousRevenue.ActiveContext = Me.ActiveContext
            Me._cashAccountCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
            Me._cashAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._cashAccountCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
            Me._cashAccountCollectionViaCustomerReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._cashAccountCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._currencyCollectionViaCustomerReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._currencyCollectionViaMiscellaneousRevenue.ActiveContext = Me.ActiveContext
            Me._currencyCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._currencyCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._currencyCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
            Me._currencyCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
            Me._currencyCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
            Me._customerCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._customerCollectionViaCustomerReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._employeeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
            Me._employeeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
            Me._employeeCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._employeePurposeCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
            Me._employeePurposeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
            Me._employeeSalaryCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
            Me._payeeCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
            Me._payeeCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
            Me._posCollectionViaPospaymentDetail.ActiveContext = Me.ActiveContext
            Me._vendorCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
            Me._vendorCollectionViaVendorReceiptVoucher.ActiveContext = Me.ActiveContext
        End Sub

        ''' <summary>DB related action code wrapper.</summary>
		Protected Overrides Function InsertEntity() As Boolean
			' Creates a DAO and casts it to PaymentTypeDAO, which throws an InvalidCastException
			' if CreateDAOInstance returns any other type. It then passes the current Fields and
			' Transaction to AddNew and returns AddNew's Boolean unchanged as the insert result.
			Return CType(CreateDAOInstance(), PaymentTypeDAO).AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>DB related action code wrapper.</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			' Same steps as InsertEntity, but it calls UpdateExisting instead of AddNew, again
			' passing the current Fields and Transaction and returning the DAO's Boolean as is.
			Return CType(CreateDAOInstance(), PaymentTypeDAO).UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>
		''' Overload that also gives updateRestriction to UpdateExisting as an extra predicate. The
		''' fields and transaction arguments match the parameterless UpdateEntity, so the only
		''' difference between the two is the predicate.
		''' </summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Return CType(CreateDAOInstance(), PaymentTypeDAO).UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function


		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
            ' Raised first, before this method sets fields, IsNew, the validator or the members.
            Me.OnInitializing()
            ' On this path the field set is created before InitClassMembers runs, which is the
            ' reverse of InitClassFetch.
            Me.Fields = Me.CreateFields()
			' Marks the entity as a row not yet stored, with no fetch attempted. In InitClassFetch
			' the same flag depends on the fetch result instead.
			Me.IsNew = True

			' The caller's validator is stored unchanged before the members are set up.
			Me.Validator = validatorToUse
			' Runs after Fields exists here, but before CreateFields in InitClassFetch. Any code
			' in InitClassMembers that reads Fields therefore sees different state on the two
			' paths.
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START CustomInitClassEmpty 
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.OnInitialized()
		End Sub

		''' <summary>Creates a new IEntityFields object with the structure of this entity</summary>
		''' <returns>Ready to use IEntityFields object</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			' Asks the factory for a field set shaped for EntityType.PaymentTypeEntity. Both init
			' paths assign the result straight to Fields, replacing whatever was there.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Passes the caller's isolation level and name unchanged to a new Transaction.
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new ITypeDefaultValue instance suitable for the projections used with this type.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			' Each call returns a new TypeDefaultValue, which supplies the default values used
			' when this type is projected.
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gathers all internal used entity collections which have all (direct) references to this instance</summary>
		''' <returns>Dictionary with per collectionname the related entity collection and relation type</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
            ' Builds a new dictionary on each call. Each key is the relation name, and each value
            ' is the collection typed as Object, so callers have to cast a value back to its
            ' collection type before using it.
            Dim toReturn As New System.Collections.Generic.Dictionary(Of String, Object)()
            ' Keys must stay unique, because Dictionary.Add throws an ArgumentException on a
            ' repeated key and the whole method would then fail. A collection field that is
            ' Nothing is simply stored as a Nothing value.
            toReturn.Add("BankDepositDetail", CType(Me._bankDepositDetail, Object))
            toReturn.Add("CustomerPaymentVoucher", CType(Me._customerPaymentVoucher, Object))
            toReturn.Add("CustomerReceiptVoucher", CType(Me._customerReceiptVoucher, Object))
            toReturn.Add("EmployeePaymentVoucher", CType(Me._employeePaymentVoucher, Object))
            toReturn.Add("EmployeeReceiptVoucher", CType(Me._employeeReceiptVoucher, Object))
            toReturn.Add("EmployeeSalaryDetail", CType(Me._employeeSalaryDetail, Object))
            toReturn.Add("MiscellaneousPayment", CType(Me._miscellaneousPayment, Object))
            toReturn.Add("MiscellaneousRevenue", CType(Me._miscellaneousRevenue, Object))
            toReturn.Add("PospaymentDetail", CType(Me._pospaymentDetail, Object))
            toReturn.Add("VendorPaymentVoucher", CType(Me._vendorPaymentVoucher, Object))
            toReturn.Add("VendorReceiptVoucher", CType(Me._vendorReceiptVoucher, Object))
            toReturn.Add("Withdrawal", CType(Me._withdrawal, Object))
            ' The "Via" entries follow the direct ones in the same order that
            ' AddInternalsToContext uses, so the two lists can be compared line by line when a
            ' relation is added or removed.
            toReturn.Add("AccountChequeCollectionViaWithdrawal", CType(Me._accountChequeCollectionViaWithdrawal, Object))
            toReturn.Add("AccountChequeCollectionViaVendorPaymentVoucher", CType(Me._accountChequeCollectionViaVendorPaymentVoucher, Object))
            toReturn.Add("AccountChequeCollectionViaEmployeePaymentVoucher", CType(Me._accountChequeCollectionViaEmployeePaymentVoucher, Object))
            toReturn.Add("AccountChequeCollectionViaEmployeeSalaryDetail", CType(Me._accountChequeCollectionViaEmployeeSalaryDetail, Object))
            toReturn.Add("AccountChequeCollectionViaCustomerPaymentVoucher", CType(Me._accountChequeCollectionViaCustomerPaymentVoucher, Object))
            toReturn.Add("AccountChequeCollectionViaMiscellaneousPayment", CType(Me._accountChequeCollectionViaMiscellaneousPayment, Object))
            toReturn.Add("BankCollectionViaVendorReceiptVoucher", CType(Me._bankCollectionViaVendorReceiptVoucher, Object))
            toReturn.Add("BankCollectionViaEmployeeReceiptVoucher", CType(Me._bankCollectionViaEmployeeReceiptVoucher, Object))
            toReturn.Add("BankCollectionViaMiscellaneousRevenue", CType(Me._bankCollectionViaMiscellaneousRevenue, Object))
            toReturn.Add("BankCollectionViaVendorPaymentVoucher", CType(Me._bankCollectionViaVendorPaymentVoucher, Object))
            toReturn.Add("BankCollectionViaCustomerReceiptVoucher", CType(Me._bankCollectionViaCustomerReceiptVoucher, Object))
            toReturn.Add("BankAccountCollectionViaMiscellaneousPayment", CType(Me._bankAccountCollectionViaMiscellaneousPayment, Object))
            toReturn.Add("BankAccountCollectionViaWithdrawal", CType(Me._bankAccountCollectionViaWithdrawal, Object))
            toReturn.Add("BankAccountCollectionViaEmployeeReceiptVoucher", CType(Me._bankAccountCollectionViaEmployeeReceiptVoucher, Object))
            toReturn.Add("BankAccountCollectionViaMiscellaneousRevenue", CType(Me._bankAccountCollectionViaMiscellaneousRevenue, Object))
            toReturn.Add("BankAccountCollectionViaCustomerPaymentVoucher", CType(Me._bankAccountCollectionViaCustomerPaymentVoucher, Object))
            toReturn.Add("BankAccountCollectionViaEmployeePaymentVoucher", CType(Me._bankAccountCollectionViaEmployeePaymentVoucher, Object))
            toReturn.Add("BankAccountCollectionViaEmployeeSalaryDetail", CType(Me._bankAccountCollectionViaEmployeeSalaryDetail, Object))
            toReturn.Add("BankAccountCollectionViaCustomerReceiptVoucher", CType(Me._bankAccountCollectionViaCustomerReceiptVoucher, Object))
            toReturn.Add("BankAccountCollectionViaVendorReceiptVoucher", CType(Me._bankAccountCollectionViaVendorReceiptVoucher, Object))
            toReturn.Add("BankAccountCollectionViaVendorPaymentVoucher", CType(Me._bankAccountCollectionViaVendorPaymentVoucher, Object))
            toReturn.Add("BankDepositCollectionViaBankDepositDetail", CType(Me._bankDepositCollectionViaBankDepositDetail, Object))
            toReturn.Add("CashAccountCollectionViaWithdrawal", CType(Me._cashAccountCollectionViaWithdrawal, Object))
            toReturn.Add("CashAccountCollectionViaVendorPaymentVoucher", CType(Me._cashAccountCollectionViaVendorPaymentVoucher, Object))
            toReturn.Add("CashAccountCollectionViaVendorReceiptVoucher", CType(Me._cashAccountCollectionViaVendorReceiptVoucher, Object))
            toReturn.Add("CashAccountCollectionViaMiscellaneousPayment", CType(Me._cashAccountCollectionViaMiscellaneousPayment, Object))
            toReturn.Add("CashAccountCollectionViaMiscellaneousRevenue", CType(Me._cashAccountCollectionViaMiscellaneousRevenue, Object))
            toReturn.Add("CashAccountCollectionViaEmployeeSalaryDetail", CType(Me._cashAccountCollectionViaEmployeeSalaryDetail, Object))
            toReturn.Add("CashAccountCollectionViaEmployeeReceiptVoucher", CType(Me._cashAccountCollectionViaEmployeeReceiptVoucher, Object))
            toReturn.Add("CashAccountCollectionViaEmployeePaymentVoucher", CType(Me._cashAccountCollectionViaEmployeePaymentVoucher, Object))
            toReturn.Add("CashAccountCollectionViaCustomerReceiptVoucher", CType(Me._cashAccountCollectionViaCustomerReceiptVoucher, Object))
            toReturn.Add("CashAccountCollectionViaCustomerPaymentVoucher", CType(Me._cashAccountCollectionViaCustomerPaymentVoucher, Object))
            toReturn.Add("CurrencyCollectionViaCustomerReceiptVoucher", CType(Me._currencyCollectionViaCustomerReceiptVoucher, Object))
            toReturn.Add("CurrencyCollectionViaMiscellaneousRevenue", CType(Me._currencyCollectionViaMiscellaneousRevenue, Object))
            toReturn.Add("CurrencyCollectionViaEmployeeReceiptVoucher", CType(Me._currencyCollectionViaEmployeeReceiptVoucher, Object))
            toReturn.Add("CurrencyCollectionViaCustomerPaymentVoucher", CType(Me._currencyCollectionViaCustomerPaymentVoucher, Object))
            toReturn.Add("CurrencyCollectionViaEmployeeSalaryDetail", CType(Me._currencyCollectionViaEmployeeSalaryDetail, Object))
            toReturn.Add("CurrencyCollectionViaEmployeePaymentVoucher", CType(Me._currencyCollectionViaEmployeePaymentVoucher, Object))
            toReturn.Add("CurrencyCollectionViaMiscellaneousPayment", CType(Me._currencyCollectionViaMiscellaneousPayment, Object))
            toReturn.Add("CustomerCollectionViaCustomerPaymentVoucher", CType(Me._customerCollectionViaCustomerPaymentVoucher, Object))
            toReturn.Add("CustomerCollectionViaCustomerReceiptVoucher", CType(Me._customerCollectionViaCustomerReceiptVoucher, Object))
            toReturn.Add("EmployeeCollectionViaEmployeeSalaryDetail", CType(Me._employeeCollectionViaEmployeeSalaryDetail, Object))
            toReturn.Add("EmployeeCollectionViaEmployeePaymentVoucher", CType(Me._employeeCollectionViaEmployeePaymentVoucher, Object))
            toReturn.Add("EmployeeCollectionViaEmployeeReceiptVoucher", CType(Me._employeeCollectionViaEmployeeReceiptVoucher, Object))
            toReturn.Add("EmployeePurposeCollectionViaEmployeeReceiptVoucher", CType(Me._employeePurposeCollectionViaEmployeeReceiptVoucher, Object))
            toReturn.Add("EmployeePurposeCollectionViaEmployeePaymentVoucher", CType(Me._employeePurposeCollectionViaEmployeePaymentVoucher, Object))
            toReturn.Add("EmployeeSalaryCollectionViaEmployeeSalaryDetail", CType(Me._employeeSalaryCollectionViaEmployeeSalaryDetail, Object))
            toReturn.Add("PayeeCollectionViaMiscellaneousPayment", CType(Me._payeeCollectionViaMiscellaneousPayment, Object))
            toReturn.Add("PayeeCollectionViaWithdrawal", CType(Me._payeeCollectionViaWithdrawal, Object))
            toReturn.Add("PosCollectionViaPospaymentDetail", CType(Me._posCollectionViaPospaymentDetail, Object))
            toReturn.Add("VendorCollectionViaVendorPaymentVoucher", CType(Me._vendorCollectionViaVendorPaymentVoucher, Object))
            toReturn.Add("VendorCollectionViaVendorReceiptVoucher", CType(Me._vendorCollectionViaVendorReceiptVoucher, Object))
            ' The values are the entity's own collection references, not copies. Changes made
            ' through the returned dictionary's values therefore affect this entity's collections.
            Return toReturn
        End Function


#Region "Custom Entity code section"

#End Region


		''' <summary>Initializes the class with the passed in ID value</summary>
		Protected Overridable Sub InitClassFetch(ByVal intPaymentTypeId As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' Fetch path: it starts with the same hook as InitClassEmpty, but the steps after it
			' run in a different order.
			Me.OnInitializing()

			' The validator is set before members and fields, as in InitClassEmpty.
			Me.Validator = validator

			' On this path members are set up before Fields is created, which is the reverse of
			' InitClassEmpty.
			InitClassMembers()

			' Fields has to be in place before the Fetch call below, because that call receives
			' only the key and the prefetch path, not a field set.
			Me.Fields = CreateFields()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim wasSuccessful As Boolean = Fetch(intPaymentTypeId, prefetchPathToUse, Nothing, Nothing)
			' Inverts the fetch result. For example, if Fetch with key 7 returns True, IsNew
			' becomes False and the entity counts as an existing row. If it returns False, IsNew
			' stays True, so the entity is treated as unsaved even though a key was given.
			Me.IsNew = Not wasSuccessful

            ' Raised whether or not the fetch succeeded, so handlers need to check IsNew to learn
            ' whether a row was loaded.
            Me.OnInitialized()
		End Sub

	End Class
End Namespace
