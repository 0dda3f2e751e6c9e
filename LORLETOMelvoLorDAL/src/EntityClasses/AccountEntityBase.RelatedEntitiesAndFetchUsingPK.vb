Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	''' <summary>
	''' Base class for the AccountEntity class.
	''' </summary>
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

		''' <summary> Method which will set the fields which are depending on the entity passed for a certain relation
		''' </summary>
		<Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Names must match exactly; any unknown name reaches Case Else and is ignored without
			' error.
			Select Case fieldName
				' FinalAccount is the only single-reference relation here; it goes through the
				' sync setup instead of being appended to a collection.
				Case "FinalAccount"
					Me.SetupSyncFinalAccount(relatedEntity)
				Case "BankAccount"
					Me._bankAccount.Add(DirectCast(relatedEntity, BankAccountEntity))
				Case "CashAccount"
					Me._cashAccount.Add(DirectCast(relatedEntity, CashAccountEntity))
				Case "CostCenterAllocation"
					Me._costCenterAllocation.Add(DirectCast(relatedEntity, CostCenterAllocationEntity))
				Case "CreditMemoPurpose"
					Me._creditMemoPurpose.Add(DirectCast(relatedEntity, CreditMemoPurposeEntity))
				Case "Customer"
					Me._customer.Add(DirectCast(relatedEntity, CustomerEntity))
				Case "DebitMemoPurpose"
					Me._debitMemoPurpose.Add(DirectCast(relatedEntity, DebitMemoPurposeEntity))
				Case "DefaultAccount"
					Me._defaultAccount.Add(DirectCast(relatedEntity, DefaultAccountEntity))
				' The five Employee relations all hold EmployeeEntity, so only the field name
				' decides which collection receives the entity.
				Case "EmployeeLoan"
					Me._employeeLoan.Add(DirectCast(relatedEntity, EmployeeEntity))
				Case "EmployeeSalary"
					Me._employeeSalary.Add(DirectCast(relatedEntity, EmployeeEntity))
				Case "EmployeeSocialSecurity"
					Me._employeeSocialSecurity.Add(DirectCast(relatedEntity, EmployeeEntity))
				Case "EmployeeLeaveAllowance"
					Me._employeeLeaveAllowance.Add(DirectCast(relatedEntity, EmployeeEntity))
				Case "EmployeeIndemnityAllowance"
					Me._employeeIndemnityAllowance.Add(DirectCast(relatedEntity, EmployeeEntity))
				Case "EmployeeAdditionType"
					Me._employeeAdditionType.Add(DirectCast(relatedEntity, EmployeeAdditionTypeEntity))
				Case "EmployeeDeductionType"
					Me._employeeDeductionType.Add(DirectCast(relatedEntity, EmployeeDeductionTypeEntity))
				Case "EmployeePurpose"
					Me._employeePurpose.Add(DirectCast(relatedEntity, EmployeePurposeEntity))
				Case "GeneralLedger"
					Me._generalLedger.Add(DirectCast(relatedEntity, GeneralLedgerEntity))
				Case "JournalDetail"
					Me._journalDetail.Add(DirectCast(relatedEntity, JournalDetailEntity))
				Case "MiscellaneousExpense"
					Me._miscellaneousExpense.Add(DirectCast(relatedEntity, MiscellaneousExpenseEntity))
				Case "MiscellaneousIncome"
					Me._miscellaneousIncome.Add(DirectCast(relatedEntity, MiscellaneousIncomeEntity))
				Case "PaymentVoucher"
					Me._paymentVoucher.Add(DirectCast(relatedEntity, PaymentVoucherEntity))
				Case "PaymentVoucherDetail"
					Me._paymentVoucherDetail.Add(DirectCast(relatedEntity, PaymentVoucherDetailEntity))
				Case "PurchaseCostType"
					Me._purchaseCostType.Add(DirectCast(relatedEntity, PurchaseCostTypeEntity))
				Case "ReceiptVoucher"
					Me._receiptVoucher.Add(DirectCast(relatedEntity, ReceiptVoucherEntity))
				Case "ReceiptVoucherDetail"
					Me._receiptVoucherDetail.Add(DirectCast(relatedEntity, ReceiptVoucherDetailEntity))
				Case "Vendor"
					Me._vendor.Add(DirectCast(relatedEntity, VendorEntity))
				' Each Warehouse name, underscores included, is its own relation with its own
				' collection; they are not interchangeable.
				Case "Warehouse__"
					Me._warehouse__.Add(DirectCast(relatedEntity, WarehouseEntity))
				Case "Warehouse___"
					Me._warehouse___.Add(DirectCast(relatedEntity, WarehouseEntity))
				Case "Warehouse"
					Me._warehouse.Add(DirectCast(relatedEntity, WarehouseEntity))
				Case "Warehouse_"
					Me._warehouse_.Add(DirectCast(relatedEntity, WarehouseEntity))
				Case Else
			End Select		
		End Sub

		''' <summary> Method which will unset the fields which are depending on the entity passed for a certain relation
		''' </summary>
		<Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' As in SetRelatedEntity, unmatched names fall into Case Else and nothing is removed.
			Select Case fieldName
				Case "FinalAccount"
					' This case passes on neither relatedEntity nor signalRelatedEntityManyToOne;
					' the current FinalAccount is released whatever entity was given.
					Me.DesetupSyncFinalAccount(False, True)
				Case "BankAccount"
					MyBase.PerformRelatedEntityRemoval(Me._bankAccount, relatedEntity, signalRelatedEntityManyToOne)
				Case "CashAccount"
					MyBase.PerformRelatedEntityRemoval(Me._cashAccount, relatedEntity, signalRelatedEntityManyToOne)
				Case "CostCenterAllocation"
					MyBase.PerformRelatedEntityRemoval(Me._costCenterAllocation, relatedEntity, signalRelatedEntityManyToOne)
				Case "CreditMemoPurpose"
					MyBase.PerformRelatedEntityRemoval(Me._creditMemoPurpose, relatedEntity, signalRelatedEntityManyToOne)
				Case "Customer"
					MyBase.PerformRelatedEntityRemoval(Me._customer, relatedEntity, signalRelatedEntityManyToOne)
				Case "DebitMemoPurpose"
					MyBase.PerformRelatedEntityRemoval(Me._debitMemoPurpose, relatedEntity, signalRelatedEntityManyToOne)
				Case "DefaultAccount"
					MyBase.PerformRelatedEntityRemoval(Me._defaultAccount, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeLoan"
					MyBase.PerformRelatedEntityRemoval(Me._employeeLoan, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeSalary"
					MyBase.PerformRelatedEntityRemoval(Me._employeeSalary, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeSocialSecurity"
					MyBase.PerformRelatedEntityRemoval(Me._employeeSocialSecurity, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeLeaveAllowance"
					MyBase.PerformRelatedEntityRemoval(Me._employeeLeaveAllowance, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeIndemnityAllowance"
					MyBase.PerformRelatedEntityRemoval(Me._employeeIndemnityAllowance, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeAdditionType"
					MyBase.PerformRelatedEntityRemoval(Me._employeeAdditionType, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeDeductionType"
					MyBase.PerformRelatedEntityRemoval(Me._employeeDeductionType, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeePurpose"
					MyBase.PerformRelatedEntityRemoval(Me._employeePurpose, relatedEntity, signalRelatedEntityManyToOne)
				Case "GeneralLedger"
					MyBase.PerformRelatedEntityRemoval(Me._generalLedger, relatedEntity, signalRelatedEntityManyToOne)
				Case "JournalDetail"
					MyBase.PerformRelatedEntityRemoval(Me._journalDetail, relatedEntity, signalRelatedEntityManyToOne)
				Case "MiscellaneousExpense"
					MyBase.PerformRelatedEntityRemoval(Me._miscellaneousExpense, relatedEntity, signalRelatedEntityManyToOne)
				Case "MiscellaneousIncome"
					MyBase.PerformRelatedEntityRemoval(Me._miscellaneousIncome, relatedEntity, signalRelatedEntityManyToOne)
				Case "PaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._paymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "PaymentVoucherDetail"
					MyBase.PerformRelatedEntityRemoval(Me._paymentVoucherDetail, relatedEntity, signalRelatedEntityManyToOne)
				Case "PurchaseCostType"
					MyBase.PerformRelatedEntityRemoval(Me._purchaseCostType, relatedEntity, signalRelatedEntityManyToOne)
				Case "ReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._receiptVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "ReceiptVoucherDetail"
					MyBase.PerformRelatedEntityRemoval(Me._receiptVoucherDetail, relatedEntity, signalRelatedEntityManyToOne)
				Case "Vendor"
					MyBase.PerformRelatedEntityRemoval(Me._vendor, relatedEntity, signalRelatedEntityManyToOne)
				Case "Warehouse__"
					MyBase.PerformRelatedEntityRemoval(Me._warehouse__, relatedEntity, signalRelatedEntityManyToOne)
				Case "Warehouse___"
					MyBase.PerformRelatedEntityRemoval(Me._warehouse___, relatedEntity, signalRelatedEntityManyToOne)
				Case "Warehouse"
					MyBase.PerformRelatedEntityRemoval(Me._warehouse, relatedEntity, signalRelatedEntityManyToOne)
				Case "Warehouse_"
					MyBase.PerformRelatedEntityRemoval(Me._warehouse_, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
			End Select		
		End Sub

		''' <summary> Gets a list of all the related entities which depend on this entity. </summary>
		''' <returns>List of IEntity instances</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always returns an empty list.
			Dim toReturn As New List(Of IEntity)()

			Return toReturn
		End Function

		''' <summary> Gets a list of the related entities which are depending on this entity. </summary>
		''' <returns>List of IEntity instances</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Only FinalAccount is reported here, and only when it is set; the one-to-many
			' collections are never included.
			Dim toReturn As New List(Of IEntity)()

			If Not Me._finalAccount Is Nothing Then
				toReturn.Add(Me._finalAccount)
			End If

			Return toReturn
		End Function

		''' <summary> Gets a list with all the EntityCollection types this Entity instance references.</summary>
		''' <returns>List with member entity collection instances supported by this entity object</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' Every collection used in SetRelatedEntity and UnsetRelatedEntity is listed here; a
			' new relation's collection must be added in all three places.
			Dim toReturn As New List(Of IEntityCollection)()

			toReturn.Add(Me._bankAccount)
			toReturn.Add(Me._cashAccount)
			toReturn.Add(Me._costCenterAllocation)
			toReturn.Add(Me._creditMemoPurpose)
			toReturn.Add(Me._customer)
			toReturn.Add(Me._debitMemoPurpose)
			toReturn.Add(Me._defaultAccount)
			toReturn.Add(Me._employeeLoan)
			toReturn.Add(Me._employeeSalary)
			toReturn.Add(Me._employeeSocialSecurity)
			toReturn.Add(Me._employeeLeaveAllowance)
			toReturn.Add(Me._employeeIndemnityAllowance)
			toReturn.Add(Me._employeeAdditionType)
			toReturn.Add(Me._employeeDeductionType)
			toReturn.Add(Me._employeePurpose)
			toReturn.Add(Me._generalLedger)
			toReturn.Add(Me._journalDetail)
			toReturn.Add(Me._miscellaneousExpense)
			toReturn.Add(Me._miscellaneousIncome)
			toReturn.Add(Me._paymentVoucher)
			toReturn.Add(Me._paymentVoucherDetail)
			toReturn.Add(Me._purchaseCostType)
			toReturn.Add(Me._receiptVoucher)
			toReturn.Add(Me._receiptVoucherDetail)
			toReturn.Add(Me._vendor)
			toReturn.Add(Me._warehouse__)
			toReturn.Add(Me._warehouse___)
			toReturn.Add(Me._warehouse)
			toReturn.Add(Me._warehouse_)

			Return toReturn
		End Function

		Public Overloads Function FetchUsingPK(ByVal strAccountId As System.String) As Boolean
			' Passes Nothing for the prefetch path, context and field list, so only the account
			' row is loaded.
			Return Me.FetchUsingPK(strAccountId, Nothing, Nothing, Nothing)
		End Function

		Public Overloads Function FetchUsingPK(ByVal strAccountId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strAccountId, prefetchPathToUse, Nothing, Nothing)
		End Function

		Public Overloads Function FetchUsingPK(ByVal strAccountId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' Passes Nothing for the field list, so every field is fetched.
			Return Me.Fetch(strAccountId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		Public Overloads Function FetchUsingPK(ByVal strAccountId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strAccountId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		Public Overrides Function Refetch() As Boolean
			' Reloads by the current StrAccountId with no prefetch path or context, so related
			' data fetched through a prefetch path earlier is not reloaded here.
			Return Me.Fetch(Me.StrAccountId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> returns true if field with fieldIndex has its value null, otherwise false</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As AccountFieldIndex) As Boolean
			' Reads the field's IsNull flag directly, while the current-value test below goes
			' through CheckIfCurrentFieldValueIsNull.
			Return DirectCast(Me.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary> returns true if field with fieldIndex has its currentvalue null, otherwise false</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As AccountFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Gets a list of all EntityRelation objects that this entity supports.</summary>
		''' <returns>List with all relations supported by the entity</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new AccountRelations is built on every call.
			Return (New AccountRelations()).GetAllRelations()
		End Function
		Public Function GetMultiBankAccount(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Keeps the collection's current factory and applies no filter.
			Return GetMultiBankAccount(forceFetch, _bankAccount.EntityFactoryToUse, Nothing)

		End Function

		Public Function GetMultiBankAccount(ByVal forceFetch As Boolean,ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Return GetMultiBankAccount(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiBankAccount(ByVal forceFetch As Boolean, ByVal Filter as IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Keeps the collection's current factory; only the filter is supplied.
			Return GetMultiBankAccount(forceFetch, _bankAccount.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Gets the collection of BankAccountEntity objects. If the collection wasn't fetched before, the entity is found in the DB. If it was fetched or the force fetch flag was set, the entity collection specified will be emptied first </summary>
		''' <param name="forceFetch">If true, it will discard any changes currently in the collection and refetches the collection from persistent storage.</param>
		''' <param name="Filter">The filter to apply.</param>
		''' <returns>Collection with the entities requested.</returns>
		Public Overridable Function GetMultiBankAccount(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter as IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' A fetch runs on the first call, when forced, or when always-fetch is on, but never
			' during serialization, deserialization or design mode; in those cases the collection
			' is returned as it stands.
			If ( not _alreadyFetchedBankAccount Or forceFetch Or _alwaysFetchBankAccount) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins the entity's transaction once, so the fetch reads inside
				' that transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not _bankAccount.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(CType(_bankAccount, ITransactionalElement))
				End If
				' Without forceFetch the collection is not cleared first, so unsaved items already
				' in it are kept alongside the fetched rows.
				_bankAccount.SuppressClearInGetMulti=not forceFetch
				' A Nothing factory leaves the one already set on the collection.
				If Not entityFactoryToUse Is Nothing Then
					_bankAccount.EntityFactoryToUse = entityFactoryToUse
				End If
                ' Only this account is passed as a parent; the other parent slot is Nothing and
                ' adds no constraint.
                _bankAccount.GetMultiManyToOne(Me, Nothing, Filter)
				' Reset so later direct GetMulti calls on the collection clear it again. If the
				' fetch throws, this line and the flag below are skipped, and the next call
				' fetches again.
				_bankAccount.SuppressClearInGetMulti=False
				' Later calls without forceFetch or always-fetch return this cached collection
				' even if the filter differs.
				_alreadyFetchedBankAccount = True
			End If
			Return _bankAccount
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccount'. These settings will be taken into account
		''' when the property BankAccount is requested or GetMultiBankAccount is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccount(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection class 
			_bankAccount.SortClauses = sortClauses
			' Neither setting fetches anything; once the collection has been fetched, they apply
			' only on a forced or always-fetch call.
			_bankAccount.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		Public Function GetMultiCashAccount(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Keeps the collection's current factory and applies no filter.
			Return GetMultiCashAccount(forceFetch, _cashAccount.EntityFactoryToUse, Nothing)

		End Function

		Public Function GetMultiCashAccount(ByVal forceFetch As Boolean,ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Return GetMultiCashAccount(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiCashAccount(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Keeps the collection's current factory; only the filter is supplied.
			Return GetMultiCashAccount(forceFetch, _cashAccount.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Gets the collection of CashAccountEntity objects. If the collection wasn't fetched before, the entity is found in the DB. If it was fetched or the force fetch flag was set, the entity collection specified will be emptied first </summary>
		''' <param name="forceFetch">If true, it will discard any changes currently in the collection and refetches the collection from persistent storage.</param>
		''' <param name="Filter">The filter to apply.</param>
		''' <returns>Collection with the entities requested.</returns>
		Public Overridable Function GetMultiCashAccount(ByVal forceFetch As Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal Filter as IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Same rule as for bank accounts: fetch on the first call, when forced, or with
			' always-fetch, and never while serializing, deserializing or in design mode.
			If ( not _alreadyFetchedCashAccount Or forceFetch Or _alwaysFetchCashAccount) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _cashAccount.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(CType(_cashAccount, ITransactionalElement))
				End If
				' Without forceFetch existing items are kept, not cleared, before the fetch.
				_cashAccount.SuppressClearInGetMulti=not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_cashAccount.EntityFactoryToUse = entityFactoryToUse
				End If
                ' Cash accounts are fetched with this account as the only parent argument.
                _cashAccount.GetMultiManyToOne(Me, Filter)
				' If the fetch throws, the suppress flag stays set and the fetched flag stays
				' False.
				_cashAccount.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccount = True
			End If
			Return _cashAccount
		End Function

	End Class

End Namespace
