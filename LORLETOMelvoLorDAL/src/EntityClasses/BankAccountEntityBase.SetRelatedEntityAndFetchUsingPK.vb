Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase
		
#Region "Class Property Declarations"
		''' <summary> Override, see if the requested fieldname is a field in a related entity we can set the field to. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)
			' Many-to-one names (Account, Bank) go through the sync setup, which ties this entity
			' to the single related instance. One-to-many names only add the entity to the
			' matching collection. An unknown name falls to Case Else and is ignored without
			' error. A related entity of the wrong type makes CType throw InvalidCastException.
			Select Case fieldName
				Case "Account"
					Me.SetupSyncAccount(relatedEntity)
				Case "Bank"
					Me.SetupSyncBank(relatedEntity)
				Case "AccountCheque"
					Me._accountCheque.Add(CType(relatedEntity, AccountChequeEntity))
				Case "BankDeposit"
					Me._bankDeposit.Add(CType(relatedEntity, BankDepositEntity))
				Case "BankDepositCash"
					Me._bankDepositCash.Add(CType(relatedEntity, BankDepositCashEntity))
				Case "CustomerPaymentVoucher"
					Me._customerPaymentVoucher.Add(CType(relatedEntity, CustomerPaymentVoucherEntity))
				Case "CustomerReceiptVoucher"
					Me._customerReceiptVoucher.Add(CType(relatedEntity, CustomerReceiptVoucherEntity))
				Case "EmployeePaymentVoucher"
					Me._employeePaymentVoucher.Add(CType(relatedEntity, EmployeePaymentVoucherEntity))
				Case "EmployeeReceiptVoucher"
					Me._employeeReceiptVoucher.Add(CType(relatedEntity, EmployeeReceiptVoucherEntity))
				Case "EmployeeSalaryDetail"
					Me._employeeSalaryDetail.Add(CType(relatedEntity, EmployeeSalaryDetailEntity))
				Case "MiscellaneousPayment"
					Me._miscellaneousPayment.Add(CType(relatedEntity, MiscellaneousPaymentEntity))
				Case "MiscellaneousRevenue"
					Me._miscellaneousRevenue.Add(CType(relatedEntity, MiscellaneousRevenueEntity))
				Case "VendorPaymentVoucher"
					Me._vendorPaymentVoucher.Add(CType(relatedEntity, VendorPaymentVoucherEntity))
				Case "VendorReceiptVoucher"
					Me._vendorReceiptVoucher.Add(CType(relatedEntity, VendorReceiptVoucherEntity))
				Case "Withdrawal"
					Me._withdrawal.Add(CType(relatedEntity, WithdrawalEntity))
				Case Else
			End Select
		End Sub

		''' <summary> Unsets the related entity which is referenced by the passed field name from this entity, if the related entity is referenced with a field. </summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' For Account and Bank the passed entity and signalRelatedEntityManyToOne are not
			' used. Only the collection cases hand the flag on to PerformRelatedEntityRemoval.
			' Unknown names are ignored.
			Select Case fieldName
				Case "Account"
					Me.DesetupSyncAccount(False, True)
				Case "Bank"
					Me.DesetupSyncBank(False, True)
				Case "AccountCheque"
					MyBase.PerformRelatedEntityRemoval(Me._accountCheque, relatedEntity, signalRelatedEntityManyToOne)
				Case "BankDeposit"
					MyBase.PerformRelatedEntityRemoval(Me._bankDeposit, relatedEntity, signalRelatedEntityManyToOne)
				Case "BankDepositCash"
					MyBase.PerformRelatedEntityRemoval(Me._bankDepositCash, relatedEntity, signalRelatedEntityManyToOne)
				Case "CustomerPaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._customerPaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "CustomerReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._customerReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeePaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._employeePaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._employeeReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeSalaryDetail"
					MyBase.PerformRelatedEntityRemoval(Me._employeeSalaryDetail, relatedEntity, signalRelatedEntityManyToOne)
				Case "MiscellaneousPayment"
					MyBase.PerformRelatedEntityRemoval(Me._miscellaneousPayment, relatedEntity, signalRelatedEntityManyToOne)
				Case "MiscellaneousRevenue"
					MyBase.PerformRelatedEntityRemoval(Me._miscellaneousRevenue, relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorPaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._vendorPaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._vendorReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "Withdrawal"
					MyBase.PerformRelatedEntityRemoval(Me._withdrawal, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
			End Select
		End Sub

		''' <summary> Gets a list of all entities referenced by FK(s) in the current entity. </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' This always returns a new empty list, because no related entity is added here.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			Return toReturn
		End Function

		''' <summary> Gets a list of all entities referenced entities by FK(s) in the current entity </summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			' The backing fields are read directly, not the properties, so building this list
			' never triggers a lazy load. A reference that is not loaded or set is Nothing and is
			' left out.
			If Not Me._account Is Nothing Then
				toReturn.Add(Me._account)
			End If
			If Not Me._bank Is Nothing Then
				toReturn.Add(Me._bank)
			End If
			Return toReturn
		End Function

		''' <summary> Gets a list of the member entity collections of this entity </summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' Every collection is added even if it was never fetched and is still empty. The
			' fields are read directly, so no query is run. Keep this list in step with the Select
			' Case branches above when adding a relation.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()
			toReturn.Add(Me._accountCheque)
			toReturn.Add(Me._bankDeposit)
			toReturn.Add(Me._bankDepositCash)
			toReturn.Add(Me._customerPaymentVoucher)
			toReturn.Add(Me._customerReceiptVoucher)
			toReturn.Add(Me._employeePaymentVoucher)
			toReturn.Add(Me._employeeReceiptVoucher)
			toReturn.Add(Me._employeeSalaryDetail)
			toReturn.Add(Me._miscellaneousPayment)
			toReturn.Add(Me._miscellaneousRevenue)
			toReturn.Add(Me._vendorPaymentVoucher)
			toReturn.Add(Me._vendorReceiptVoucher)
			toReturn.Add(Me._withdrawal)
			Return toReturn
		End Function
#End Region
		
#Region "Custom Methods"

		''' <summary>Retrieves the entity using a PK value read in from a row.</summary>
		''' <param name="strBankAccountId">Primary key value.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankAccountId As String) As Boolean
			' Every overload ends in Fetch. Nothing here means no prefetch path, no context and
			' all fields read.
			Return FetchUsingPK(strBankAccountId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a PK value read in from a row.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to be used</param>
		''' <param name="strBankAccountId">Primary key value.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankAccountId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return FetchUsingPK(strBankAccountId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a PK value read in from a row.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to be used</param>
		''' <param name="contextToUse">the context instance to use for the fetch. It will hold afterwards the entity instance fetched, related instances are allocated in its IEntityCollection instances.</param>
		''' <param name="strBankAccountId">Primary key value.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankAccountId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
			' Fields are not excluded on this path because Nothing is passed for
			' excludedIncludedFields.
			Return Fetch(strBankAccountId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves the entity using a PK value read in from a row.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to be used</param>
		''' <param name="contextToUse">the context instance to use for the fetch. It will hold afterwards the entity instance fetched, related instances are allocated in its IEntityCollection instances.</param>
		''' <param name="excludedIncludedFields">Excluded included fields which will not be retrieved.</param>
		''' <param name="strBankAccountId">Primary key value.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strBankAccountId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strBankAccountId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity using its primary key value.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the current StrBankAccountId in memory, so a key changed since loading
			' fetches by the new value. No prefetch path, context or field exclusion is applied.
			Return Fetch(Me.StrBankAccountId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests the original field value of the passed fieldIndex for NULL.</summary>
		''' <param name="fieldIndex">Index of the field to test.</param>
		''' <returns>True if it is null, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As BankAccountFieldIndex) As Boolean
			' This reads IsNull on the stored field object, which reflects the value as originally
			' read. TestCurrentFieldValueForNull checks the value as changed since then. The two
			' can differ on a modified entity.
			Return CType(MyBase.Fields(CInt(fieldIndex)), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests if the current field value of the passed fieldIndex is NULL</summary>
		''' <param name="fieldIndex">Fieldindex.</param>
		''' <returns>true if NULL, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As BankAccountFieldIndex) As Boolean
			' The index is converted to Int, so it must be a member of BankAccountFieldIndex for
			' this entity.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Returns all the relations this entity has with other entities, the relation object objects are allocated in a new list and returned.</summary>
		''' <returns>A list of all relations of this entity to other entity types, if this entity has no relations, it resturn an empty list.</returns>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' A new BankAccountRelations and a new list are built on each call, so callers may
			' change the result without affecting others.
			Return New BankAccountRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related AccountCheque entities.</summary>
		Public Function GetMultiAccountCheque(ByVal forceFetch As Boolean) As AccountChequeCollection
			' The collection's current factory and no filter are used, so this call honours a
			' factory set by an earlier overload.
			Return GetMultiAccountCheque(forceFetch, _accountCheque.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related AccountCheque entities, using the passed entity factory.</summary>
		Public Function GetMultiAccountCheque(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As AccountChequeCollection
			Return GetMultiAccountCheque(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related AccountCheque entities, using the passed filter.</summary>
		Public Function GetMultiAccountCheque(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As AccountChequeCollection
			' A Nothing Filter loads every row for this bank account. A filter narrows the rows
			' inside this account only.
			Return GetMultiAccountCheque(forceFetch, _accountCheque.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related AccountCheque entities, using the passed entity factory and filter.</summary>
		Public Overridable Function GetMultiAccountCheque(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As AccountChequeCollection
			' The lazy-load gate runs a query only if this collection has not been loaded yet,
			' forceFetch is set, or the always-fetch flag is on. It never queries while the entity
			' is serializing, deserializing or in design mode. In those states the caller gets
			' whatever the collection already holds, which may be empty.
			If (Not _alreadyFetchedAccountCheque Or forceFetch Or _alwaysFetchAccountCheque) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' The collection joins this entity's transaction before fetching, so the query
				' runs inside the same transaction. The ParticipatesInTransaction check keeps it
				' from being added twice on repeated calls.
				If MyBase.ParticipatesInTransaction AndAlso Not _accountCheque.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_accountCheque)
				End If
				' Without forceFetch the collection is not cleared first, so items already held in
				' memory stay next to the fetched rows. With forceFetch it is cleared and reloaded
				' from the database only.
				_accountCheque.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory keeps the collection's current factory. A factory passed here
				' stays on the collection for all later fetches, including the short overloads
				' that read EntityFactoryToUse back.
				If Not entityFactoryToUse Is Nothing Then
					_accountCheque.EntityFactoryToUse = entityFactoryToUse
				End If
				' The position of Me in GetMultiManyToOne chooses the foreign key the rows are
				' filtered on. Here it is the only parent argument.
				_accountCheque.GetMultiManyToOne(Me, Filter)
				' This is reset straight after the fetch so that later direct GetMulti calls on
				' the shared collection clear it as usual. If GetMultiManyToOne throws, this line
				' and the flag below are skipped.
				_accountCheque.SuppressClearInGetMulti = False
				' The flag is set only after a fetch that did not throw, so a failed load is
				' retried on the next call.
				_alreadyFetchedAccountCheque = True
			End If
			' The same collection instance is returned on every call, so every caller shares one
			' list and sees the others' changes.
			Return _accountCheque
		End Function

		''' <summary>Sets the collection parameters for the AccountCheque collection.</summary>
		Public Overridable Sub SetCollectionParametersAccountCheque(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' These settings stay on the collection and take effect only at the next fetch. Rows
			' already loaded are not trimmed or re-sorted, so call this before the first GetMulti
			' or pass forceFetch afterwards.
			_accountCheque.SortClauses = sortClauses
			_accountCheque.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related BankDeposit entities.</summary>
		Public Function GetMultiBankDeposit(ByVal forceFetch As Boolean) As BankDepositCollection
			Return GetMultiBankDeposit(forceFetch, _bankDeposit.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related BankDeposit entities, using the passed entity factory.</summary>
		Public Function GetMultiBankDeposit(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As BankDepositCollection
			Return GetMultiBankDeposit(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related BankDeposit entities, using the passed filter.</summary>
		Public Function GetMultiBankDeposit(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As BankDepositCollection
			Return GetMultiBankDeposit(forceFetch, _bankDeposit.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related BankDeposit entities, using the passed entity factory and filter.</summary>
		Public Overridable Function GetMultiBankDeposit(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As BankDepositCollection
			If (Not _alreadyFetchedBankDeposit Or forceFetch Or _alwaysFetchBankDeposit) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankDeposit.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankDeposit)
				End If
				_bankDeposit.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_bankDeposit.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me comes first here and the second parent is Nothing, so it adds no filter.
				_bankDeposit.GetMultiManyToOne(Me, Nothing, Filter)
				_bankDeposit.SuppressClearInGetMulti = False
				_alreadyFetchedBankDeposit = True
			End If
			Return _bankDeposit
		End Function

		''' <summary>Sets the collection parameters for the BankDeposit collection.</summary>
		Public Overridable Sub SetCollectionParametersBankDeposit(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			_bankDeposit.SortClauses = sortClauses
			_bankDeposit.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related BankDepositCash entities.</summary>
		Public Function GetMultiBankDepositCash(ByVal forceFetch As Boolean) As BankDepositCashCollection
			Return GetMultiBankDepositCash(forceFetch, _bankDepositCash.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related BankDepositCash entities, using the passed entity factory.</summary>
		Public Function GetMultiBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As BankDepositCashCollection
			Return GetMultiBankDepositCash(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related BankDepositCash entities, using the passed filter.</summary>
		Public Function GetMultiBankDepositCash(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As BankDepositCashCollection
			Return GetMultiBankDepositCash(forceFetch, _bankDepositCash.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related BankDepositCash entities, using the passed entity factory and filter.</summary>
		Public Overridable Function GetMultiBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As BankDepositCashCollection
			If (Not _alreadyFetchedBankDepositCash Or forceFetch Or _alwaysFetchBankDepositCash) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankDepositCash.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankDepositCash)
				End If
				_bankDepositCash.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_bankDepositCash.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me comes first and both other parents are Nothing, so they add no filter.
				_bankDepositCash.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
				_bankDepositCash.SuppressClearInGetMulti = False
				_alreadyFetchedBankDepositCash = True
			End If
			Return _bankDepositCash
		End Function

		''' <summary>Sets the collection parameters for the BankDepositCash collection.</summary>
		Public Overridable Sub SetCollectionParametersBankDepositCash(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			_bankDepositCash.SortClauses = sortClauses
			_bankDepositCash.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related CustomerPaymentVoucher entities.</summary>
		Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean) As CustomerPaymentVoucherCollection
			Return GetMultiCustomerPaymentVoucher(forceFetch, _customerPaymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related CustomerPaymentVoucher entities, using the passed entity factory.</summary>
		Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As CustomerPaymentVoucherCollection
			Return GetMultiCustomerPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related CustomerPaymentVoucher entities, using the passed filter.</summary>
		Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As CustomerPaymentVoucherCollection
			Return GetMultiCustomerPaymentVoucher(forceFetch, _customerPaymentVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related CustomerPaymentVoucher entities, using the passed entity factory and filter.</summary>
		Public Overridable Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As CustomerPaymentVoucherCollection
			If (Not _alreadyFetchedCustomerPaymentVoucher Or forceFetch Or _alwaysFetchCustomerPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerPaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerPaymentVoucher)
				End If
				_customerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_customerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me sits second of six parent arguments. Each Nothing leaves that parent
				' unfiltered, so only the bank account relation limits the rows. Moving Me to
				' another position filters on a different relation.
				_customerPaymentVoucher.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Nothing, Filter)
				_customerPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerPaymentVoucher = True
			End If
			Return _customerPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the CustomerPaymentVoucher collection.</summary>
		Public Overridable Sub SetCollectionParametersCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			_customerPaymentVoucher.SortClauses = sortClauses
			_customerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related CustomerReceiptVoucher entities.</summary>
		Public Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CustomerReceiptVoucherCollection
			Return GetMultiCustomerReceiptVoucher(forceFetch, _customerReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related CustomerReceiptVoucher entities, using the passed entity factory.</summary>
		Public Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As CustomerReceiptVoucherCollection
			Return GetMultiCustomerReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related CustomerReceiptVoucher entities, using the passed filter.</summary>
		Public Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As CustomerReceiptVoucherCollection
			Return GetMultiCustomerReceiptVoucher(forceFetch, _customerReceiptVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related CustomerReceiptVoucher entities, using the passed entity factory and filter.</summary>
		Public Overridable Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As CustomerReceiptVoucherCollection
			If (Not _alreadyFetchedCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCustomerReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerReceiptVoucher)
				End If
				_customerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_customerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Same argument layout as the payment voucher fetch. Me must stay in the second
				' position to filter on this bank account.
				_customerReceiptVoucher.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Nothing, Filter)
				_customerReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerReceiptVoucher = True
			End If
			Return _customerReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the CustomerReceiptVoucher collection.</summary>
		Public Overridable Sub SetCollectionParametersCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			_customerReceiptVoucher.SortClauses = sortClauses
			_customerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related EmployeePaymentVoucher entities.</summary>
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean) As EmployeePaymentVoucherCollection
			Return GetMultiEmployeePaymentVoucher(forceFetch, _employeePaymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related EmployeePaymentVoucher entities, using the passed entity factory.</summary>
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As EmployeePaymentVoucherCollection
			Return GetMultiEmployeePaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related EmployeePaymentVoucher entities, using the passed filter.</summary>
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As EmployeePaymentVoucherCollection
			Return GetMultiEmployeePaymentVoucher(forceFetch, _employeePaymentVoucher.EntityFactoryToUse, Filter)
		End Function
#End Region

	End Class
End Namespace
