Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.DatabaseSpecific
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace EntityClasses
	Partial Public MustInherit Class BankEntityBase
		Inherits CommonEntityBase

		''<summary>
		''Initializes the class members
		''</summary>
		Private Sub InitClassMembers()
			' The direct one-to-many collections are tied to this bank under the related field
			' name "Bank". That lets entities added to them be associated with this bank.
			_bankAccount = New BankAccountCollection(New BankAccountEntityFactory())
			_bankAccount.SetContainingEntityInfo(Me, "Bank")
			' Both fetch flags start False. A new entity has loaded nothing yet and is not set to
			' reload on access.
			_alwaysFetchBankAccount = False
			_alreadyFetchedBankAccount = False
			_customerReceiptVoucher = New CustomerReceiptVoucherCollection(New CustomerReceiptVoucherEntityFactory())
			_customerReceiptVoucher.SetContainingEntityInfo(Me, "Bank")
			_alwaysFetchCustomerReceiptVoucher = False
			_alreadyFetchedCustomerReceiptVoucher = False
			_employeeReceiptVoucher = New EmployeeReceiptVoucherCollection(New EmployeeReceiptVoucherEntityFactory())
			_employeeReceiptVoucher.SetContainingEntityInfo(Me, "Bank")
			_alwaysFetchEmployeeReceiptVoucher = False
			_alreadyFetchedEmployeeReceiptVoucher = False
			_miscellaneousRevenue = New MiscellaneousRevenueCollection(New MiscellaneousRevenueEntityFactory())
			_miscellaneousRevenue.SetContainingEntityInfo(Me, "Bank")
			_alwaysFetchMiscellaneousRevenue = False
			_alreadyFetchedMiscellaneousRevenue = False
			_paymentVoucher = New PaymentVoucherCollection(New PaymentVoucherEntityFactory())
			_paymentVoucher.SetContainingEntityInfo(Me, "Bank")
			_alwaysFetchPaymentVoucher = False
			_alreadyFetchedPaymentVoucher = False
			_receiptVoucher = New ReceiptVoucherCollection(New ReceiptVoucherEntityFactory())
			_receiptVoucher.SetContainingEntityInfo(Me, "Bank")
			_alwaysFetchReceiptVoucher = False
			_alreadyFetchedReceiptVoucher = False
			_vendorPaymentVoucher = New VendorPaymentVoucherCollection(New VendorPaymentVoucherEntityFactory())
			_vendorPaymentVoucher.SetContainingEntityInfo(Me, "Bank")
			_alwaysFetchVendorPaymentVoucher = False
			_alreadyFetchedVendorPaymentVoucher = False
			_vendorReceiptVoucher = New VendorReceiptVoucherCollection(New VendorReceiptVoucherEntityFactory())
			_vendorReceiptVoucher.SetContainingEntityInfo(Me, "Bank")
			_alwaysFetchVendorReceiptVoucher = False
			_alreadyFetchedVendorReceiptVoucher = False
			' The collections reached through vouchers are not given a containing entity, unlike
			' the direct collections above. They only hold entities read across a voucher.
			_accountCollectionViaPaymentVoucher = New AccountCollection(New AccountEntityFactory())
			_alwaysFetchAccountCollectionViaPaymentVoucher = False
			_alreadyFetchedAccountCollectionViaPaymentVoucher = False
			_accountCollectionViaReceiptVoucher = New AccountCollection(New AccountEntityFactory())
			_alwaysFetchAccountCollectionViaReceiptVoucher = False
			_alreadyFetchedAccountCollectionViaReceiptVoucher = False
			_accountCollectionViaBankAccount = New AccountCollection(New AccountEntityFactory())
			_alwaysFetchAccountCollectionViaBankAccount = False
			_alreadyFetchedAccountCollectionViaBankAccount = False
			_accountChequeCollectionViaVendorPaymentVoucher = New AccountChequeCollection(New AccountChequeEntityFactory())
			_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = False
			' Bank accounts appear both as a direct collection and through several voucher types.
			' Each route has its own collection and its own flags, so loading one route does not
			' fill the others.
			_bankAccountCollectionViaCustomerReceiptVoucher = New BankAccountCollection(New BankAccountEntityFactory())
			_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = False
			_bankAccountCollectionViaMiscellaneousRevenue = New BankAccountCollection(New BankAccountEntityFactory())
			_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = False
			_bankAccountCollectionViaVendorPaymentVoucher = New BankAccountCollection(New BankAccountEntityFactory())
			_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = False
			_bankAccountCollectionViaVendorReceiptVoucher = New BankAccountCollection(New BankAccountEntityFactory())
			_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = False
			_bankAccountCollectionViaEmployeeReceiptVoucher = New BankAccountCollection(New BankAccountEntityFactory())
			_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = False
			_cashAccountCollectionViaEmployeeReceiptVoucher = New CashAccountCollection(New CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = False
			_cashAccountCollectionViaMiscellaneousRevenue = New CashAccountCollection(New CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = False
			_cashAccountCollectionViaVendorReceiptVoucher = New CashAccountCollection(New CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = False
			_cashAccountCollectionViaCustomerReceiptVoucher = New CashAccountCollection(New CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = False
			_cashAccountCollectionViaVendorPaymentVoucher = New CashAccountCollection(New CashAccountEntityFactory())
			_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = False
			_currencyCollectionViaReceiptVoucher = New CurrencyCollection(New CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaReceiptVoucher = False
			_alreadyFetchedCurrencyCollectionViaReceiptVoucher = False
			_currencyCollectionViaPaymentVoucher = New CurrencyCollection(New CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaPaymentVoucher = False
			_alreadyFetchedCurrencyCollectionViaPaymentVoucher = False
			_currencyCollectionViaEmployeeReceiptVoucher = New CurrencyCollection(New CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = False
			_currencyCollectionViaMiscellaneousRevenue = New CurrencyCollection(New CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = False
			_currencyCollectionViaCustomerReceiptVoucher = New CurrencyCollection(New CurrencyEntityFactory())
			_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = False
			_customerCollectionViaCustomerReceiptVoucher = New CustomerCollection(New CustomerEntityFactory())
			_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = False
			_employeeCollectionViaEmployeeReceiptVoucher = New EmployeeCollection(New EmployeeEntityFactory())
			_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = False
			_employeePurposeCollectionViaEmployeeReceiptVoucher = New EmployeePurposeCollection(New EmployeePurposeEntityFactory())
			_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = False
			_paymentTypeCollectionViaVendorReceiptVoucher = New PaymentTypeCollection(New PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = False
			_paymentTypeCollectionViaVendorPaymentVoucher = New PaymentTypeCollection(New PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = False
			_paymentTypeCollectionViaMiscellaneousRevenue = New PaymentTypeCollection(New PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = False
			_paymentTypeCollectionViaCustomerReceiptVoucher = New PaymentTypeCollection(New PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = False
			_paymentTypeCollectionViaEmployeeReceiptVoucher = New PaymentTypeCollection(New PaymentTypeEntityFactory())
			_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = False
			_vendorCollectionViaVendorReceiptVoucher = New VendorCollection(New VendorEntityFactory())
			_alwaysFetchVendorCollectionViaVendorReceiptVoucher = False
			_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = False
			_vendorCollectionViaVendorPaymentVoucher = New VendorCollection(New VendorEntityFactory())
			_alwaysFetchVendorCollectionViaVendorPaymentVoucher = False
			_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = False

			' Injection runs only after every collection and flag is set, so injected code sees
			' fully initialized members.
			PerformDependencyInjection()

			' This hook runs last, after injection, so overriding code can rely on every member
			' and injected dependency being in place.
			OnInitClassMembersComplete()
		End Sub

		''<summary>
		''Dictionary used to initialize custom properties usable in Queryspecs based on llblgen pro field mappings.
		''</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' This replaces both shared dictionaries. Running it again discards any custom
			' properties stored before.
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)
			' Each field gets its own dictionary, so custom properties added for one field never
			' show up on another. Add throws on a repeated key, so every field name here must be
			' unique.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrBankId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrBankNameEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrBankNameAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub

		''<summary>
		''Fetches the Entity based on the pk of this Entity.
		''</summary>
		Private Function Fetch(ByVal strBankId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

			Try
				OnFetch()

				' A new DAO is created for each fetch.
				Dim dao As IDao = Me.CreateDAOInstance()

				' Field index 3 is where the bank code is written before the fetch. It has to stay
				' the position of StrBankId, which is fourth in the field order listed in
				' SetupCustomPropertyHashtables. If the field order changes, the lookup key lands
				' in another column and the fetch matches the wrong rows or none. The forced write
				' sets the value directly instead of going through the property setter.
				Me.Fields(3).ForcedCurrentValueWrite(strBankId)

				' The fetch runs inside this entity's current Transaction, if it has one. The
				' prefetch path, context and field include/exclude list are passed through
				' unchanged, and each may be Nothing.
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing bank code does not throw. The state is then not Fetched, so the caller
				' gets False and has to check it.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' Because this sits in Finally, OnFetchComplete also runs when OnFetch or the DAO
				' call throws. The exception still reaches the caller after the hook has run.
				OnFetchComplete()
			End Try
		End Function

		''<summary>
		''Creates a new DAO instance so code which is in the base class can still use the proper DAO object.
		''</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Returns the bank-specific DAO, so code in the base class that calls
			' CreateDAOInstance works against bank records.
			Return DAOFactory.CreateBankDAO()
		End Function

		''<summary>
		''Creates a new instance of the factory related to this entity
		''</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' Returns the bank factory, so entities and collections created through the base class
			' are bank entities.
			Return New BankEntityFactory()
		End Function


#Region "Class Property Declarations"
		''<summary>
		''Gets a new instance of the RelationFactory class to work with related entities
		''</summary>
		Public Shared ReadOnly Property Relations() As BankRelations
			Get
				' A new relation factory is returned on each access. Relation objects taken from
				' it, like the ones aliased below, come from separate factory instances.
				Return New BankRelations()
			End Get
		End Property

		''<summary>
		''The custom properties for this entity type.
		''</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' This returns the shared dictionary itself, not a copy. Any change a caller makes
				' is seen by every bank entity.
				Return _customProperties
			End Get
		End Property

		''<summary>
		''Returns the prefetch path element based on a relation defined by the parameters, so it can be used to build sorting/grouping expressions
		''or fetch descriptions.
		''</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
			Get
				' Only the first relation for "BankAccount" is used. That name must match the
				' field name GetRelationsForField knows, or the lookup does not yield the
				' bank-to-account relation. The element describes a one-to-many fetch from the
				' bank to its accounts.
				Return New PrefetchPathElement(New BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), IEntityRelation), CInt(EntityType.BankEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''<summary>
		''Returns the prefetch path element based on a relation defined by the parameters, so it can be used to build sorting/grouping expressions
		''or fetch descriptions.
		''</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				' Built the same way as the bank account path. The relation name and the entity
				' type must both refer to CustomerReceiptVoucher.
				Return New PrefetchPathElement(New CustomerReceiptVoucherCollection(), CType(GetRelationsForField("CustomerReceiptVoucher")(0), IEntityRelation), CInt(EntityType.BankEntity), CInt(EntityType.CustomerReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "CustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''<summary>
		''Returns the prefetch path element based on a relation defined by the parameters, so it can be used to build sorting/grouping expressions
		''or fetch descriptions.
		''</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeReceiptVoucherCollection(), CType(GetRelationsForField("EmployeeReceiptVoucher")(0), IEntityRelation), CInt(EntityType.BankEntity), CInt(EntityType.EmployeeReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "EmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''<summary>
		''Returns the prefetch path element based on a relation defined by the parameters, so it can be used to build sorting/grouping expressions
		''or fetch descriptions.
		''</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New MiscellaneousRevenueCollection(), CType(GetRelationsForField("MiscellaneousRevenue")(0), IEntityRelation), CInt(EntityType.BankEntity), CInt(EntityType.MiscellaneousRevenueEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''<summary>
		''Returns the prefetch path element based on a relation defined by the parameters, so it can be used to build sorting/grouping expressions
		''or fetch descriptions.
		''</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New PaymentVoucherCollection(), CType(GetRelationsForField("PaymentVoucher")(0), IEntityRelation), CInt(EntityType.BankEntity), CInt(EntityType.PaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "PaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''<summary>
		''Returns the prefetch path element based on a relation defined by the parameters, so it can be used to build sorting/grouping expressions
		''or fetch descriptions.
		''</summary>
		Public Shared ReadOnly Property PrefetchPathReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New ReceiptVoucherCollection(), CType(GetRelationsForField("ReceiptVoucher")(0), IEntityRelation), CInt(EntityType.BankEntity), CInt(EntityType.ReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "ReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''<summary>
		''Returns the prefetch path element based on a relation defined by the parameters, so it can be used to build sorting/grouping expressions
		''or fetch descriptions.
		''</summary>
		Public Shared ReadOnly Property PrefetchPathVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New VendorPaymentVoucherCollection(), CType(GetRelationsForField("VendorPaymentVoucher")(0), IEntityRelation), CInt(EntityType.BankEntity), CInt(EntityType.VendorPaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "VendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''<summary>
		''Returns the prefetch path element based on a relation defined by the parameters, so it can be used to build sorting/grouping expressions
		''or fetch descriptions.
		''</summary>
		Public Shared ReadOnly Property PrefetchPathVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New VendorReceiptVoucherCollection(), CType(GetRelationsForField("VendorReceiptVoucher")(0), IEntityRelation), CInt(EntityType.BankEntity), CInt(EntityType.VendorReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "VendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''<summary>
		''Returns the prefetch path element based on a relation defined by the parameters, so it can be used to build sorting/grouping expressions
		''or fetch descriptions.
		''</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationToAccountFromSide As IEntityRelation = Relations.PaymentVoucherEntityUsingStrBankId
				' The alias marks the intermediate payment voucher in the join. This lets the
				' many-to-many path reach accounts through the vouchers of this bank.
				relationToAccountFromSide.SetAliases(String.Empty, "PaymentVoucher_")
				' The entity collection is new on every access, so each caller gets its own
				' element. Changing one path element does not affect another.
				Return New PrefetchPathElement(New AccountCollection(), relationToAccountFromSide, CInt(EntityType.BankEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaPaymentVoucher"), "AccountCollectionViaPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''<summary>
		''Returns the prefetch path element based on a relation defined by the parameters, so it can be used to build sorting/grouping expressions
		''or fetch descriptions.
		''</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToAccountFromSide As IEntityRelation = Relations.ReceiptVoucherEntityUsingStrBankId
				' Same as the payment voucher path, with the receipt voucher as the aliased
				' intermediate entity.
				relationToAccountFromSide.SetAliases(String.Empty, "ReceiptVoucher_")
				Return New PrefetchPathElement(New AccountCollection(), relationToAccountFromSide, CInt(EntityType.BankEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaReceiptVoucher"), "AccountCollectionViaReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

#End Region

	End Class
End Namespace
