Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.MTM
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses

	Partial Public MustInherit Class AccountChequeEntityBase
		Inherits CommonEntityBase

		''' <summary>Connects to the related entities found in the property with the name specified. If the entity is found inside the DataSource, that instance is set FOR EXAMPLE for a CustomerEntity.Orders collection the OrderEntity with Orders.OrderId = X; For a OrderEntity.Customer it's EntityRelationType.ManyToOne so the related CustomerEntity instance is 1 instance. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' The already-fetched flag is set even when entity is Nothing. An empty or null result
			' therefore still counts as loaded, so GetMulti calls without forceFetch or
			' always-fetch will not query for it. A property name that matches no case is ignored
			' silently.
			Select Case propertyName
				Case "BankAccount"
					' Assigning Nothing here still marks the bank account as fetched, so later
					' access will not query for it again.
					Me._alreadyFetchedBankAccount = True
					Me.BankAccount = CType(entity, BankAccountEntity)
				Case "CustomerPaymentVoucher"
					Me._alreadyFetchedCustomerPaymentVoucher = True
					' The flag is set before the add, so the add does not trigger a lazy fetch;
					' only non-null entities are added.
					If entity IsNot Nothing Then Me.CustomerPaymentVoucher.Add(CType(entity, EntityClasses.CustomerPaymentVoucherEntity))
				Case "EmployeePaymentVoucher"
					Me._alreadyFetchedEmployeePaymentVoucher = True
					If entity IsNot Nothing Then Me.EmployeePaymentVoucher.Add(CType(entity, EntityClasses.EmployeePaymentVoucherEntity))
				Case "EmployeeSalaryDetail"
					Me._alreadyFetchedEmployeeSalaryDetail = True
					If entity IsNot Nothing Then Me.EmployeeSalaryDetail.Add(CType(entity, EntityClasses.EmployeeSalaryDetailEntity))
				Case "MiscellaneousPayment"
					Me._alreadyFetchedMiscellaneousPayment = True
					If entity IsNot Nothing Then Me.MiscellaneousPayment.Add(CType(entity, EntityClasses.MiscellaneousPaymentEntity))
				Case "VendorPaymentVoucher"
					Me._alreadyFetchedVendorPaymentVoucher = True
					If entity IsNot Nothing Then Me.VendorPaymentVoucher.Add(CType(entity, EntityClasses.VendorPaymentVoucherEntity))
				Case "Withdrawal"
					Me._alreadyFetchedWithdrawal = True
					If entity IsNot Nothing Then Me.Withdrawal.Add(CType(entity, EntityClasses.WithdrawalEntity))
				Case "BankCollectionViaVendorPaymentVoucher"
					Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher = True
					If entity IsNot Nothing Then Me.BankCollectionViaVendorPaymentVoucher.Add(CType(entity, EntityClasses.BankEntity))
				Case "BankAccountCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then Me.BankAccountCollectionViaEmployeeSalaryDetail.Add(CType(entity, EntityClasses.BankAccountEntity))
				Case "BankAccountCollectionViaWithdrawal"
					Me._alreadyFetchedBankAccountCollectionViaWithdrawal = True
					If entity IsNot Nothing Then Me.BankAccountCollectionViaWithdrawal.Add(CType(entity, EntityClasses.BankAccountEntity))
				Case "BankAccountCollectionViaVendorPaymentVoucher"
					Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = True
					If entity IsNot Nothing Then Me.BankAccountCollectionViaVendorPaymentVoucher.Add(CType(entity, EntityClasses.BankAccountEntity))
				Case "BankAccountCollectionViaCustomerPaymentVoucher"
					Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = True
					If entity IsNot Nothing Then Me.BankAccountCollectionViaCustomerPaymentVoucher.Add(CType(entity, EntityClasses.BankAccountEntity))
				Case "BankAccountCollectionViaMiscellaneousPayment"
					Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = True
					If entity IsNot Nothing Then Me.BankAccountCollectionViaMiscellaneousPayment.Add(CType(entity, EntityClasses.BankAccountEntity))
				Case "BankAccountCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then Me.BankAccountCollectionViaEmployeePaymentVoucher.Add(CType(entity, EntityClasses.BankAccountEntity))
				Case "CashAccountCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then Me.CashAccountCollectionViaEmployeeSalaryDetail.Add(CType(entity, EntityClasses.CashAccountEntity))
				Case "CashAccountCollectionViaMiscellaneousPayment"
					Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = True
					If entity IsNot Nothing Then Me.CashAccountCollectionViaMiscellaneousPayment.Add(CType(entity, EntityClasses.CashAccountEntity))
				Case "CashAccountCollectionViaVendorPaymentVoucher"
					Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = True
					If entity IsNot Nothing Then Me.CashAccountCollectionViaVendorPaymentVoucher.Add(CType(entity, EntityClasses.CashAccountEntity))
				Case "CashAccountCollectionViaCustomerPaymentVoucher"
					Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = True
					If entity IsNot Nothing Then Me.CashAccountCollectionViaCustomerPaymentVoucher.Add(CType(entity, EntityClasses.CashAccountEntity))
				Case "CashAccountCollectionViaWithdrawal"
					Me._alreadyFetchedCashAccountCollectionViaWithdrawal = True
					If entity IsNot Nothing Then Me.CashAccountCollectionViaWithdrawal.Add(CType(entity, EntityClasses.CashAccountEntity))
				Case "CashAccountCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then Me.CashAccountCollectionViaEmployeePaymentVoucher.Add(CType(entity, EntityClasses.CashAccountEntity))
				Case "CurrencyCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then Me.CurrencyCollectionViaEmployeePaymentVoucher.Add(CType(entity, EntityClasses.CurrencyEntity))
				Case "CurrencyCollectionViaCustomerPaymentVoucher"
					Me._alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = True
					If entity IsNot Nothing Then Me.CurrencyCollectionViaCustomerPaymentVoucher.Add(CType(entity, EntityClasses.CurrencyEntity))
				Case "CurrencyCollectionViaMiscellaneousPayment"
					Me._alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = True
					If entity IsNot Nothing Then Me.CurrencyCollectionViaMiscellaneousPayment.Add(CType(entity, EntityClasses.CurrencyEntity))
				Case "CurrencyCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then Me.CurrencyCollectionViaEmployeeSalaryDetail.Add(CType(entity, EntityClasses.CurrencyEntity))
				Case "CustomerCollectionViaCustomerPaymentVoucher"
					Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = True
					If entity IsNot Nothing Then Me.CustomerCollectionViaCustomerPaymentVoucher.Add(CType(entity, EntityClasses.CustomerEntity))
				Case "EmployeeCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then Me.EmployeeCollectionViaEmployeePaymentVoucher.Add(CType(entity, EntityClasses.EmployeeEntity))
				Case "EmployeeCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then Me.EmployeeCollectionViaEmployeeSalaryDetail.Add(CType(entity, EntityClasses.EmployeeEntity))
				Case "EmployeePurposeCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then Me.EmployeePurposeCollectionViaEmployeePaymentVoucher.Add(CType(entity, EntityClasses.EmployeePurposeEntity))
				Case "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then Me.EmployeeSalaryCollectionViaEmployeeSalaryDetail.Add(CType(entity, EntityClasses.EmployeeSalaryEntity))
				Case "PayeeCollectionViaWithdrawal"
					Me._alreadyFetchedPayeeCollectionViaWithdrawal = True
					If entity IsNot Nothing Then Me.PayeeCollectionViaWithdrawal.Add(CType(entity, EntityClasses.PayeeEntity))
				Case "PayeeCollectionViaMiscellaneousPayment"
					Me._alreadyFetchedPayeeCollectionViaMiscellaneousPayment = True
					If entity IsNot Nothing Then Me.PayeeCollectionViaMiscellaneousPayment.Add(CType(entity, EntityClasses.PayeeEntity))
				Case "PaymentTypeCollectionViaEmployeePaymentVoucher"
					Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
					If entity IsNot Nothing Then Me.PaymentTypeCollectionViaEmployeePaymentVoucher.Add(CType(entity, EntityClasses.PaymentTypeEntity))
				Case "PaymentTypeCollectionViaCustomerPaymentVoucher"
					Me._alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = True
					If entity IsNot Nothing Then Me.PaymentTypeCollectionViaCustomerPaymentVoucher.Add(CType(entity, EntityClasses.PaymentTypeEntity))
				Case "PaymentTypeCollectionViaWithdrawal"
					Me._alreadyFetchedPaymentTypeCollectionViaWithdrawal = True
					If entity IsNot Nothing Then Me.PaymentTypeCollectionViaWithdrawal.Add(CType(entity, EntityClasses.PaymentTypeEntity))
				Case "PaymentTypeCollectionViaEmployeeSalaryDetail"
					Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
					If entity IsNot Nothing Then Me.PaymentTypeCollectionViaEmployeeSalaryDetail.Add(CType(entity, EntityClasses.PaymentTypeEntity))
				Case "PaymentTypeCollectionViaMiscellaneousPayment"
					Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = True
					If entity IsNot Nothing Then Me.PaymentTypeCollectionViaMiscellaneousPayment.Add(CType(entity, EntityClasses.PaymentTypeEntity))
				Case "PaymentTypeCollectionViaVendorPaymentVoucher"
					Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = True
					If entity IsNot Nothing Then Me.PaymentTypeCollectionViaVendorPaymentVoucher.Add(CType(entity, EntityClasses.PaymentTypeEntity))
				Case "VendorCollectionViaVendorPaymentVoucher"
					Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher = True
					If entity IsNot Nothing Then Me.VendorCollectionViaVendorPaymentVoucher.Add(CType(entity, EntityClasses.VendorEntity))
			End Select
		End Sub

		''' <summary>Connects the related entity specified to this entity using the field specified. Only use this function for entity's whose fields are already all fetched, otherwise data will be lost.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Only the bank account and the six direct collections are handled here; the ...Via...
			' collections never are. The item goes straight into the backing collection and the
			' already-fetched flag is not touched, so a later GetMulti call still queries and
			' merges its result with what was added.
			Select Case fieldName
				Case "BankAccount"
					Me.SetupSyncBankAccount(relatedEntity)
				Case "CustomerPaymentVoucher"
					Me._customerPaymentVoucher.Add(DirectCast(relatedEntity, CustomerPaymentVoucherEntity))
				Case "EmployeePaymentVoucher"
					Me._employeePaymentVoucher.Add(DirectCast(relatedEntity, EmployeePaymentVoucherEntity))
				Case "EmployeeSalaryDetail"
					Me._employeeSalaryDetail.Add(DirectCast(relatedEntity, EmployeeSalaryDetailEntity))
				Case "MiscellaneousPayment"
					Me._miscellaneousPayment.Add(DirectCast(relatedEntity, MiscellaneousPaymentEntity))
				Case "VendorPaymentVoucher"
					Me._vendorPaymentVoucher.Add(DirectCast(relatedEntity, VendorPaymentVoucherEntity))
				Case "Withdrawal"
					Me._withdrawal.Add(DirectCast(relatedEntity, WithdrawalEntity))
			End Select
		End Sub

		''' <summary>Disconnects the related entity specified from this entity using the field specified. Only use this function for entity's whose fields are already all fetched, otherwise data will be lost.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "BankAccount"
					' For the bank account, relatedEntity and signalRelatedEntityManyToOne are not
					' used. Fixed arguments are passed instead, so the caller's signal flag has no
					' effect on this relation.
					Me.DesetupSyncBankAccount(False, True)
				Case "CustomerPaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._customerPaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeePaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._employeePaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeSalaryDetail"
					MyBase.PerformRelatedEntityRemoval(Me._employeeSalaryDetail, relatedEntity, signalRelatedEntityManyToOne)
				Case "MiscellaneousPayment"
					MyBase.PerformRelatedEntityRemoval(Me._miscellaneousPayment, relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorPaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._vendorPaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "Withdrawal"
					MyBase.PerformRelatedEntityRemoval(Me._withdrawal, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a list of all entities depending on this entity (entity is a target in a relationship, where the depending entity is in a m:1 with it) and which are called with a filter, and returns these in a List of IEntity instances, which isn't typesafe, but serves for generic code. The dependencies are sorted to be deleted in an order avoiding referential constraint errors.</summary>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' The list is always empty, because no relation is reported as depending on a cheque.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities this entity depends on (entity is a source in a relationship, where the depended entity is in a m:1 with it) and which are called with a filter, and returns these in a List of IEntity instances, which isn't typesafe, but serves for generic code. The dependencies are sorted to be deleted in an order avoiding referential constraint errors.</summary>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Dim toReturn As New List(Of IEntity)()
			' The bank account is the only entity this one depends on. It is added only when
			' already loaded, so an unloaded bank account gives an empty list.
			If Not Me._bankAccount Is Nothing Then
				toReturn.Add(Me._bankAccount)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored inside this entity, as well as any nested entity collections</summary>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' Only the six direct collections are returned; none of the ...Via... collections are.
			' Code that walks member collections will therefore never visit the many-to-many sets.
			' The list holds the live collection instances, not copies.
			Dim toReturn As New List(Of IEntityCollection)()
			toReturn.Add(Me._customerPaymentVoucher)
			toReturn.Add(Me._employeePaymentVoucher)
			toReturn.Add(Me._employeeSalaryDetail)
			toReturn.Add(Me._miscellaneousPayment)
			toReturn.Add(Me._vendorPaymentVoucher)
			toReturn.Add(Me._withdrawal)
			Return toReturn
		End Function

		''' <summary>Retrieves the entity using the constructor with the specified fetch strChequeId.</summary>
		''' <param name="strChequeId">PK value for AccountCheque which data should be fetched into this AccountCheque object</param>
		Public Overloads Function FetchUsingPK(ByVal strChequeId As System.String) As Boolean
			' No prefetch path, context or field restriction is used, so only the cheque's own row
			' is read; related entities load later, on demand.
			Return Me.FetchUsingPK(strChequeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using the constructor with the specified fetch strChequeId.</summary>
		''' <param name="strChequeId">PK value for AccountCheque which data should be fetched into this AccountCheque object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		Public Overloads Function FetchUsingPK(ByVal strChequeId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strChequeId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using the constructor with the specified fetch strChequeId.</summary>
		''' <param name="strChequeId">PK value for AccountCheque which data should be fetched into this AccountCheque object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		Public Overloads Function FetchUsingPK(ByVal strChequeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' The fetch is made with no field restriction, so all fields are read.
			Return Fetch(strChequeId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves the entity using the constructor with the specified fetch strChequeId.</summary>
		''' <param name="strChequeId">PK value for AccountCheque which data should be fetched into this AccountCheque object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <param name="excludedIncludedFields">Excluded/included fields in an object, used by lightweight projections</param>
		Public Overloads Function FetchUsingPK(ByVal strChequeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strChequeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity using the persistent storage and the PK. If the entity is marked dirty, a ORMConcurrencyException is thrown,
		''' as refetching the entity would result in a loss of the changes in this entity. If the refetch is succesful, all changes made to this
		''' entity are reset.</summary>
		Public Overrides Function Refetch() As Boolean
			' The fetch uses the current in-memory StrChequeId with no prefetch path, context or
			' field list. Related collections and their already-fetched flags are not reset by
			' this call.
			Return Fetch(Me.StrChequeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests the original value of the field with the fieldIndex enumvalue for null</summary>
		''' <param name="fieldIndex">FieldIndex value</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As AccountChequeFieldIndex) As Boolean
			' This reads IsNull straight from the stored field at that index, without going
			' through CheckIfCurrentFieldValueIsNull as the current-value test below does.
			Return DirectCast(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests the current value of the field with the fieldIndex enum value for null</summary>
		''' <param name="fieldIndex">fieldIndex value</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As AccountChequeFieldIndex) As Boolean
			' The enum is cast to its integer index, so the enum order must match the field order
			' in Fields.
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the relations defined on this entity. The relations indicate the relationship to another entity and how to retrieve the related entity.</summary>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' A new relations object, and with it a new list, is built on every call. Callers may
			' change the returned list without affecting later calls.
			Return (New LORLETO.MelvoLor.DAL.RelationClasses.AccountChequeRelations()).GetAllRelations()
		End Function

		''' <summary>Retrieves the related entities of type 'CustomerPaymentVoucherEntity' using a relation of type '1:n' or '1:1'</summary>
		Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection
			' Passing the collection's current factory back in leaves it unchanged while going
			' through the full overload.
			Return GetMultiCustomerPaymentVoucher(forceFetch, Me._customerPaymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves the related entities of type 'CustomerPaymentVoucherEntity' using a relation of type '1:n' or '1:1'</summary>
		''' <param name="entityFactoryToUse">Factory to use instead of the default one, for fetching recursively</param>
		Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection
			Return GetMultiCustomerPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves the related entities of type 'CustomerPaymentVoucherEntity' using a relation of type '1:n' or '1:1'</summary>
		''' <param name="Filter">Extra filter to limit the set of related entities to retrieve. This filter is ANDed to the initial filter.</param>
		Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection
			Return GetMultiCustomerPaymentVoucher(forceFetch, Me._customerPaymentVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves the related entities of type 'CustomerPaymentVoucherEntity' using a relation of type '1:n' or '1:1'</summary>
		''' <param name="Filter">Extra filter to limit the set of related entities to retrieve. This filter is ANDed to the initial filter.</param>
		''' <param name="entityFactoryToUse">Factory to use instead of the default one, for fetching recursively</param>
		Public Overridable Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection
			' A fetch runs on first use, when forced, or when always-fetch is on. It never runs
			' while the entity is serializing, deserializing or in design mode; in those cases the
			' collection comes back as it stands, possibly empty. Or is used rather than OrElse,
			' which is harmless here because every operand is a plain Boolean field or argument.
			If (Not Me._alreadyFetchedCustomerPaymentVoucher Or forceFetch Or Me._alwaysFetchCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted in this entity's transaction once, so its fetch runs
				' inside the same transaction. If this entity is not in a transaction, the
				' collection is left as it is.
				If Me.ParticipatesInTransaction AndAlso Not Me._customerPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._customerPaymentVoucher)
				End If
				' A non-forced fetch keeps whatever the collection already holds, such as items
				' added through SetRelatedEntity, and merges the fetched rows in. Only forceFetch
				' clears it first. The flag goes back to False straight after, so other GetMulti
				' calls on this collection clear as usual.
				Me._customerPaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				' When entityFactoryToUse is Nothing, the current factory stays. A factory that is
				' supplied remains on the collection for all later fetches, not just this one.
				If entityFactoryToUse IsNot Nothing Then
					Me._customerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Rows are fetched with this cheque as their many-to-one owner, and Filter is
				' ANDed on top. Passing Nothing applies no extra filter.
				Me._customerPaymentVoucher.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				Me._customerPaymentVoucher.SuppressClearInGetMulti=False
				' The flag is set only after the fetch returns. If GetMultiManyToOne throws, the
				' lines from 295 on are skipped, the flag stays unset, and the next call tries
				' again.
				Me._alreadyFetchedCustomerPaymentVoucher = True
			End If
			Return Me._customerPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CustomerPaymentVoucher'. These settings will be taken into account
		''' when the property CustomerPaymentVoucher is requested or GetMultiCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only the settings are stored here; nothing already loaded is cleared or refetched.
			' To apply them to a collection that is already loaded, call
			' GetMultiCustomerPaymentVoucher with forceFetch True.
			Me._customerPaymentVoucher.SortClauses=sortClauses
			Me._customerPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entities of type 'EmployeePaymentVoucherEntity' using a relation of type '1:n' or '1:1'</summary>
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection
			' Same pattern as the customer vouchers: the current factory is passed back in and no
			' extra filter is used.
			Return GetMultiEmployeePaymentVoucher(forceFetch, Me._employeePaymentVoucher.EntityFactoryToUse, Nothing)
		End Function

	End Class
End Namespace
