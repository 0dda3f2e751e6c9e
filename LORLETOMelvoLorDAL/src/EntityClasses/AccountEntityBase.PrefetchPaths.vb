Imports System.Xml.Serialization
Imports System.Security.Permissions
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
        Inherits CommonEntityBase

		''' <summary> Sets up the sync logic for the related entity FinalAccount </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncFinalAccount(relatedEntity As IEntity)
			' The reference check skips the teardown and re-registration when the same instance is
			' set again. Without it, the handler would be removed and added for no change.
			If _finalAccount IsNot relatedEntity Then
				' This has to run before _finalAccount is overwritten, so the teardown sees the
				' previous instance and not the new one.
				DesetupSyncFinalAccount(True, True)
				' A related entity of any other type fails the CType with an InvalidCastException.
				' Nothing passes through, and _finalAccount ends up Nothing.
				_finalAccount = CType(relatedEntity, FinalAccountEntity)
				' The string "FinalAccount" and the relation
				' FinalAccountEntityUsingIntFinalAccount must stay in step with the property and
				' foreign key they name. The handler given here is the one that receives the
				' related entity's property change events.
				MyBase.PerformSetupSyncRelatedEntity(_finalAccount, AddressOf OnFinalAccountPropertyChanged, "FinalAccount", Relations.FinalAccountEntityUsingIntFinalAccount, True, _alreadyFetchedFinalAccount, New String() {})
			End If
		End Sub

		''' <summary> Handles property change events of properties in a related entity.</summary>
		Private Sub OnFinalAccountPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary> Fetches the entity from the persistent storage. Fetch simply reads the entity into an EntityFields object. </summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Private Function Fetch(strAccountId As String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' There is no Catch, so exceptions from the DAO reach the caller. The Finally still
			' makes sure every OnFetch call gets its matching OnFetchComplete.
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The key has to be in the fields before FetchExisting runs, because the fetch
				' reads the entity's own key field to pick the row. The write is forced, which
				' puts the value into the field directly instead of going through the normal
				' property setter.
				MyBase.Fields(CInt(AccountFieldIndex.StrAccountId)).ForcedCurrentValueWrite(strAccountId)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' When no row matches the key, this returns False instead of throwing. Callers
				' must check the result, because the entity can still hold the key that was
				' written above.
				Return (MyBase.Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates the DAO instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this whenever it needs a DAO. Fetch relies on it to get the
			' Account DAO and not the DAO of another entity type.
			Return DAOFactory.CreateAccountDAO()
		End Function

		''' <summary> Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' The factory returned here decides which concrete entity type the framework creates
			' for Account rows.
			Return New AccountEntityFactory()
		End Function

		#Region "Class Property Declarations"
		''' <summary> Creates a new AccountRelations object.</summary>
        ''' <returns>A Relations object.</returns>
        Public Shared ReadOnly Property Relations() As AccountRelations
            Get
                ' A new instance is returned on every call instead of a shared one. The prefetch
                ' paths call SetAliases on relations taken from here, and a shared instance would
                ' carry one caller's aliases into every later query.
                Return New AccountRelations()
            End Get
        End Property
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                ' This returns the shared dictionary itself, not a copy, so a change made through
                ' it is seen by every caller.
                Return _customProperties
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity BankAccount (will have a collection of BankAccountEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property BankAccountCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
            Get
                ' Each call builds a new element with its own new collection, so paths are never
                ' shared between queries. GetRelationsForField(...)(0) takes only the first
                ' relation for the name. The 0 and the three Nothing arguments leave the fetch
                ' without an item limit, sort, filter or extra relations.
                Return New PrefetchPathElement(New BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity CashAccount (will have a collection of CashAccountEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property CashAccountCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity CostCenterAllocation (will have a collection of CostCenterAllocationEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property CostCenterAllocationCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathCostCenterAllocation() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New CostCenterAllocationCollection(), CType(GetRelationsForField("CostCenterAllocation")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.CostCenterAllocationEntity), 0, Nothing, Nothing, Nothing, "CostCenterAllocation", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity CreditMemoPurpose (will have a collection of CreditMemoPurposeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property CreditMemoPurposeCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathCreditMemoPurpose() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New CreditMemoPurposeCollection(), CType(GetRelationsForField("CreditMemoPurpose")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.CreditMemoPurposeEntity), 0, Nothing, Nothing, Nothing, "CreditMemoPurpose", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Customer (will have a collection of CustomerEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property CustomerCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
            Get
                ' Customer rows are fetched as a one-to-many from this account. Nothing in this
                ' path limits which customers are loaded.
                Return New PrefetchPathElement(New CustomerCollection(), CType(GetRelationsForField("Customer")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, Nothing, "Customer", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity DebitMemoPurpose (will have a collection of DebitMemoPurposeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property DebitMemoPurposeCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathDebitMemoPurpose() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New DebitMemoPurposeCollection(), CType(GetRelationsForField("DebitMemoPurpose")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.DebitMemoPurposeEntity), 0, Nothing, Nothing, Nothing, "DebitMemoPurpose", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity DefaultAccount (will have a collection of DefaultAccountEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property DefaultAccountCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathDefaultAccount() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New DefaultAccountCollection(), CType(GetRelationsForField("DefaultAccount")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.DefaultAccountEntity), 0, Nothing, Nothing, Nothing, "DefaultAccount", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Employee (will have a collection of EmployeeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property EmployeeLoanCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathEmployeeLoan() As IPrefetchPathElement
            Get
                ' This is one of five paths that all fill an EmployeeCollection. They differ only
                ' in the field name passed to GetRelationsForField, and that name picks which
                ' relation, and so which account column on Employee, is followed.
                Return New PrefetchPathElement(New EmployeeCollection(), CType(GetRelationsForField("EmployeeLoan")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "EmployeeLoan", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Employee (will have a collection of EmployeeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property EmployeeSalaryCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathEmployeeSalary() As IPrefetchPathElement
            Get
                ' The Employee rows come in through the "EmployeeSalary" relation. The Employee
                ' entity type is the same as in the other four Employee paths.
                Return New PrefetchPathElement(New EmployeeCollection(), CType(GetRelationsForField("EmployeeSalary")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "EmployeeSalary", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Employee (will have a collection of EmployeeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property EmployeeSocialSecurityCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathEmployeeSocialSecurity() As IPrefetchPathElement
            Get
                ' The Employee rows come in through the "EmployeeSocialSecurity" relation. The
                ' Employee entity type is the same as in the other four Employee paths.
                Return New PrefetchPathElement(New EmployeeCollection(), CType(GetRelationsForField("EmployeeSocialSecurity")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "EmployeeSocialSecurity", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Employee (will have a collection of EmployeeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property EmployeeLeaveAllowanceCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathEmployeeLeaveAllowance() As IPrefetchPathElement
            Get
                ' The Employee rows come in through the "EmployeeLeaveAllowance" relation. The
                ' Employee entity type is the same as in the other four Employee paths.
                Return New PrefetchPathElement(New EmployeeCollection(), CType(GetRelationsForField("EmployeeLeaveAllowance")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "EmployeeLeaveAllowance", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Employee (will have a collection of EmployeeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property EmployeeIndemnityAllowanceCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathEmployeeIndemnityAllowance() As IPrefetchPathElement
            Get
                ' The Employee rows come in through the "EmployeeIndemnityAllowance" relation. The
                ' Employee entity type is the same as in the other four Employee paths.
                Return New PrefetchPathElement(New EmployeeCollection(), CType(GetRelationsForField("EmployeeIndemnityAllowance")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "EmployeeIndemnityAllowance", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity EmployeeAdditionType (will have a collection of EmployeeAdditionTypeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property EmployeeAdditionTypeCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathEmployeeAdditionType() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New EmployeeAdditionTypeCollection(), CType(GetRelationsForField("EmployeeAdditionType")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeAdditionTypeEntity), 0, Nothing, Nothing, Nothing, "EmployeeAdditionType", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity EmployeeDeductionType (will have a collection of EmployeeDeductionTypeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property EmployeeDeductionTypeCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathEmployeeDeductionType() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New EmployeeDeductionTypeCollection(), CType(GetRelationsForField("EmployeeDeductionType")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeDeductionTypeEntity), 0, Nothing, Nothing, Nothing, "EmployeeDeductionType", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity EmployeePurpose (will have a collection of EmployeePurposeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property EmployeePurposeCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathEmployeePurpose() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New EmployeePurposeCollection(), CType(GetRelationsForField("EmployeePurpose")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, Nothing, "EmployeePurpose", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity GeneralLedger (will have a collection of GeneralLedgerEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property GeneralLedgerCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathGeneralLedger() As IPrefetchPathElement
            Get
                ' GeneralLedger can be a large set. Because the item limit is 0, every row linked
                ' to the account is loaded with the parent.
                Return New PrefetchPathElement(New GeneralLedgerCollection(), CType(GetRelationsForField("GeneralLedger")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.GeneralLedgerEntity), 0, Nothing, Nothing, Nothing, "GeneralLedger", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity JournalDetail (will have a collection of JournalDetailEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property JournalDetailCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathJournalDetail() As IPrefetchPathElement
            Get
                ' JournalDetail can be a large set. Because the item limit is 0, every row linked
                ' to the account is loaded with the parent.
                Return New PrefetchPathElement(New JournalDetailCollection(), CType(GetRelationsForField("JournalDetail")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.JournalDetailEntity), 0, Nothing, Nothing, Nothing, "JournalDetail", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity MiscellaneousExpense (will have a collection of MiscellaneousExpenseEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property MiscellaneousExpenseCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathMiscellaneousExpense() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New MiscellaneousExpenseCollection(), CType(GetRelationsForField("MiscellaneousExpense")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.MiscellaneousExpenseEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousExpense", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity MiscellaneousIncome (will have a collection of MiscellaneousIncomeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property MiscellaneousIncomeCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathMiscellaneousIncome() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New MiscellaneousIncomeCollection(), CType(GetRelationsForField("MiscellaneousIncome")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.MiscellaneousIncomeEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousIncome", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity PaymentVoucher (will have a collection of PaymentVoucherEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property PaymentVoucherCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathPaymentVoucher() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New PaymentVoucherCollection(), CType(GetRelationsForField("PaymentVoucher")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.PaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "PaymentVoucher", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity PaymentVoucherDetail (will have a collection of PaymentVoucherDetailEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property PaymentVoucherDetailCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathPaymentVoucherDetail() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New PaymentVoucherDetailCollection(), CType(GetRelationsForField("PaymentVoucherDetail")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.PaymentVoucherDetailEntity), 0, Nothing, Nothing, Nothing, "PaymentVoucherDetail", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity PurchaseCostType (will have a collection of PurchaseCostTypeEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property PurchaseCostTypeCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathPurchaseCostType() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New PurchaseCostTypeCollection(), CType(GetRelationsForField("PurchaseCostType")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.PurchaseCostTypeEntity), 0, Nothing, Nothing, Nothing, "PurchaseCostType", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity ReceiptVoucher (will have a collection of ReceiptVoucherEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property ReceiptVoucherCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathReceiptVoucher() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New ReceiptVoucherCollection(), CType(GetRelationsForField("ReceiptVoucher")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.ReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "ReceiptVoucher", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity ReceiptVoucherDetail (will have a collection of ReceiptVoucherDetailEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property ReceiptVoucherDetailCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathReceiptVoucherDetail() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New ReceiptVoucherDetailCollection(), CType(GetRelationsForField("ReceiptVoucherDetail")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.ReceiptVoucherDetailEntity), 0, Nothing, Nothing, Nothing, "ReceiptVoucherDetail", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Vendor (will have a collection of VendorEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property VendorCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathVendor() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New VendorCollection(), CType(GetRelationsForField("Vendor")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, Nothing, "Vendor", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Warehouse (will have a collection of WarehouseEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property Warehouse__Collection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathWarehouse__() As IPrefetchPathElement
            Get
                ' This is one of four Warehouse paths named Warehouse, Warehouse_, Warehouse__ and
                ' Warehouse___. Each one reaches Warehouse over a different relation. The
                ' underscores are part of the lookup key, so renaming the property without
                ' changing the string breaks the lookup.
                Return New PrefetchPathElement(New WarehouseCollection(), CType(GetRelationsForField("Warehouse__")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse__", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Warehouse (will have a collection of WarehouseEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property Warehouse___Collection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathWarehouse___() As IPrefetchPathElement
            Get
                ' The name "Warehouse___" has three underscores and must match exactly.
                ' "Warehouse__" with two underscores is a different relation.
                Return New PrefetchPathElement(New WarehouseCollection(), CType(GetRelationsForField("Warehouse___")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse___", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Warehouse (will have a collection of WarehouseEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property WarehouseCollection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New WarehouseCollection(), CType(GetRelationsForField("Warehouse")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Warehouse (will have a collection of WarehouseEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>Retrieved entities can be found in property Warehouse_Collection, on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathWarehouse_() As IPrefetchPathElement
            Get
                ' The name "Warehouse_" with one underscore selects its own relation, separate
                ' from the plain "Warehouse" path.
                Return New PrefetchPathElement(New WarehouseCollection(), CType(GetRelationsForField("Warehouse_")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse_", RelationType.OneToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Bank (will have a collection of BankEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>The referenced collection can be found on the property BankCollectionViaReceiptVoucher on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathBankCollectionViaReceiptVoucher() As IPrefetchPathElement
            Get
                Dim toReturn As IEntityRelation = Relations.ReceiptVoucherEntityUsingStrAccountId()
			    ' SetAliases changes the relation object itself. This is harmless only because
			    ' Relations builds a new AccountRelations on every call, so each path gets its own
			    ' copy. The Account side keeps no alias. The ReceiptVoucher side is aliased
			    ' "ReceiptVoucher_" so the joins to the intermediate table can be told apart from
			    ' other joins on the same table.
			    toReturn.SetAliases(String.Empty, "ReceiptVoucher_")
			    ' This is a many-to-many path with ReceiptVoucher as the intermediate table. The
			    ' relation set above covers Account to ReceiptVoucher. The relations returned for
			    ' "BankCollectionViaReceiptVoucher" go in the filter-relations slot and carry the
			    ' join on to Bank.
			    Return New PrefetchPathElement(New BankCollection(), toReturn, CInt(EntityType.AccountEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaReceiptVoucher"), "BankCollectionViaReceiptVoucher", RelationType.ManyToMany)
            End Get
        End Property
		''' <summary> PrefetchPath for related Entity Bank (will have a collection of BankEntity objects assigned on fetch of this entity) </summary>
		''' <remarks>The referenced collection can be found on the property BankCollectionViaPaymentVoucher on the fetched entity.</remarks>
        Public Shared ReadOnly Property PrefetchPathBankCollectionViaPaymentVoucher() As IPrefetchPathElement
            Get
                Dim toReturn As IEntityRelation = Relations.PaymentVoucherEntityUsingStrAccountId()
			    ' Same pattern as the ReceiptVoucher path. Only the PaymentVoucher side gets an
			    ' alias, and the alias is set on a fresh relation instance, so no other caller
			    ' sees it.
			    toReturn.SetAliases(String.Empty, "PaymentVoucher_")
			    ' This is a many-to-many path through PaymentVoucher. Apart from the intermediate
			    ' table and the string name, it is built the same way as the ReceiptVoucher path
			    ' above.
			    Return New PrefetchPathElement(New BankCollection(), toReturn, CInt(EntityType.AccountEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaPaymentVoucher"), "BankCollectionViaPaymentVoucher", RelationType.ManyToMany)
            End Get
        End Property
		#End Region

#Region "Custom Entity code"

#End Region


	End Class
    
End Namespace
