' Lazy-loads data related to one account cheque through LLBLGen Pro's self-servicing ORM classes.
' It fetches several m:n collections of payment types and one of vendors, each filtered on the
' cheque's StrChequeId, plus the single linked bank account, and caches each behind its own
' already-fetched flag. The loaded members are handed to an active context or exposed by name, and
' inserts and updates go through an AccountChequeDAO using the entity's transaction. Two init
' routines prepare the entity. One builds an empty new entity. The other loads one by primary key,
' and OnInitializing and OnInitialized bracket the work in both.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses

	Partial Public MustInherit Class AccountChequeEntityBase
		Inherits CommonEntityBase


		' __LLBLGENPRO_USER_CODE_REGION_START AdditionalPrivateMembers
		' __LLBLGENPRO_USER_CODE_REGION_END
		



#Region "Class Property Declarations"
		''' <summary>
		''' Builds this cheque's payment-type list on demand and caches it in
		''' _paymentTypeCollectionViaCustomerPaymentVoucher. A query runs only if the list has not
		''' been fetched, forceFetch is True or the always-fetch flag is set. It never runs while
		''' the entity is serializing, deserializing or in design mode, and in every other case the
		''' cached collection comes back unchanged. For example, two calls with forceFetch False
		''' query once, and the second returns the same object.
		''' </summary>
		Public Overridable Function GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
			If ( Not _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode

				' --- Start LLBLGen Pro Adjustment Code ---
				#Region "LLBLGen Pro Adjustment Code"

				' Enlists the collection in the transaction this entity belongs to, so its fetch
				' reads within that same transaction. The ParticipatesInTransaction check keeps it
				' from being added a second time on repeat calls.
				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaCustomerPaymentVoucher)
				End If
				
				#End Region
				' --- End LLBLGen Pro Adjustment Code ---

				
				Dim _filter As IPredicateExpression = New PredicateExpression
				' Keeps only rows linked to this cheque by its StrChequeId. The last argument is
				' an object alias, so the predicate applies to the cheque field under that alias
				' in the join built from the relations passed to GetMulti below, not to the
				' payment type table.
				_filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId,"AccountChequeEntity__"))

				
				' With forceFetch False the collection is not cleared first, so fetched rows are
				' added to whatever it already holds. A forced fetch empties it and reloads from
				' scratch.
				_paymentTypeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				
				' A Nothing factory keeps the collection's current one. The one-argument overloads
				' pass that same current factory, so for them this assignment changes nothing.
				If (entityFactoryToUse IsNot Nothing) Then
					_paymentTypeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relations looked up by this field name supply the joins of the m:n path from
				' payment types back to the cheque. The name must match the one the relations are
				' registered under.
				_paymentTypeCollectionViaCustomerPaymentVoucher.GetMulti(_filter, Me.GetRelationsForField("PaymentTypeCollectionViaCustomerPaymentVoucher"))
				' Restores normal clearing so that a later GetMulti made directly on the
				' collection, outside this method, starts from an empty list.
				_paymentTypeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti=False
				' Set even when the query returns no rows, so an empty result is cached too. Later
				' calls without forceFetch or the always-fetch flag do not query again.
				_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = True
			End If
			return _paymentTypeCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary>
		''' Stores the row limit and sort order on the collection for its next GetMulti. It runs no
		''' query itself, so to apply new settings to an already fetched list, call the getter with
		''' forceFetch True.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaCustomerPaymentVoucher(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression) 
			Me._paymentTypeCollectionViaCustomerPaymentVoucher.SortClauses=sortClauses
			Me._paymentTypeCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves the related entity collection 'PaymentTypeCollectionViaWithdrawal', using a relation of type 'm:n'	 using a predicate.</summary>
		''' <returns>Filled collection of PaymentTypeEntity objects.</returns>
		Public Function GetMultiPaymentTypeCollectionViaWithdrawal(forceFetch As Boolean) As PaymentTypeCollection
			' Passes the collection's own current factory, so callers of this overload never
			' change which factory builds the fetched entities.
			Return GetMultiPaymentTypeCollectionViaWithdrawal(forceFetch, Me._paymentTypeCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection 'PaymentTypeCollectionViaWithdrawal', using a relation of type 'm:n'	 using a predicate.</summary>
		''' <returns>Filled collection of PaymentTypeEntity objects.</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaWithdrawal(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
			' Same caching rule as the customer payment voucher getter, but with its own
			' already-fetched and always-fetch flags, so each relation is fetched and cached
			' independently of the others.
			If ( Not _alreadyFetchedPaymentTypeCollectionViaWithdrawal Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode

				' --- Start LLBLGen Pro Adjustment Code ---
				#Region "LLBLGen Pro Adjustment Code"

				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaWithdrawal.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaWithdrawal)
				End If
				
				#End Region
				' --- End LLBLGen Pro Adjustment Code ---

				
				Dim _filter As IPredicateExpression = New PredicateExpression
				' The filter is rebuilt on every fetch from the current StrChequeId, so after the
				' cheque id changes, a forced fetch queries for the new id.
				_filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId,"AccountChequeEntity__"))

				
				' Example: a first fetch returns three rows. A later call with the always-fetch
				' flag set and forceFetch False keeps those three and adds the new result to them,
				' while forceFetch True empties the list before reading.
				_paymentTypeCollectionViaWithdrawal.SuppressClearInGetMulti=Not forceFetch
				
				If (entityFactoryToUse IsNot Nothing) Then
					_paymentTypeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaWithdrawal.GetMulti(_filter, Me.GetRelationsForField("PaymentTypeCollectionViaWithdrawal"))
				_paymentTypeCollectionViaWithdrawal.SuppressClearInGetMulti=False
				_alreadyFetchedPaymentTypeCollectionViaWithdrawal = True
			End If
			return _paymentTypeCollectionViaWithdrawal
		End Function

		''' <summary>
		''' Values are stored as given and take effect only on the next fetch of this collection,
		''' not on rows it already holds.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaWithdrawal(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression) 
			Me._paymentTypeCollectionViaWithdrawal.SortClauses=sortClauses
			Me._paymentTypeCollectionViaWithdrawal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves the related entity collection 'PaymentTypeCollectionViaEmployeeSalaryDetail', using a relation of type 'm:n'	 using a predicate.</summary>
		''' <returns>Filled collection of PaymentTypeEntity objects.</returns>
		Public Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(forceFetch As Boolean) As PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(forceFetch, Me._paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection 'PaymentTypeCollectionViaEmployeeSalaryDetail', using a relation of type 'm:n'	 using a predicate.</summary>
		''' <returns>Filled collection of PaymentTypeEntity objects.</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
			' The fetch block is skipped while the entity is being serialized or deserialized, so
			' reading this during that process returns the collection in whatever state it already
			' has.
			If ( Not _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode

				' --- Start LLBLGen Pro Adjustment Code ---
				#Region "LLBLGen Pro Adjustment Code"

				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaEmployeeSalaryDetail)
				End If
				
				#End Region
				' --- End LLBLGen Pro Adjustment Code ---

				
				Dim _filter As IPredicateExpression = New PredicateExpression
				_filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId,"AccountChequeEntity__"))

				
				_paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=Not forceFetch
				
				If (entityFactoryToUse IsNot Nothing) Then
					_paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' GetMulti uses the sort clauses and row limit set earlier through the matching
				' SetCollectionParameters method. Those must be set before this call to affect the
				' result.
				_paymentTypeCollectionViaEmployeeSalaryDetail.GetMulti(_filter, Me.GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"))
				_paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
				_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
			End If
			return _paymentTypeCollectionViaEmployeeSalaryDetail
		End Function

		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeSalaryDetail(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression) 
			Me._paymentTypeCollectionViaEmployeeSalaryDetail.SortClauses=sortClauses
			Me._paymentTypeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves the related entity collection 'PaymentTypeCollectionViaMiscellaneousPayment', using a relation of type 'm:n'	 using a predicate.</summary>
		''' <returns>Filled collection of PaymentTypeEntity objects.</returns>
		Public Function GetMultiPaymentTypeCollectionViaMiscellaneousPayment(forceFetch As Boolean) As PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaMiscellaneousPayment(forceFetch, Me._paymentTypeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection 'PaymentTypeCollectionViaMiscellaneousPayment', using a relation of type 'm:n'	 using a predicate.</summary>
		''' <returns>Filled collection of PaymentTypeEntity objects.</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaMiscellaneousPayment(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
			' An overriding class may change how this relation loads, but callers of the
			' one-argument overload reach it through this version too.
			If ( Not _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode

				' --- Start LLBLGen Pro Adjustment Code ---
				#Region "LLBLGen Pro Adjustment Code"

				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaMiscellaneousPayment)
				End If
				
				#End Region
				' --- End LLBLGen Pro Adjustment Code ---

				
				Dim _filter As IPredicateExpression = New PredicateExpression
				_filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId,"AccountChequeEntity__"))

				
				_paymentTypeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=Not forceFetch
				
				If (entityFactoryToUse IsNot Nothing) Then
					_paymentTypeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaMiscellaneousPayment.GetMulti(_filter, Me.GetRelationsForField("PaymentTypeCollectionViaMiscellaneousPayment"))
				_paymentTypeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				' From here on, only forceFetch True or the always-fetch flag trigger a new query.
				' Database changes made since this fetch are not seen otherwise.
				_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = True
			End If
			return _paymentTypeCollectionViaMiscellaneousPayment
		End Function

		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaMiscellaneousPayment(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression) 
			Me._paymentTypeCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			Me._paymentTypeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves the related entity collection 'PaymentTypeCollectionViaVendorPaymentVoucher', using a relation of type 'm:n'	 using a predicate.</summary>
		''' <returns>Filled collection of PaymentTypeEntity objects.</returns>
		Public Function GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(forceFetch As Boolean) As PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(forceFetch, Me._paymentTypeCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection 'PaymentTypeCollectionViaVendorPaymentVoucher', using a relation of type 'm:n'	 using a predicate.</summary>
		''' <returns>Filled collection of PaymentTypeEntity objects.</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
			' Same flow as the other payment-type getters, filtered on the cheque id, with
			' relations taken from the vendor payment voucher field name.
			If ( Not _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode

				' --- Start LLBLGen Pro Adjustment Code ---
				#Region "LLBLGen Pro Adjustment Code"

				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaVendorPaymentVoucher)
				End If
				
				#End Region
				' --- End LLBLGen Pro Adjustment Code ---

				
				Dim _filter As IPredicateExpression = New PredicateExpression
				_filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId,"AccountChequeEntity__"))

				
				' Setting this before the optional factory swap and the query keeps the
				' clear-or-merge choice in place for the GetMulti call below.
				_paymentTypeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				
				If (entityFactoryToUse IsNot Nothing) Then
					_paymentTypeCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaVendorPaymentVoucher.GetMulti(_filter, Me.GetRelationsForField("PaymentTypeCollectionViaVendorPaymentVoucher"))
				_paymentTypeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = True
			End If
			return _paymentTypeCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>
		''' A maxNumberOfItemsToReturn of zero is passed straight to the collection; how GetMulti
		''' treats it is decided there, not here.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaVendorPaymentVoucher(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression) 
			Me._paymentTypeCollectionViaVendorPaymentVoucher.SortClauses=sortClauses
			Me._paymentTypeCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves the related entity collection 'VendorCollectionViaVendorPaymentVoucher', using a relation of type 'm:n'	 using a predicate.</summary>
		''' <returns>Filled collection of VendorEntity objects.</returns>
		Public Function GetMultiVendorCollectionViaVendorPaymentVoucher(forceFetch As Boolean) As VendorCollection
			Return GetMultiVendorCollectionViaVendorPaymentVoucher(forceFetch, Me._vendorCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection 'VendorCollectionViaVendorPaymentVoucher', using a relation of type 'm:n'	 using a predicate.</summary>
		''' <returns>Filled collection of VendorEntity objects.</returns>
		Public Overridable Function GetMultiVendorCollectionViaVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As VendorCollection
			' The query shape matches the payment-type getters, but the relations passed below
			' lead to vendor rows, so the result is a VendorCollection cached in its own field.
			If ( Not _alreadyFetchedVendorCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchVendorCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode

				' --- Start LLBLGen Pro Adjustment Code ---
				#Region "LLBLGen Pro Adjustment Code"

				If Me.ParticipatesInTransaction AndAlso Not Me._vendorCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._vendorCollectionViaVendorPaymentVoucher)
				End If
				
				#End Region
				' --- End LLBLGen Pro Adjustment Code ---

				
				Dim _filter As IPredicateExpression = New PredicateExpression
				_filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId,"AccountChequeEntity__"))

				
				_vendorCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				
				If (entityFactoryToUse IsNot Nothing) Then
					_vendorCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name string selects the relations for the vendor path; a name that
				' does not match a registered field would give GetMulti different or no joins.
				_vendorCollectionViaVendorPaymentVoucher.GetMulti(_filter, Me.GetRelationsForField("VendorCollectionViaVendorPaymentVoucher"))
				_vendorCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = True
			End If
			return _vendorCollectionViaVendorPaymentVoucher
		End Function

		Public Overridable Sub SetCollectionParametersVendorCollectionViaVendorPaymentVoucher(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression) 
			Me._vendorCollectionViaVendorPaymentVoucher.SortClauses=sortClauses
			Me._vendorCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'm:1'  <br/></summary>
		''' <returns>A fetched related entity of type 'BankAccountEntity' or a new entity of that type if it wasn't found and DefaultReturnEntityForMExpectedButNotFound was enabled on the used prefetch path element </returns>
		Public Overridable Function GetSingleBankAccount() As BankAccountEntity
			' Never forces a read, so after one successful fetch this returns the cached bank
			' account unless the always-fetch flag is set.
			Return GetSingleBankAccount(false)
		End Function

		''' <summary> Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'm:1'  <br/></summary>
		''' <returns>A fetched related entity of type 'BankAccountEntity' or a new entity of that type if it wasn't found and forceFetch is set to true</returns>
		Overridable Public Function GetSingleBankAccount(forceFetch As Boolean) As BankAccountEntity
			' Unlike the collection getters, the flag below is set only when the read finds a row,
			' so failed lookups are retried on later calls.
			If ( Not _alreadyFetchedBankAccount Or forceFetch Or _alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode
				' Decides whether a database read happens at all for this m:1 relation. When it
				' returns False, no fetch is attempted and fetchSucceeded stays False.
				Dim doReturnRelatedEntity As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.BankAccountEntityUsingStrBankAccountId)
				' A new instance is made on every pass. It serves as the fetch target, or as the
				' empty placeholder when nothing is found.
				Dim entity As New BankAccountEntity()
				' Enlisted before fetching so the read happens in this entity's transaction. It is
				' removed again below if the fetch fails, so an unused instance does not stay
				' enlisted.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
 
				Dim fetchSucceeded as Boolean = false
				If doReturnRelatedEntity Then 
					' Looks up the bank account by the cheque's StrBankAccountId foreign key. The
					' result is False when no row has that key.
					fetchSucceeded = entity.FetchUsingPK(Me.StrBankAccountId)
				End If

				If fetchSucceeded Then
					' entity found, ok.
					If Me.ActiveContext IsNot Nothing Then
						' Swaps in the instance the active context already tracks for this bank
						' account, if any, so entities in one context share a single object per
						' row.
						entity = DirectCast(Me.ActiveContext.Get(entity), BankAccountEntity)
					End If
					Me.BankAccount = entity
				else
					' Not found or not read. With the returns-new flag set, a fresh empty entity
					' is assigned when a read was attempted, or when no bank account is held yet.
					' Otherwise, the existing one is kept.
					If Me._bankAccountReturnsNewIfNotFound Then
						' lazy loading isn't enabled, we already fetched it before or we already found out it doesn't exist, so we create an empty entity. 
						If doReturnRelatedEntity OrElse Not doReturnRelatedEntity AndAlso Me._bankAccount Is Nothing Then
							' If _bankAccount Is Nothing, create a new entity, otherwise use the existing empty entity. The value fields will be reset to the defaults.
							Me.BankAccount = entity
						End If
					Else
						' With the returns-new flag off, a missing row leaves the cheque with no
						' bank account, and the caller gets Nothing.
						Me.BankAccount = Nothing
					End If
				End if
				' Example: a foreign key with no matching row leaves this False, so the next call
				' reads again instead of returning a cached miss.
				_alreadyFetchedBankAccount	= fetchSucceeded
				' Only the failed case removes the instance; a found entity stays in the
				' transaction together with this cheque.
				If Me.ParticipatesInTransaction AndAlso Not fetchSucceeded Then
					Me.Transaction.Remove(entity)
				End If
		   End If
			' May be Nothing when no row was found and the returns-new flag is off.
			Return _bankAccount
		End Function
		
#End Region


		''' <summary>Adds the internals (sub-EntityCollections and Entities) to the IActiveContext</summary>
		''' <remarks>This method should not be called by others than the ORM code. Use Context.Add(IEntity) to add entities, which will call this method. </remarks>
		Protected Overrides Sub AddInternalsToContext()
			
			' Points every related collection at this entity's context, so entities they fetch
			' later are tracked there too. The collections are used without a Nothing check, so
			' they must already exist when this runs.
			Me._customerPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._employeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._employeeSalaryDetail.ActiveContext = Me.ActiveContext
			Me._miscellaneousPayment.ActiveContext = Me.ActiveContext
			Me._vendorPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._withdrawal.ActiveContext = Me.ActiveContext
			Me._bankCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._bankAccountCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			Me._bankAccountCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			Me._bankAccountCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._bankAccountCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._bankAccountCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			Me._bankAccountCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			Me._customerCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._employeeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._employeeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			Me._employeePurposeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._employeeSalaryCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			Me._payeeCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			Me._payeeCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			Me._paymentTypeCollectionViaEmployeePaymentVoucher.ActiveContext = Me.ActiveContext
			Me._paymentTypeCollectionViaCustomerPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._paymentTypeCollectionViaWithdrawal.ActiveContext = Me.ActiveContext
			Me._paymentTypeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
			Me._paymentTypeCollectionViaMiscellaneousPayment.ActiveContext = Me.ActiveContext
			Me._paymentTypeCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
			Me._vendorCollectionViaVendorPaymentVoucher.ActiveContext = Me.ActiveContext
			' The single related bank account is optional and may not be loaded, so it is guarded,
			' unlike the collections above.
			If Me._bankAccount IsNot Nothing Then
				Me._bankAccount.ActiveContext = Me.ActiveContext
			End If
		End Sub


#Region "Custom Entity code"

		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
        ' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

		
		''' <summary>
		''' A DAO instance is created per call. AddNew writes the current Fields within this
		''' entity's transaction and returns whether the insert succeeded.
		''' </summary>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As AccountChequeDAO = DirectCast(CreateDAOInstance(), AccountChequeDAO)
			Return dao.AddNew(Fields, Me.Transaction) 
		End Function
		
		''' <summary>
		''' Writes changed fields of the existing row, identified by this entity's fields, using the
		''' same transaction as inserts.
		''' </summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As AccountChequeDAO = DirectCast(CreateDAOInstance(), AccountChequeDAO)
			Return dao.UpdateExisting(Fields, Me.Transaction)	
		End Function
		
		''' <summary>
		''' Same update, but the row must also satisfy updateRestriction, for example a concurrency
		''' check on a column value.
		''' </summary>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As AccountChequeDAO = DirectCast(CreateDAOInstance(), AccountChequeDAO)
			Return dao.UpdateExisting(Fields, Me.Transaction, updateRestriction)
		End Function
		
        ''' <summary>
        ''' Sets up an entity with no database row. IsNew True makes a later save take the insert
        ''' path. The members are initialised after Fields exists, and the OnInitializing and
        ''' OnInitialized hooks bracket the whole setup.
        ''' </summary>
        Protected Overridable Sub InitClassEmpty(validatorToUse as IValidator)
			OnInitializing()
			Fields = CreateFields()
			IsNew = True
			Validator = validatorToUse
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
            ' __LLBLGENPRO_USER_CODE_REGION_END
            OnInitialized()
		End Sub

		''' <summary>
		''' Builds the field set for the account cheque type from the factory. Being overridable
		''' lets a derived class supply a different field set for both init paths.
		''' </summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)
		End Function


		''' <summary>
		''' Gives a new Transaction with the requested isolation level and name whenever the base
		''' class needs one for this entity.
		''' </summary>
		Protected Overrides Function CreateTransaction( ByVal levelOfIsolation As IsolationLevel,byVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary>
		''' Supplies the provider used to get default values for field types when a field has no
		''' value.
		''' </summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return new TypeDefaultValue()
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMethods
        ' __LLBLGENPRO_USER_CODE_REGION_END
        #Region "Included code"

        #End Region

		''' <summary>
		''' Returns the in-memory related members keyed by field name, with no fetching. Unfetched
		''' collections appear as they are, and BankAccount may be Nothing. Dictionary.Add throws on
		''' a repeated key, so each name must be unique.
		''' </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)
			toReturn.Add("BankAccount", _bankAccount)
			toReturn.Add("CustomerPaymentVoucher", _customerPaymentVoucher)
			toReturn.Add("EmployeePaymentVoucher", _employeePaymentVoucher)
			toReturn.Add("EmployeeSalaryDetail", _employeeSalaryDetail)
			toReturn.Add("MiscellaneousPayment", _miscellaneousPayment)
			toReturn.Add("VendorPaymentVoucher", _vendorPaymentVoucher)
			toReturn.Add("Withdrawal", _withdrawal)
			toReturn.Add("BankCollectionViaVendorPaymentVoucher", _bankCollectionViaVendorPaymentVoucher)
			toReturn.Add("BankAccountCollectionViaEmployeeSalaryDetail", _bankAccountCollectionViaEmployeeSalaryDetail)
			toReturn.Add("BankAccountCollectionViaWithdrawal", _bankAccountCollectionViaWithdrawal)
			toReturn.Add("BankAccountCollectionViaVendorPaymentVoucher", _bankAccountCollectionViaVendorPaymentVoucher)
			toReturn.Add("BankAccountCollectionViaCustomerPaymentVoucher", _bankAccountCollectionViaCustomerPaymentVoucher)
			toReturn.Add("BankAccountCollectionViaMiscellaneousPayment", _bankAccountCollectionViaMiscellaneousPayment)
			toReturn.Add("BankAccountCollectionViaEmployeePaymentVoucher", _bankAccountCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CashAccountCollectionViaEmployeeSalaryDetail", _cashAccountCollectionViaEmployeeSalaryDetail)
			toReturn.Add("CashAccountCollectionViaMiscellaneousPayment", _cashAccountCollectionViaMiscellaneousPayment)
			toReturn.Add("CashAccountCollectionViaVendorPaymentVoucher", _cashAccountCollectionViaVendorPaymentVoucher)
			toReturn.Add("CashAccountCollectionViaCustomerPaymentVoucher", _cashAccountCollectionViaCustomerPaymentVoucher)
			toReturn.Add("CashAccountCollectionViaWithdrawal", _cashAccountCollectionViaWithdrawal)
			toReturn.Add("CashAccountCollectionViaEmployeePaymentVoucher", _cashAccountCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CurrencyCollectionViaEmployeePaymentVoucher", _currencyCollectionViaEmployeePaymentVoucher)
			toReturn.Add("CurrencyCollectionViaCustomerPaymentVoucher", _currencyCollectionViaCustomerPaymentVoucher)
			toReturn.Add("CurrencyCollectionViaMiscellaneousPayment", _currencyCollectionViaMiscellaneousPayment)
			toReturn.Add("CurrencyCollectionViaEmployeeSalaryDetail", _currencyCollectionViaEmployeeSalaryDetail)
			toReturn.Add("CustomerCollectionViaCustomerPaymentVoucher", _customerCollectionViaCustomerPaymentVoucher)
			toReturn.Add("EmployeeCollectionViaEmployeePaymentVoucher", _employeeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("EmployeeCollectionViaEmployeeSalaryDetail", _employeeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("EmployeePurposeCollectionViaEmployeePaymentVoucher", _employeePurposeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("EmployeeSalaryCollectionViaEmployeeSalaryDetail", _employeeSalaryCollectionViaEmployeeSalaryDetail)
			toReturn.Add("PayeeCollectionViaWithdrawal", _payeeCollectionViaWithdrawal)
			toReturn.Add("PayeeCollectionViaMiscellaneousPayment", _payeeCollectionViaMiscellaneousPayment)
			toReturn.Add("PaymentTypeCollectionViaEmployeePaymentVoucher", _paymentTypeCollectionViaEmployeePaymentVoucher)
			toReturn.Add("PaymentTypeCollectionViaCustomerPaymentVoucher", _paymentTypeCollectionViaCustomerPaymentVoucher)
			toReturn.Add("PaymentTypeCollectionViaWithdrawal", _paymentTypeCollectionViaWithdrawal)
			toReturn.Add("PaymentTypeCollectionViaEmployeeSalaryDetail", _paymentTypeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("PaymentTypeCollectionViaMiscellaneousPayment", _paymentTypeCollectionViaMiscellaneousPayment)
			toReturn.Add("PaymentTypeCollectionViaVendorPaymentVoucher", _paymentTypeCollectionViaVendorPaymentVoucher)
			toReturn.Add("VendorCollectionViaVendorPaymentVoucher", _vendorCollectionViaVendorPaymentVoucher)
			Return toReturn
		End Function
		
		''' <summary>
		''' Here InitClassMembers runs before CreateFields, the reverse of InitClassEmpty. The
		''' prefetch path lets related data load in the same fetch.
		''' </summary>
		Protected Overridable Sub InitClassFetch(strChequeId As String, validatorToUse As IValidator, prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Validator = validatorToUse
			InitClassMembers()
			Fields = CreateFields()
			
			' Reads the row whose primary key is strChequeId into the new Fields and returns False
			' when no row matches.
			Dim wasSuccessful as Boolean = Fetch(strChequeId, prefetchPathToUse, Nothing, Nothing)
			' An unknown id leaves the entity marked new, so saving it later takes the insert path
			' with whatever field values it holds.
			IsNew = Not wasSuccessful
			
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
            ' __LLBLGENPRO_USER_CODE_REGION_END
            OnInitialized()
		End Sub


		' __LLBLGENPRO_USER_CODE_REGION_START PrivateClassCode
        ' __LLBLGENPRO_USER_CODE_REGION_END

	End Class
End Namespace
