' Loads, on demand, the currency, employee department and employee job title collections related
' to an account, and caches each one in its own collection field. Each collection has a guarded
' retrieval function, a one-argument overload that passes the collection's current entity factory,
' and a setter that stores sort clauses and a row limit on the same field. A fetch filters on this
' account's StrAccountId, joins through the relations that GetRelationsForField returns for that
' collection's name, and fills the cached collection in place. The setter never queries, so its
' settings only take effect on a later fetch that passes the guard.
Imports System
Imports System.Security.Permissions
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
#End Region


#Region "Custom Methods"
		''' <summary> Retrieves in a multi-shot way, the related CurrencyCollectionViaReceiptVoucher</summary>		
		Public Overridable Function GetMultiCurrencyCollectionViaReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Fetches when the collection is not loaded yet, when the caller forces it, or when
			' the always-fetch flag is on. It never fetches while the entity is being serialized,
			' deserialized or shown in design mode, and those phases get the collection as it
			' stands. Example: already fetched True, forceFetch False and always-fetch False make
			' the first group False, so the cached collection is returned without a query. With
			' forceFetch True the group becomes True and a query runs.
			If ((Not _alreadyFetchedCurrencyCollectionViaReceiptVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlists the collection in this entity's transaction so its query runs within the
				' same transaction. The ParticipatesInTransaction check stops a repeated call from
				' adding the collection a second time.
				If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_currencyCollectionViaReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Keeps only rows joined to an account whose StrAccountId equals this entity's
				' value. The "AccountEntity__" alias points the comparison at the account side of
				' the joined relations, not at the fetched entity's own table.
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				' Without forcing, the collection is not emptied before the fetch, so the fetched
				' rows are added to what it already holds. With forceFetch True it is cleared
				' first, so afterwards it holds only the query result.
				_currencyCollectionViaReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				' A Nothing factory leaves the collection's existing factory in place, so entity
				' creation is unchanged.
				If Not entityFactoryToUse Is Nothing Then
					_currencyCollectionViaReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation name must match this collection exactly, because it selects the
				' joins that link the fetched entity type back to the account. GetMulti also
				' applies any SortClauses and MaxNumberOfItemsToReturn already set on the
				' collection.
				_currencyCollectionViaReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("CurrencyCollectionViaReceiptVoucher"))
				' Resetting the flag right after the fetch means later direct GetMulti calls on
				' this collection clear it as usual, instead of inheriting this call's choice.
				_currencyCollectionViaReceiptVoucher.SuppressClearInGetMulti=False
				' The flag is set only after GetMulti returns. A fetch that throws leaves it
				' False, so the next call tries again.
				_alreadyFetchedCurrencyCollectionViaReceiptVoucher = True
			End If
			' Every call returns the same collection instance, whether or not a query ran. A
			' caller holding that reference therefore sees later refills.
			Return _currencyCollectionViaReceiptVoucher
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaReceiptVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaReceiptVoucher is requested or GetMultiCurrencyCollectionViaReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' add sort clause
			_currencyCollectionViaReceiptVoucher.SortClauses=sortClauses
			' Only stores settings on the collection and runs no query. To see the effect, call
			' this before the first retrieval, or call the retrieval with forceFetch True
			' afterwards, since a collection already marked fetched is not reloaded.
			_currencyCollectionViaReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a multi-shot way, the related CurrencyCollectionViaPaymentVoucher</summary>		
		Public Function GetMultiCurrencyCollectionViaPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Passes the collection's own EntityFactoryToUse, so the two-argument version
			' reassigns the factory it already has. The caller only chooses whether to force the
			' fetch.
			Return GetMultiCurrencyCollectionViaPaymentVoucher(forceFetch, _currencyCollectionViaPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way, the related CurrencyCollectionViaPaymentVoucher</summary>		
		Public Overridable Function GetMultiCurrencyCollectionViaPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Uses the same guard as the other retrievals, but with this collection's own
			' already-fetched and always-fetch flags. Each collection therefore caches on its own,
			' and loading one never marks another as fetched.
			If ((Not _alreadyFetchedCurrencyCollectionViaPaymentVoucher) Or forceFetch Or _alwaysFetchCurrencyCollectionViaPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_currencyCollectionViaPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Every retrieval in this class filters on the same account id and alias. Only the
				' collection field and the relation name change between them.
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				' Example: after a first load of 3 rows, a call with forceFetch False and
				' always-fetch True still queries. The clear is suppressed, so the returned rows
				' are added alongside the existing 3 rather than replacing them.
				_currencyCollectionViaPaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_currencyCollectionViaPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation name must stay in step with the collection field above, or the
				' joins would describe a different path than the one this field caches.
				_currencyCollectionViaPaymentVoucher.GetMulti(filter, Me.GetRelationsForField("CurrencyCollectionViaPaymentVoucher"))
				_currencyCollectionViaPaymentVoucher.SuppressClearInGetMulti=False
				' From here on, calls with forceFetch False return the cached collection until
				' always-fetch is set or a forced call is made.
				_alreadyFetchedCurrencyCollectionViaPaymentVoucher = True
			End If
			Return _currencyCollectionViaPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaPaymentVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaPaymentVoucher is requested or GetMultiCurrencyCollectionViaPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' add sort clause
			_currencyCollectionViaPaymentVoucher.SortClauses=sortClauses
			' Replaces any earlier limit and sort on this collection. The new values persist for
			' every later fetch through this collection, not only the next one.
			_currencyCollectionViaPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a multi-shot way, the related EmployeeDepartmentCollectionViaEmployee</summary>		
		Public Function GetMultiEmployeeDepartmentCollectionViaEmployee(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
			' The employee department collections in this class differ only by trailing
			' underscores. Each suffix has its own field, its own pair of flags and its own
			' relation name, so editing one block means changing all of them together.
			Return GetMultiEmployeeDepartmentCollectionViaEmployee(forceFetch, _employeeDepartmentCollectionViaEmployee.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way, the related EmployeeDepartmentCollectionViaEmployee</summary>		
		Public Overridable Function GetMultiEmployeeDepartmentCollectionViaEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
			' Checks serialization and design mode after the fetch flags, so forcing a fetch still
			' has no effect during those phases.
			If ((Not _alreadyFetchedEmployeeDepartmentCollectionViaEmployee) Or forceFetch Or _alwaysFetchEmployeeDepartmentCollectionViaEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _employeeDepartmentCollectionViaEmployee.ParticipatesInTransaction Then
					Me.Transaction.Add(_employeeDepartmentCollectionViaEmployee)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				' Suppression is tied to forceFetch rather than to the already-fetched flag. An
				' always-fetch refresh without forcing therefore adds rows instead of replacing
				' them.
				_employeeDepartmentCollectionViaEmployee.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeDepartmentCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
				End If
				' The string passed here is the same name the setter's summary uses for this
				' collection. A mismatch would join through another relation while caching in this
				' field.
				_employeeDepartmentCollectionViaEmployee.GetMulti(filter, Me.GetRelationsForField("EmployeeDepartmentCollectionViaEmployee"))
				_employeeDepartmentCollectionViaEmployee.SuppressClearInGetMulti=False
				' Once set, only forceFetch or the always-fetch flag can trigger another query for
				' this collection.
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee = True
			End If
			Return _employeeDepartmentCollectionViaEmployee
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeDepartmentCollectionViaEmployee'. These settings will be taken into account
		''' when the property EmployeeDepartmentCollectionViaEmployee is requested or GetMultiEmployeeDepartmentCollectionViaEmployee is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeDepartmentCollectionViaEmployee(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' add sort clause
			_employeeDepartmentCollectionViaEmployee.SortClauses=sortClauses
			' Both values are plain assignments, so a second call overrides the first rather than
			' combining sort clauses.
			_employeeDepartmentCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a multi-shot way, the related EmployeeDepartmentCollectionViaEmployee___</summary>		
		Public Function GetMultiEmployeeDepartmentCollectionViaEmployee___(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
			' The default factory comes from _employeeDepartmentCollectionViaEmployee___ itself,
			' so this overload never changes how entities are created.
			Return GetMultiEmployeeDepartmentCollectionViaEmployee___(forceFetch, _employeeDepartmentCollectionViaEmployee___.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way, the related EmployeeDepartmentCollectionViaEmployee___</summary>		
		Public Overridable Function GetMultiEmployeeDepartmentCollectionViaEmployee___(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
			' Reads only the triple-underscore flags, so this check is unaffected by the state of
			' the other EmployeeDepartment collections.
			If ((Not _alreadyFetchedEmployeeDepartmentCollectionViaEmployee___) Or forceFetch Or _alwaysFetchEmployeeDepartmentCollectionViaEmployee___) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _employeeDepartmentCollectionViaEmployee___.ParticipatesInTransaction Then
					Me.Transaction.Add(_employeeDepartmentCollectionViaEmployee___)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				' When not forcing, rows already held by this collection are kept and the query
				' result is added to them.
				_employeeDepartmentCollectionViaEmployee___.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeDepartmentCollectionViaEmployee___.EntityFactoryToUse = entityFactoryToUse
				End If
				' Uses the triple-underscore relation name, which must match the field used
				' throughout this block.
				_employeeDepartmentCollectionViaEmployee___.GetMulti(filter, Me.GetRelationsForField("EmployeeDepartmentCollectionViaEmployee___"))
				_employeeDepartmentCollectionViaEmployee___.SuppressClearInGetMulti=False
				' The flag is marked after the reset above, so a completed fetch leaves the
				' collection's normal clearing behaviour restored.
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee___ = True
			End If
			' Returned as is, even when the guard skipped the query. The collection may then be
			' empty or hold data from an earlier fetch.
			Return _employeeDepartmentCollectionViaEmployee___
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeDepartmentCollectionViaEmployee___'. These settings will be taken into account
		''' when the property EmployeeDepartmentCollectionViaEmployee___ is requested or GetMultiEmployeeDepartmentCollectionViaEmployee___ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeDepartmentCollectionViaEmployee___(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' add sort clause
			_employeeDepartmentCollectionViaEmployee___.SortClauses=sortClauses
			' Values stored here are read by GetMulti the next time this collection's retrieval
			' passes its guard.
			_employeeDepartmentCollectionViaEmployee___.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a multi-shot way, the related EmployeeDepartmentCollectionViaEmployee__</summary>		
		Public Function GetMultiEmployeeDepartmentCollectionViaEmployee__(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
			' Forwards to the two-argument overload using the double-underscore collection's own
			' factory. Any fetch logic lives entirely in that overload.
			Return GetMultiEmployeeDepartmentCollectionViaEmployee__(forceFetch, _employeeDepartmentCollectionViaEmployee__.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way, the related EmployeeDepartmentCollectionViaEmployee__</summary>		
		Public Overridable Function GetMultiEmployeeDepartmentCollectionViaEmployee__(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
			' Example: already fetched False makes the first group True on the first call,
			' whatever forceFetch is, so the first call always queries unless serialization or
			' design mode blocks it.
			If ((Not _alreadyFetchedEmployeeDepartmentCollectionViaEmployee__) Or forceFetch Or _alwaysFetchEmployeeDepartmentCollectionViaEmployee__) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _employeeDepartmentCollectionViaEmployee__.ParticipatesInTransaction Then
					' Enlisting happens before the query is built, so GetMulti already runs inside
					' the entity's transaction.
					Me.Transaction.Add(_employeeDepartmentCollectionViaEmployee__)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				' Example: forceFetch True sets the suppression flag False, so the collection is
				' emptied and refilled with only the rows this account now matches.
				_employeeDepartmentCollectionViaEmployee__.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeDepartmentCollectionViaEmployee__.EntityFactoryToUse = entityFactoryToUse
				End If
				' Fetches rows of the double-underscore relation path, using the filter built
				' above on this account's StrAccountId.
				_employeeDepartmentCollectionViaEmployee__.GetMulti(filter, Me.GetRelationsForField("EmployeeDepartmentCollectionViaEmployee__"))
				_employeeDepartmentCollectionViaEmployee__.SuppressClearInGetMulti=False
				' Set after a successful GetMulti. An exception leaves the flag False, so the next
				' call queries again.
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee__ = True
			End If
			Return _employeeDepartmentCollectionViaEmployee__
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeDepartmentCollectionViaEmployee__'. These settings will be taken into account
		''' when the property EmployeeDepartmentCollectionViaEmployee__ is requested or GetMultiEmployeeDepartmentCollectionViaEmployee__ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeDepartmentCollectionViaEmployee__(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' add sort clause
			_employeeDepartmentCollectionViaEmployee__.SortClauses=sortClauses
			' The row limit is a Long and is passed to the collection unchanged.
			_employeeDepartmentCollectionViaEmployee__.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a multi-shot way, the related EmployeeDepartmentCollectionViaEmployee_</summary>		
		Public Function GetMultiEmployeeDepartmentCollectionViaEmployee_(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
			' A single-underscore variant, with its own field and flags separate from the
			' unsuffixed and multi-underscore variants.
			Return GetMultiEmployeeDepartmentCollectionViaEmployee_(forceFetch, _employeeDepartmentCollectionViaEmployee_.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way, the related EmployeeDepartmentCollectionViaEmployee_</summary>		
		Public Overridable Function GetMultiEmployeeDepartmentCollectionViaEmployee_(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
			' Evaluated with Or, so all three fetch flags are read on every call before the mode
			' checks.
			If ((Not _alreadyFetchedEmployeeDepartmentCollectionViaEmployee_) Or forceFetch Or _alwaysFetchEmployeeDepartmentCollectionViaEmployee_) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _employeeDepartmentCollectionViaEmployee_.ParticipatesInTransaction Then
					Me.Transaction.Add(_employeeDepartmentCollectionViaEmployee_)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Compares against the current StrAccountId at call time. If the account id
				' changes, a forced or always-fetch call queries for the new value.
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				_employeeDepartmentCollectionViaEmployee_.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeDepartmentCollectionViaEmployee_.EntityFactoryToUse = entityFactoryToUse
				End If
				' Joins through the single-underscore relation set and fills
				' _employeeDepartmentCollectionViaEmployee_ in place.
				_employeeDepartmentCollectionViaEmployee_.GetMulti(filter, Me.GetRelationsForField("EmployeeDepartmentCollectionViaEmployee_"))
				_employeeDepartmentCollectionViaEmployee_.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee_ = True
			End If
			Return _employeeDepartmentCollectionViaEmployee_
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeDepartmentCollectionViaEmployee_'. These settings will be taken into account
		''' when the property EmployeeDepartmentCollectionViaEmployee_ is requested or GetMultiEmployeeDepartmentCollectionViaEmployee_ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeDepartmentCollectionViaEmployee_(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' add sort clause
			_employeeDepartmentCollectionViaEmployee_.SortClauses=sortClauses
			' Setting a limit does not trim rows the collection already holds; only the next fetch
			' that passes the guard applies it.
			_employeeDepartmentCollectionViaEmployee_.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a multi-shot way, the related EmployeeDepartmentCollectionViaEmployee____</summary>		
		Public Function GetMultiEmployeeDepartmentCollectionViaEmployee____(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
			' Gives the four-underscore variant the same default-factory behaviour as the other
			' one-argument overloads.
			Return GetMultiEmployeeDepartmentCollectionViaEmployee____(forceFetch, _employeeDepartmentCollectionViaEmployee____.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way, the related EmployeeDepartmentCollectionViaEmployee____</summary>		
		Public Overridable Function GetMultiEmployeeDepartmentCollectionViaEmployee____(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
			' The mode checks come after the fetch flags, so a forced call during deserialization
			' returns the collection without querying.
			If ((Not _alreadyFetchedEmployeeDepartmentCollectionViaEmployee____) Or forceFetch Or _alwaysFetchEmployeeDepartmentCollectionViaEmployee____) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _employeeDepartmentCollectionViaEmployee____.ParticipatesInTransaction Then
					Me.Transaction.Add(_employeeDepartmentCollectionViaEmployee____)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				' With forceFetch True the collection is emptied before the query, so rows left
				' from an earlier fetch disappear.
				_employeeDepartmentCollectionViaEmployee____.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeDepartmentCollectionViaEmployee____.EntityFactoryToUse = entityFactoryToUse
				End If
				' Uses the four-underscore relation name, which must match this field's name for
				' the joins to fit the cached collection.
				_employeeDepartmentCollectionViaEmployee____.GetMulti(filter, Me.GetRelationsForField("EmployeeDepartmentCollectionViaEmployee____"))
				_employeeDepartmentCollectionViaEmployee____.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee____ = True
			End If
			Return _employeeDepartmentCollectionViaEmployee____
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeDepartmentCollectionViaEmployee____'. These settings will be taken into account
		''' when the property EmployeeDepartmentCollectionViaEmployee____ is requested or GetMultiEmployeeDepartmentCollectionViaEmployee____ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeDepartmentCollectionViaEmployee____(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' add sort clause
			_employeeDepartmentCollectionViaEmployee____.SortClauses=sortClauses
			' The stored sort applies to this collection only; the other EmployeeDepartment
			' variants keep their own settings.
			_employeeDepartmentCollectionViaEmployee____.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a multi-shot way, the related EmployeeJobTitleCollectionViaEmployee_</summary>		
		Public Function GetMultiEmployeeJobTitleCollectionViaEmployee_(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
			' Begins the employee job title collections, which follow the same pattern but return
			' EmployeeJobTitleCollection instances.
			Return GetMultiEmployeeJobTitleCollectionViaEmployee_(forceFetch, _employeeJobTitleCollectionViaEmployee_.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way, the related EmployeeJobTitleCollectionViaEmployee_</summary>		
		Public Overridable Function GetMultiEmployeeJobTitleCollectionViaEmployee_(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
			' Reads the job title collection's own flags, so fetching department collections has
			' no effect on whether this one queries.
			If ((Not _alreadyFetchedEmployeeJobTitleCollectionViaEmployee_) Or forceFetch Or _alwaysFetchEmployeeJobTitleCollectionViaEmployee_) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _employeeJobTitleCollectionViaEmployee_.ParticipatesInTransaction Then
					Me.Transaction.Add(_employeeJobTitleCollectionViaEmployee_)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				' Example: a second call with always-fetch True and forceFetch False queries again
				' but keeps the earlier rows, adding the new result to them.
				_employeeJobTitleCollectionViaEmployee_.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeJobTitleCollectionViaEmployee_.EntityFactoryToUse = entityFactoryToUse
				End If
				' The single-underscore job title relation name selects the joins from the account
				' to this entity type.
				_employeeJobTitleCollectionViaEmployee_.GetMulti(filter, Me.GetRelationsForField("EmployeeJobTitleCollectionViaEmployee_"))
				_employeeJobTitleCollectionViaEmployee_.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeJobTitleCollectionViaEmployee_ = True
			End If
			Return _employeeJobTitleCollectionViaEmployee_
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeJobTitleCollectionViaEmployee_'. These settings will be taken into account
		''' when the property EmployeeJobTitleCollectionViaEmployee_ is requested or GetMultiEmployeeJobTitleCollectionViaEmployee_ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeJobTitleCollectionViaEmployee_(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' add sort clause
			_employeeJobTitleCollectionViaEmployee_.SortClauses=sortClauses
			' Takes effect on the next fetch that passes the guard; an already-loaded collection
			' is not reordered or trimmed here.
			_employeeJobTitleCollectionViaEmployee_.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a multi-shot way, the related EmployeeJobTitleCollectionViaEmployee</summary>		
		Public Function GetMultiEmployeeJobTitleCollectionViaEmployee(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
			' Uses the unsuffixed job title collection's current factory as the default for the
			' fetch.
			Return GetMultiEmployeeJobTitleCollectionViaEmployee(forceFetch, _employeeJobTitleCollectionViaEmployee.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way, the related EmployeeJobTitleCollectionViaEmployee</summary>		
		Public Overridable Function GetMultiEmployeeJobTitleCollectionViaEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
			' Here too, serialization, deserialization and design mode block the query regardless
			' of forceFetch.
			If ((Not _alreadyFetchedEmployeeJobTitleCollectionViaEmployee) Or forceFetch Or _alwaysFetchEmployeeJobTitleCollectionViaEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _employeeJobTitleCollectionViaEmployee.ParticipatesInTransaction Then
					Me.Transaction.Add(_employeeJobTitleCollectionViaEmployee)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				_employeeJobTitleCollectionViaEmployee.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeJobTitleCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
				End If
				' Fetches through the unsuffixed job title relation, with this account's id as the
				' only filter condition.
				_employeeJobTitleCollectionViaEmployee.GetMulti(filter, Me.GetRelationsForField("EmployeeJobTitleCollectionViaEmployee"))
				_employeeJobTitleCollectionViaEmployee.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeJobTitleCollectionViaEmployee = True
			End If
			Return _employeeJobTitleCollectionViaEmployee
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeJobTitleCollectionViaEmployee'. These settings will be taken into account
		''' when the property EmployeeJobTitleCollectionViaEmployee is requested or GetMultiEmployeeJobTitleCollectionViaEmployee is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeJobTitleCollectionViaEmployee(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' add sort clause
			_employeeJobTitleCollectionViaEmployee.SortClauses=sortClauses
			' Like the other setters, this only stores values and leaves the fetched flag
			' untouched, so a reload still needs a forced or always-fetch call.
			_employeeJobTitleCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a multi-shot way, the related EmployeeJobTitleCollectionViaEmployee__</summary>		
		Public Function GetMultiEmployeeJobTitleCollectionViaEmployee__(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
			' The default factory comes from _employeeJobTitleCollectionViaEmployee__ itself,
			' leaving entity creation unchanged.
			Return GetMultiEmployeeJobTitleCollectionViaEmployee__(forceFetch, _employeeJobTitleCollectionViaEmployee__.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way, the related EmployeeJobTitleCollectionViaEmployee__</summary>		
		Public Overridable Function GetMultiEmployeeJobTitleCollectionViaEmployee__(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
			' Reads the double-underscore job title flags, independent of every other collection
			' in this class.
			If ((Not _alreadyFetchedEmployeeJobTitleCollectionViaEmployee__) Or forceFetch Or _alwaysFetchEmployeeJobTitleCollectionViaEmployee__) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _employeeJobTitleCollectionViaEmployee__.ParticipatesInTransaction Then
					Me.Transaction.Add(_employeeJobTitleCollectionViaEmployee__)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				_employeeJobTitleCollectionViaEmployee__.SuppressClearInGetMulti=Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeJobTitleCollectionViaEmployee__.EntityFactoryToUse = entityFactoryToUse
				End If
				' The double-underscore relation name must stay paired with
				' _employeeJobTitleCollectionViaEmployee__ for the result to match its cache.
				_employeeJobTitleCollectionViaEmployee__.GetMulti(filter, Me.GetRelationsForField("EmployeeJobTitleCollectionViaEmployee__"))
				_employeeJobTitleCollectionViaEmployee__.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeJobTitleCollectionViaEmployee__ = True
			End If
			Return _employeeJobTitleCollectionViaEmployee__
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeJobTitleCollectionViaEmployee__'. These settings will be taken into account
		''' when the property EmployeeJobTitleCollectionViaEmployee__ is requested or GetMultiEmployeeJobTitleCollectionViaEmployee__ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeJobTitleCollectionViaEmployee__(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' add sort clause
			_employeeJobTitleCollectionViaEmployee__.SortClauses=sortClauses
			' Replaces any sort and limit set earlier on this collection. Existing rows are
			' affected only by the next fetch.
			_employeeJobTitleCollectionViaEmployee__.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary> Retrieves in a multi-shot way, the related EmployeeJobTitleCollectionViaEmployee____</summary>		
		Public Function GetMultiEmployeeJobTitleCollectionViaEmployee____(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
			' Forwards to the two-argument overload of the same name with the four-underscore
			' collection's current factory. The decision to fetch and the caching rest entirely
			' with that overload.
			Return GetMultiEmployeeJobTitleCollectionViaEmployee____(forceFetch, _employeeJobTitleCollectionViaEmployee____.EntityFactoryToUse)
		End Function

#End Region


	End Class
End Namespace
