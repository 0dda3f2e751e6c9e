' Supplies the context wiring, persistence calls, initialization and related-data lookup for the
' cash-account entity on top of the LLBLGen Pro runtime. AddInternalsToContext copies the entity's
' ActiveContext onto each related collection field it lists, and onto the single related account
' when one is present. InsertEntity and both UpdateEntity overloads get a DAO from
' CreateDAOInstance, treat it as a CashAccountDAO, and pass it the entity's Fields and
' Transaction, returning the DAO's Boolean result. InitClassEmpty and InitClassFetch both bracket
' their work between OnInitializing and OnInitialized and take their field set from CreateFields.
' The fetch path derives IsNew from whether the fetch succeeded. GetRelatedData exposes the same
' related members under string keys.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	
	Public MustInherit Partial Class CashAccountEntityBase 
		Inherits CommonEntityBase

#Region "Contained Partial Methods"
#End Region 
	
#Region "Class Member Declarations"
#End Region

#Region "AddToContext/RemoveFromContext code"
		''' <summary>
		''' Adds the internals of this entity into the context, however, we'll exclude the FK fields from being added to the context
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			' Each collection field is dereferenced here with no Nothing check, so every one of
			' them must already be non-null when this runs or a NullReferenceException stops the
			' wiring partway. Only the single Account reference at the end is guarded.
			_bankDepositCash.ActiveContext = Me.ActiveContext
			_customerAssetSale.ActiveContext = Me.ActiveContext
			_customerPaymentVoucher.ActiveContext = Me.ActiveContext
			_customerReceiptVoucher.ActiveContext = Me.ActiveContext
			_customerSale.ActiveContext = Me.ActiveContext
			_customerServiceSale.ActiveContext = Me.ActiveContext
			_employeePaymentVoucher.ActiveContext = Me.ActiveContext
			_employeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_employeeSalaryDetail.ActiveContext = Me.ActiveContext
			_miscellaneousPayment.ActiveContext = Me.ActiveContext
			_miscellaneousRevenue.ActiveContext = Me.ActiveContext
			_vendorPaymentVoucher.ActiveContext = Me.ActiveContext
			_vendorReceiptVoucher.ActiveContext = Me.ActiveContext
			_withdrawal.ActiveContext = Me.ActiveContext
			' The collections named with "Via" are wired exactly like the direct ones above. Each
			' assignment only copies Me.ActiveContext, so the order of these lines does not
			' matter. A new collection field added to the class needs its own line here to join
			' the context.
			_accountChequeCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			_accountChequeCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
			_accountChequeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_accountChequeCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			_accountChequeCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
			_accountChequeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_bankCollectionViaMiscellaneousRevenue.ActiveContext = Me.ActiveContext
			_bankCollectionViaCustomerReceiptVoucher.ActiveContext = Me.ActiveContext
			_bankCollectionViaVendorReceiptVoucher.ActiveContext = Me.ActiveContext
			_bankCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
			_bankCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaBankDepositCash.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaMiscellaneousRevenue.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaVendorReceiptVoucher.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaCustomerReceiptVoucher.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
			_bankAccountCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
			_currencyCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_currencyCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
			_currencyCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			_currencyCollectionViaBankDepositCash.ActiveContext = Me.ActiveContext
			_currencyCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_currencyCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_currencyCollectionViaMiscellaneousRevenue.ActiveContext = Me.ActiveContext
			_currencyCollectionViaCustomerReceiptVoucher.ActiveContext = Me.ActiveContext
			_customerCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
			_customerCollectionViaCustomerAssetSale.ActiveContext = Me.ActiveContext
			_customerCollectionViaCustomerSale.ActiveContext = Me.ActiveContext
			_customerCollectionViaCustomerReceiptVoucher.ActiveContext = Me.ActiveContext
			_customerCollectionViaCustomerServiceSale.ActiveContext = Me.ActiveContext
			_employeeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_employeeCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_employeeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_employeeCollectionViaCustomerSale.ActiveContext = Me.ActiveContext
			_employeeCollectionViaCustomerServiceSale.ActiveContext = Me.ActiveContext
			_employeeCollectionViaCustomerAssetSale.ActiveContext = Me.ActiveContext
			_employeePurposeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_employeePurposeCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_employeeSalaryCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_payeeCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			_payeeCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaCustomerReceiptVoucher.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaVendorReceiptVoucher.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaMiscellaneousRevenue.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
			_paymentTypeCollectionViaEmployeeReceiptVoucher.ActiveContext = Me.ActiveContext
			_vendorCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
			_vendorCollectionViaVendorReceiptVoucher.ActiveContext = Me.ActiveContext
			_warehouseCollectionViaCustomerSale.ActiveContext = Me.ActiveContext
			_warehouseCollectionViaCustomerAssetSale.ActiveContext = Me.ActiveContext
			' _account holds one referenced entity rather than a collection and can be Nothing
			' when no account has been set or loaded. The check skips it in that case, and the
			' method then ends with the context set on the collections only.
			If Not (_account Is Nothing) Then
				_account.ActiveContext = Me.ActiveContext
			End If
		End Sub
