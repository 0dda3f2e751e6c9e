Namespace EntityClasses
	Partial Public MustInherit Class AccountChequeEntityBase
		Inherits CommonEntityBase

		
#Region "Class Property Declarations"

		''' <summary>Retrieves the related entity (collection) of type 'BankAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection

			' The collection is loaded once and then served from memory. It is read again only
			' when it has never been fetched, when forceFetch is True, or when the always-fetch
			' flag is set. No query runs while the entity is being serialized, deserialized or
			' used in a designer. In that case whatever the collection holds, possibly nothing, is
			' returned.
			If ( (Not _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment) Or forceFetch Or _alwaysFetchBankAccountCollectionViaMiscellaneousPayment) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				' When this entity takes part in a transaction, the collection is enlisted in the
				' same one. Its query then runs on that transaction's connection and sees its
				' uncommitted rows. The ParticipatesInTransaction check keeps it from being added
				' twice.
				If MyBase.ParticipatesInTransaction AndAlso (Not Me._bankAccountCollectionViaMiscellaneousPayment.ParticipatesInTransaction) Then
					Transaction.Add(CType(Me._bankAccountCollectionViaMiscellaneousPayment, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
	
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' Restricts the join to rows linked to this cheque's StrChequeId. The alias names
				' the cheque side of the n:m relations returned by GetRelationsForField, so the
				' two must stay in step.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' gets an array of relations which will be traversed when joining or prefetching
				Me._bankAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps the factory the collection already has, so the one-argument
				' overload changes nothing here.
				If (entityFactoryToUse IsNot Nothing) Then
					Me._bankAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' SuppressClearInGetMulti was set to Not forceFetch just above. A normal fetch
				' therefore adds the rows it reads to what the collection already holds. A forced
				' fetch clears the collection first and drops any unsaved changes in it. The
				' relation set named here must be the one for this same collection, since it
				' supplies the n:m join from the cheque through the miscellaneous payments to the
				' bank accounts.
				Me._bankAccountCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaMiscellaneousPayment"))
				' Restored to the default so that later direct GetMulti calls on this collection
				' clear it as usual. If GetMulti throws, this line and the next are skipped. The
				' flag then stays as set above, and the collection is not marked as fetched, so
				' the next call runs the query again.
				Me._bankAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
						
				' Set only after GetMulti has returned, so a failed query leaves the collection
				' eligible for another attempt.
				Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = True
			End If
			' Returned even when no query ran. Callers get the field itself, so changes they make
			' to it stay on this entity.
			Return Me._bankAccountCollectionViaMiscellaneousPayment
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankAccountCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property BankAccountCollectionViaMiscellaneousPayment is accessed. You can always execute
		''' a forced fetch by calling GetMultiBankAccountCollectionViaMiscellaneousPayment(true, Me.BankAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval of the collection</param>
		''' <param name="sortClauses">The order by specifications for retrieval of the collection</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the elements on the collection object
			Me._bankAccountCollectionViaMiscellaneousPayment.SortClauses = sortClauses
			' These values only take effect at the next query. This method neither fetches nor
			' clears the already-fetched flag. On a collection that is already loaded, they apply
			' only after a forced fetch or with the always-fetch flag set.
			Me._bankAccountCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity (collection) of type 'BankAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Passes the collection's current factory back in, so the factory is left as it is and
			' only forceFetch decides whether to read again.
			Return GetMultiBankAccountCollectionViaEmployeePaymentVoucher(forceFetch, _bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity (collection) of type 'BankAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection

			' Same caching rule as the miscellaneous payment bank accounts: query only when never
			' fetched, forced, or always-fetch is set, and never during serialization,
			' deserialization or design mode.
			If ( (Not _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				' Enlists the collection in this entity's transaction, once, so the read shares
				' its connection.
				If MyBase.ParticipatesInTransaction AndAlso (Not Me._bankAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction) Then
					Transaction.Add(CType(Me._bankAccountCollectionViaEmployeePaymentVoucher, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
	
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' Filters on this cheque's StrChequeId. The alias must match the cheque side of
				' the relations for BankAccountCollectionViaEmployeePaymentVoucher.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' gets an array of relations which will be traversed when joining or prefetching
				Me._bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Merges into the current items unless forceFetch cleared them first. The relation
				' name must match this collection's field.
				Me._bankAccountCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"))
				' Reset so direct GetMulti calls clear the collection again. Skipped if GetMulti
				' throws.
				Me._bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
						
				' Reached only after a successful query.
				Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
			End If
			Return Me._bankAccountCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeePaymentVoucher is accessed. You can always execute
		''' a forced fetch by calling GetMultiBankAccountCollectionViaEmployeePaymentVoucher(true, Me.BankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval of the collection</param>
		''' <param name="sortClauses">The order by specifications for retrieval of the collection</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the elements on the collection object
			Me._bankAccountCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' Applies at the next query only. A loaded collection needs a forced fetch to see the
			' new limit or order.
			Me._bankAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Keeps the existing factory; forceFetch alone decides whether to query.
			Return GetMultiCashAccountCollectionViaEmployeeSalaryDetail(forceFetch, _cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection

			' Skips the query once loaded unless forced or always-fetch is set, and always skips
			' it during serialization, deserialization or design mode.
			If ( (Not _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				' Shares this entity's transaction so the read sees its uncommitted rows.
				If MyBase.ParticipatesInTransaction AndAlso (Not Me._cashAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction) Then
					Transaction.Add(CType(Me._cashAccountCollectionViaEmployeeSalaryDetail, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
	
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' Same StrChequeId filter and cheque alias as the other relation reads. The alias
				' must match the relations fetched for this field.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' gets an array of relations which will be traversed when joining or prefetching
				Me._cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Adds to the existing items unless forceFetch cleared them.
				Me._cashAccountCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"))
				Me._cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
						
				' Left False if GetMulti throws, so the next call retries.
				Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
			End If
			Return Me._cashAccountCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property CashAccountCollectionViaEmployeeSalaryDetail is accessed. You can always execute
		''' a forced fetch by calling GetMultiCashAccountCollectionViaEmployeeSalaryDetail(true, Me.CashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval of the collection</param>
		''' <param name="sortClauses">The order by specifications for retrieval of the collection</param>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the elements on the collection object
			Me._cashAccountCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			' Takes effect only when the collection is next queried.
			Me._cashAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiCashAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Reuses the collection's current factory, so only forceFetch matters.
			Return GetMultiCashAccountCollectionViaMiscellaneousPayment(forceFetch, _cashAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection

			' Cached after the first load. A new query runs only when forced or with always-fetch
			' set, and never while serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment) Or forceFetch Or _alwaysFetchCashAccountCollectionViaMiscellaneousPayment) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				' Enlisted at most once, and only when this entity is in a transaction.
				If MyBase.ParticipatesInTransaction AndAlso (Not Me._cashAccountCollectionViaMiscellaneousPayment.ParticipatesInTransaction) Then
					Transaction.Add(CType(Me._cashAccountCollectionViaMiscellaneousPayment, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
	
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' The cheque alias must match the one used by the relations for
				' CashAccountCollectionViaMiscellaneousPayment.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' gets an array of relations which will be traversed when joining or prefetching
				Me._cashAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._cashAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' A normal fetch merges, a forced one clears first.
				Me._cashAccountCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaMiscellaneousPayment"))
				Me._cashAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
						
				' Set only when the query completed.
				Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = True
			End If
			Return Me._cashAccountCollectionViaMiscellaneousPayment
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property CashAccountCollectionViaMiscellaneousPayment is accessed. You can always execute
		''' a forced fetch by calling GetMultiCashAccountCollectionViaMiscellaneousPayment(true, Me.CashAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval of the collection</param>
		''' <param name="sortClauses">The order by specifications for retrieval of the collection</param>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the elements on the collection object
			Me._cashAccountCollectionViaMiscellaneousPayment.SortClauses = sortClauses
			' No fetch happens here. A collection that is already loaded keeps its old contents
			' until a forced fetch.
			Me._cashAccountCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiCashAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Leaves the factory unchanged.
			Return GetMultiCashAccountCollectionViaVendorPaymentVoucher(forceFetch, _cashAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection

			' Same fetch-once rule. Serialization, deserialization and design mode never trigger a
			' query.
			If ( (Not _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				' Joins this entity's transaction so both use one connection.
				If MyBase.ParticipatesInTransaction AndAlso (Not Me._cashAccountCollectionViaVendorPaymentVoucher.ParticipatesInTransaction) Then
					Transaction.Add(CType(Me._cashAccountCollectionViaVendorPaymentVoucher, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
	
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' Filters by this cheque. The alias is tied to the relations for the vendor
				' payment voucher path.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' gets an array of relations which will be traversed when joining or prefetching
				Me._cashAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._cashAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Existing items are kept unless forceFetch cleared them.
				Me._cashAccountCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaVendorPaymentVoucher"))
				Me._cashAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
						
				' Not reached if GetMulti throws.
				Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = True
			End If
			Return Me._cashAccountCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaVendorPaymentVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaVendorPaymentVoucher is accessed. You can always execute
		''' a forced fetch by calling GetMultiCashAccountCollectionViaVendorPaymentVoucher(true, Me.CashAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval of the collection</param>
		''' <param name="sortClauses">The order by specifications for retrieval of the collection</param>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the elements on the collection object
			Me._cashAccountCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			' Used at the next query only.
			Me._cashAccountCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiCashAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Keeps the current factory.
			Return GetMultiCashAccountCollectionViaCustomerPaymentVoucher(forceFetch, _cashAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection

			' Queries only when never fetched, forced, or always-fetch is set, and never during
			' serialization, deserialization or design mode.
			If ( (Not _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				' Enlisted in this entity's transaction once, when there is one.
				If MyBase.ParticipatesInTransaction AndAlso (Not Me._cashAccountCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction) Then
					Transaction.Add(CType(Me._cashAccountCollectionViaCustomerPaymentVoucher, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
	
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' The cheque alias must match the relations for the customer payment voucher path.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' gets an array of relations which will be traversed when joining or prefetching
				Me._cashAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._cashAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Merges unless forceFetch cleared the collection.
				Me._cashAccountCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerPaymentVoucher"))
				Me._cashAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
						
				' Marked only after a successful read.
				Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = True
			End If
			Return Me._cashAccountCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaCustomerPaymentVoucher is accessed. You can always execute
		''' a forced fetch by calling GetMultiCashAccountCollectionViaCustomerPaymentVoucher(true, Me.CashAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval of the collection</param>
		''' <param name="sortClauses">The order by specifications for retrieval of the collection</param>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the elements on the collection object
			Me._cashAccountCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			' Affects only the next query. Loaded data needs a forced fetch.
			Me._cashAccountCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiCashAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Factory left as it is.
			Return GetMultiCashAccountCollectionViaWithdrawal(forceFetch, _cashAccountCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection

			' Same caching rule as the other relation reads.
			If ( (Not _alreadyFetchedCashAccountCollectionViaWithdrawal) Or forceFetch Or _alwaysFetchCashAccountCollectionViaWithdrawal) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				' Shares the entity's transaction, once.
				If MyBase.ParticipatesInTransaction AndAlso (Not Me._cashAccountCollectionViaWithdrawal.ParticipatesInTransaction) Then
					Transaction.Add(CType(Me._cashAccountCollectionViaWithdrawal, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
	
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' The alias must match the relations for the withdrawal path.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' gets an array of relations which will be traversed when joining or prefetching
				Me._cashAccountCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._cashAccountCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				' A normal fetch adds to what is held, a forced fetch replaces it.
				Me._cashAccountCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaWithdrawal"))
				Me._cashAccountCollectionViaWithdrawal.SuppressClearInGetMulti = False
						
				' Stays False if the query fails.
				Me._alreadyFetchedCashAccountCollectionViaWithdrawal = True
			End If
			Return Me._cashAccountCollectionViaWithdrawal
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaWithdrawal'. These settings will be taken into account
		''' when the property CashAccountCollectionViaWithdrawal is accessed. You can always execute
		''' a forced fetch by calling GetMultiCashAccountCollectionViaWithdrawal(true, Me.CashAccountCollectionViaWithdrawal.EntityFactoryToUse)
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval of the collection</param>
		''' <param name="sortClauses">The order by specifications for retrieval of the collection</param>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the elements on the collection object
			Me._cashAccountCollectionViaWithdrawal.SortClauses = sortClauses
			' Applied at the next query only.
			Me._cashAccountCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Keeps the existing factory.
			Return GetMultiCashAccountCollectionViaEmployeePaymentVoucher(forceFetch, _cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity (collection) of type 'CashAccountEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection

			' Served from memory after the first load unless forced or always-fetch is set. No
			' query runs while serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				' Joins this entity's transaction at most once.
				If MyBase.ParticipatesInTransaction AndAlso (Not Me._cashAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction) Then
					Transaction.Add(CType(Me._cashAccountCollectionViaEmployeePaymentVoucher, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
	
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' The alias must match the relations for the cash account employee payment voucher
				' path.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' gets an array of relations which will be traversed when joining or prefetching
				Me._cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Merges unless forceFetch cleared the collection.
				Me._cashAccountCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"))
				Me._cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
						
				' Set only once GetMulti has returned.
				Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
			End If
			Return Me._cashAccountCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaEmployeePaymentVoucher is accessed. You can always execute
		''' a forced fetch by calling GetMultiCashAccountCollectionViaEmployeePaymentVoucher(true, Me.CashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval of the collection</param>
		''' <param name="sortClauses">The order by specifications for retrieval of the collection</param>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the elements on the collection object
			Me._cashAccountCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' Takes effect on the next query only.
			Me._cashAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity (collection) of type 'CurrencyEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Passes the current factory back, leaving it unchanged.
			Return GetMultiCurrencyCollectionViaEmployeePaymentVoucher(forceFetch, _currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity (collection) of type 'CurrencyEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection

			' Fetch-once rule, with no query during serialization, deserialization or design mode.
			If ( (Not _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				' Enlisted in this entity's transaction once.
				If MyBase.ParticipatesInTransaction AndAlso (Not Me._currencyCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction) Then
					Transaction.Add(CType(Me._currencyCollectionViaEmployeePaymentVoucher, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
	
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' The alias must match the relations for the currency employee payment voucher
				' path.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' gets an array of relations which will be traversed when joining or prefetching
				Me._currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Keeps existing items unless forceFetch cleared them.
				Me._currencyCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"))
				Me._currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
						
				' Left False if the query throws.
				Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
			End If
			Return Me._currencyCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaEmployeePaymentVoucher is accessed. You can always execute
		''' a forced fetch by calling GetMultiCurrencyCollectionViaEmployeePaymentVoucher(true, Me.CurrencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval of the collection</param>
		''' <param name="sortClauses">The order by specifications for retrieval of the collection</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the elements on the collection object
			Me._currencyCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' Used only by the next query. A loaded collection keeps its contents until forced.
			Me._currencyCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity (collection) of type 'CurrencyEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiCurrencyCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Factory unchanged; forceFetch alone decides.
			Return GetMultiCurrencyCollectionViaCustomerPaymentVoucher(forceFetch, _currencyCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity (collection) of type 'CurrencyEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection

			' Same caching rule as the other relation reads.
			If ( (Not _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher) AndAlso (Not MyBase.IsSerializing) AndAlso (Not MyBase.IsDeserializing) AndAlso (Not MyBase.InDesignMode) Then
				' Shares the entity's transaction, added once.
				If MyBase.ParticipatesInTransaction AndAlso (Not Me._currencyCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction) Then
					Transaction.Add(CType(Me._currencyCollectionViaCustomerPaymentVoucher, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
	
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' The alias must match the relations for the currency customer payment voucher
				' path.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.AccountChequeFields.StrChequeId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' gets an array of relations which will be traversed when joining or prefetching
				Me._currencyCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._currencyCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' A normal fetch merges, a forced fetch clears first.
				Me._currencyCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaCustomerPaymentVoucher"))
				Me._currencyCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
						
				' Set only after a successful read.
				Me._alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = True
			End If
			Return Me._currencyCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaCustomerPaymentVoucher is accessed. You can always execute
		''' a forced fetch by calling GetMultiCurrencyCollectionViaCustomerPaymentVoucher(true, Me.CurrencyCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval of the collection</param>
		''' <param name="sortClauses">The order by specifications for retrieval of the collection</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the elements on the collection object
			Me._currencyCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			' Applies at the next query only.
			Me._currencyCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity (collection) of type 'CurrencyEntity', using a relation of type 'n:m'</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related (collection) entity and will refetch the entity from the persistent storage.</param>
		''' <returns>Filled collection of related entities.</returns>
		Public Function GetMultiCurrencyCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Passes the collection's current factory, so only forceFetch decides whether to
			' query.
			Return GetMultiCurrencyCollectionViaMiscellaneousPayment(forceFetch, _currencyCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

#End Region


	End Class
End Namespace