#End Region
		
	
#Region "Custom Properties"
#End Region 
	
#Region "Entity InsertUpdateDelete Actions"
		''' <summary>
		''' Saves the Create/Modify/Delete actions for this instance to the datasource.
		''' </summary>
		Protected Overrides Function InsertEntity() As Boolean
			' CreateDAOInstance is typed as DaoBase. The DirectCast assumes the instance is a
			' CashAccountDAO and throws InvalidCastException if it is any other type. AddNew
			' receives this entity's live Fields and its current Transaction, and its Boolean is
			' returned unchanged as the insert's outcome.
			Dim dao As DaoBase = CreateDAOInstance()
			Return DirectCast(dao, CashAccountDAO).AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>
		''' Saves the Create/Modify/Delete actions for this instance to the datasource.
		''' </summary>
		Protected Overrides Function UpdateEntity() As Boolean
			' Follows the same cast-and-delegate pattern as InsertEntity. It differs from the
			' overload below only in passing no restriction predicate to UpdateExisting.
			Dim dao As DaoBase = CreateDAOInstance()
			Return DirectCast(dao, CashAccountDAO).UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>
		''' Updates in the persistent storage the entity which is targeted by the filter. The fields which should be updated and the values to update them with are
		''' specified in the Field collection inside this dao, and should be put in the fields collection of the dao before calling this method.
		''' </summary>
		''' <param name="updateRestriction">The restriction to apply to the update query.</param>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			' CType performs the same class-to-subclass conversion as the DirectCast in the two
			' methods above, failing the same way for a DAO of another type. updateRestriction is
			' handed through untouched, so whatever filter the caller built is applied by the DAO
			' in addition to the Fields it receives.
			Dim dao As CashAccountDAO = CType(CreateDAOInstance(), CashAccountDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

#End Region
    
#Region "Custom Entity Methods"
#End Region
	
#Region "Related Entity base class override methods"


#End Region
	

#Region "Class Property Declarations"
#End Region 'Class Property Declarations
		
#Region "Custom Methods"
		''' <summary> Initializes the class members for a new Entity</summary>
		Protected Overridable Sub InitClassEmpty(validatorToUse As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			' OnInitializing runs before this method assigns Fields or Validator. Code attached to
			' it therefore sees the entity before its new field set exists.
			OnInitializing
			Me.Fields = CreateFields()
			' Marking the entity as new makes a later save take the insert path (InsertEntity)
			' rather than an update. This differs from InitClassFetch, where IsNew depends on the
			' fetch result.
			Me.IsNew = True

			' The validator is stored as given. A Nothing argument leaves the entity with no
			' validator.
			Me.Validator = validatorToUse

			' In this path InitClassMembers runs after Fields and Validator are set, but
			' InitClassFetch calls it before CreateFields. Code in InitClassMembers must therefore
			' not rely on Fields being the new set.
			InitClassMembers
				
			' OnInitialized comes last, after fields, flags, validator and members are all in
			' place.
			OnInitialized
		End Sub

#End Region
		
#Region "Custom EntityFields Factory method"
		''' <summary> Creates a new Fields object.</summary>
		''' <returns>Valid IEntityFields instance</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			' EntityType.CashAccountEntity selects which field definitions the factory builds.
			' Both init paths call this overridable method, so an override changes the field set
			' for new and fetched entities alike.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
		End Function
#End Region

#Region "Custom CreateTransaction override"
		''' <summary> 	Creates a new Transaction object. Used by the TransactionMgr class. </summary>
		''' <param name="levelOfIsolation">The IsolationLevel Enum value to define the Transaction object's isolation level.</param>
		''' <param name="name">The name of the transaction.</param>
		''' <returns>The requested Transaction object.</returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			' The type is fully qualified so the project's own helper Transaction class is
			' constructed rather than any other Transaction type in scope. The isolation level and
			' name pass through unchanged.
			Return  New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function
#End Region

#Region "Custom TypeDefault methods"
		''' <summary>Creates a new ITypeDefaultValue implementing object which is used during the call of the constructor to set the default values for the fields of the entity. Default values are defined in a project
		''' or solution wide TypeDefaults file.</summary>
		''' <returns>Valid ITypeDefaultValue implementing active object.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			' A new provider object is returned on every call rather than a shared one.
			Return New TypeDefaultValue()
		End Function
#End Region

#Region "Custom Entity GetRelatedData Override"

		''' <summary>
		''' Gets all related data objects (by name) which are directly related to this entity.
		''' </summary>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			' Dictionary.Add throws ArgumentException on a duplicate key, so each key string below
			' must stay unique. Each key is the field name with its underscore dropped and its
			' first letter upper-cased; for example, "Account" maps to _account.
			Dim toReturn As New System.Collections.Generic.Dictionary(Of String, Object)()
			' Unlike AddInternalsToContext, there is no Nothing check here. An unset account is
			' still added, with a value of Nothing.
			toReturn.Add("Account", _account)
			toReturn.Add("BankDepositCash", _bankDepositCash)
			toReturn.Add("CustomerAssetSale", _customerAssetSale)
			toReturn.Add("CustomerPaymentVoucher", _customerPaymentVoucher)
			toReturn.Add("CustomerReceiptVoucher", _customerReceiptVoucher)
			toReturn.Add("CustomerSale", _customerSale)
			toReturn.Add("CustomerServiceSale", _customerServiceSale)
			toReturn.Add("EmployeePaymentVoucher", _employeePaymentVoucher)
			toReturn.Add("EmployeeReceiptVoucher", _employeeReceiptVoucher)
			toReturn.Add("EmployeeSalaryDetail", _employeeSalaryDetail)
			toReturn.Add("MiscellaneousPayment", _miscellaneousPayment)
			toReturn.Add("MiscellaneousRevenue", _miscellaneousRevenue)
			toReturn.Add("VendorPaymentVoucher", _vendorPaymentVoucher)
			toReturn.Add("VendorReceiptVoucher", _vendorReceiptVoucher)
			toReturn.Add("Withdrawal", _withdrawal)
			' The entries follow the same order and membership as the assignments in
			' AddInternalsToContext, with Account moved to the front. A relation added to the
			' class should be added in both places.
			toReturn.Add("AccountChequeCollectionViaWithdrawal", _accountChequeCollectionViaWithdrawal)
			toReturn.Add("AccountChequeCollectionViaCustomerPaymentVoucher", _accountChequeCollectionViaCustomerPaymentVoucher)
			toReturn.Add("AccountChequeCollectionViaEmployeePaymentVoucher", _accountChequeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("AccountChequeCollectionViaMiscellaneousPayment", _accountChequeCollectionViaMiscellaneousPayment)
			toReturn.Add("AccountChequeCollectionViaVendorPaymentVoucher", _accountChequeCollectionViaVendorPaymentVoucher)
			toReturn.Add("AccountChequeCollectionViaEmployeeSalaryDetail", _accountChequeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("BankCollectionViaMiscellaneousRevenue", _bankCollectionViaMiscellaneousRevenue)
			toReturn.Add("BankCollectionViaCustomerReceiptVoucher", _bankCollectionViaCustomerReceiptVoucher)
			toReturn.Add("BankCollectionViaVendorReceiptVoucher", _bankCollectionViaVendorReceiptVoucher)
			toReturn.Add("BankCollectionViaVendorPaymentVoucher", _bankCollectionViaVendorPaymentVoucher)
			toReturn.Add("BankCollectionViaEmployeeReceiptVoucher", _bankCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("BankAccountCollectionViaEmployeeSalaryDetail", _bankAccountCollectionViaEmployeeSalaryDetail)
			toReturn.Add("BankAccountCollectionViaBankDepositCash", _bankAccountCollectionViaBankDepositCash)
			toReturn.Add("BankAccountCollectionViaMiscellaneousPayment", _bankAccountCollectionViaMiscellaneousPayment)
			toReturn.Add("BankAccountCollectionViaEmployeeReceiptVoucher", _bankAccountCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("BankAccountCollectionViaMiscellaneousRevenue", _bankAccountCollectionViaMiscellaneousRevenue)
			toReturn.Add("BankAccountCollectionViaEmployeePaymentVoucher", _bankAccountCollectionViaEmployeePaymentVoucher)
			toReturn.Add("BankAccountCollectionViaVendorReceiptVoucher", _bankAccountCollectionViaVendorReceiptVoucher)
			toReturn.Add("BankAccountCollectionViaCustomerReceiptVoucher", _bankAccountCollectionViaCustomerReceiptVoucher)
			toReturn.Add("BankAccountCollectionViaWithdrawal", _bankAccountCollectionViaWithdrawal)
			toReturn.Add("BankAccountCollectionViaCustomerPaymentVoucher", _bankAccountCollectionViaCustomerPaymentVoucher)
			toReturn.Add("BankAccountCollectionViaVendorPaymentVoucher", _bankAccountCollectionViaVendorPaymentVoucher)
			toReturn.Add("CurrencyCollectionViaEmployeeReceiptVoucher", _currencyCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("CurrencyCollectionViaCustomerPaymentVoucher", _currencyCollectionViaCustomerPaymentVoucher)
			toReturn.Add("CurrencyCollectionViaMiscellaneousPayment", _currencyCollectionViaMiscellaneousPayment)
			toReturn.Add("CurrencyCollectionViaBankDepositCash", _currencyCollectionViaBankDepositCash)
			toReturn.Add("CurrencyCollectionViaEmployeeSalaryDetail", _currencyCollectionViaEmployeeSalaryDetail)
			toReturn.Add("CurrencyCollectionViaEmployeePaymentVoucher", _currencyCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CurrencyCollectionViaMiscellaneousRevenue", _currencyCollectionViaMiscellaneousRevenue)
			toReturn.Add("CurrencyCollectionViaCustomerReceiptVoucher", _currencyCollectionViaCustomerReceiptVoucher)
			toReturn.Add("CustomerCollectionViaCustomerPaymentVoucher", _customerCollectionViaCustomerPaymentVoucher)
			toReturn.Add("CustomerCollectionViaCustomerAssetSale", _customerCollectionViaCustomerAssetSale)
			toReturn.Add("CustomerCollectionViaCustomerSale", _customerCollectionViaCustomerSale)
			toReturn.Add("CustomerCollectionViaCustomerReceiptVoucher", _customerCollectionViaCustomerReceiptVoucher)
			toReturn.Add("CustomerCollectionViaCustomerServiceSale", _customerCollectionViaCustomerServiceSale)
			toReturn.Add("EmployeeCollectionViaEmployeeSalaryDetail", _employeeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("EmployeeCollectionViaEmployeeReceiptVoucher", _employeeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("EmployeeCollectionViaEmployeePaymentVoucher", _employeeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("EmployeeCollectionViaCustomerSale", _employeeCollectionViaCustomerSale)
			toReturn.Add("EmployeeCollectionViaCustomerServiceSale", _employeeCollectionViaCustomerServiceSale)
			toReturn.Add("EmployeeCollectionViaCustomerAssetSale", _employeeCollectionViaCustomerAssetSale)
			toReturn.Add("EmployeePurposeCollectionViaEmployeePaymentVoucher", _employeePurposeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("EmployeePurposeCollectionViaEmployeeReceiptVoucher", _employeePurposeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("EmployeeSalaryCollectionViaEmployeeSalaryDetail", _employeeSalaryCollectionViaEmployeeSalaryDetail)
			toReturn.Add("PayeeCollectionViaMiscellaneousPayment", _payeeCollectionViaMiscellaneousPayment)
			toReturn.Add("PayeeCollectionViaWithdrawal", _payeeCollectionViaWithdrawal)
			toReturn.Add("PaymentTypeCollectionViaCustomerReceiptVoucher", _paymentTypeCollectionViaCustomerReceiptVoucher)
			toReturn.Add("PaymentTypeCollectionViaWithdrawal", _paymentTypeCollectionViaWithdrawal)
			toReturn.Add("PaymentTypeCollectionViaCustomerPaymentVoucher", _paymentTypeCollectionViaCustomerPaymentVoucher)
			toReturn.Add("PaymentTypeCollectionViaVendorReceiptVoucher", _paymentTypeCollectionViaVendorReceiptVoucher)
			toReturn.Add("PaymentTypeCollectionViaEmployeeSalaryDetail", _paymentTypeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("PaymentTypeCollectionViaMiscellaneousRevenue", _paymentTypeCollectionViaMiscellaneousRevenue)
			toReturn.Add("PaymentTypeCollectionViaEmployeePaymentVoucher", _paymentTypeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("PaymentTypeCollectionViaMiscellaneousPayment", _paymentTypeCollectionViaMiscellaneousPayment)
			toReturn.Add("PaymentTypeCollectionViaVendorPaymentVoucher", _paymentTypeCollectionViaVendorPaymentVoucher)
			toReturn.Add("PaymentTypeCollectionViaEmployeeReceiptVoucher", _paymentTypeCollectionViaEmployeeReceiptVoucher)
			toReturn.Add("VendorCollectionViaVendorPaymentVoucher", _vendorCollectionViaVendorPaymentVoucher)
			toReturn.Add("VendorCollectionViaVendorReceiptVoucher", _vendorCollectionViaVendorReceiptVoucher)
			toReturn.Add("WarehouseCollectionViaCustomerSale", _warehouseCollectionViaCustomerSale)
			toReturn.Add("WarehouseCollectionViaCustomerAssetSale", _warehouseCollectionViaCustomerAssetSale)

			' A fresh dictionary is built on every call, so adding or removing keys in the
			' returned dictionary has no effect on the entity's own fields.
			Return toReturn
		End Function

#End Region
		
#Region "Base Class Method Overrides"

#Region "ISerializable Members"	
#End Region 'ISerializable Members

		''' <summary>
		''' Initializes the class and fetches the entity with the primary key specified.
		''' </summary>
		''' <param name="strCashAccountId">PK value for CashAccount which data should be fetched into this CashAccount object</param>
		''' <param name="validator">The validator object for this CashAccountEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(strCashAccountId As String, validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' The order here differs from InitClassEmpty: members are initialized before
			' CreateFields runs, and IsNew is set only after the fetch.
			OnInitializing
			Me.Validator = validator
			Me.InitClassMembers

			' A fresh field set must exist before Fetch, since the fetched values are loaded into
			' Me.Fields.
			Me.Fields = CreateFields()
			' Fetch the fields from the database.
			Dim wasSuccesful As Boolean = Fetch(strCashAccountId, prefetchPathToUse, Nothing, Nothing)
			' IsNew is the negation of the fetch result. If a row for strCashAccountId is fetched,
			' wasSuccesful is True and IsNew becomes False, so a save updates. If nothing is
			' fetched, IsNew becomes True and a save would insert with whatever the fields then
			' hold.
			Me.IsNew = (Not wasSuccesful) 

			' OnInitialized runs whether or not the fetch succeeded. Code attached to it can check
			' IsNew to tell the two outcomes apart.
			OnInitialized
		End Sub

#End Region	'Base Class Method Overrides		
	
	End Class
End Namespace
