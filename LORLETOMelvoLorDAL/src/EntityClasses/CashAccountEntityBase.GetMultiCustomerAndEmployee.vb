' Loads, on demand, the customer and employee collections linked to one cash account through the
' sale, asset sale, service sale, receipt voucher, salary detail and payment voucher relations,
' using LLBLGen Pro self-servicing collections. Each two-argument getter checks a per-relation
' fetched flag, enlists its collection in the entity's transaction, filters on this account's key,
' fetches along a named relation path and then marks the flag. The one-argument overloads forward
' the collection's current entity factory. The SetCollectionParameters methods only store sort and
' row-limit settings on the same collection field, so they shape the next fetch the getter
' performs.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

#Region "Custom Methods"

        ''' <summary>Retrieves in a multi-shot way the related CustomerEntity objects via the relations of this entity.</summary>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerCollection
			' The query runs when the collection was never fetched, when the caller forces it, or
			' when the always-fetch flag is set. For example, with the fetched flag True and both
			' other flags False, the test is (False Or False Or False), which is False, so the
			' cached collection is returned with no query. It is also skipped while the entity is
			' being serialized, deserialized or used in design mode, so in those states callers
			' get whatever is already in memory.
			If ((Not _alreadyFetchedCustomerCollectionViaCustomerAssetSale Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerAssetSale) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode) Then
				' This enlists the collection in the entity's running transaction so its fetch
				' uses the same transaction. The ParticipatesInTransaction check keeps a second
				' call from adding the collection to the transaction again.
				If (MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerAssetSale.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerAssetSale)
				End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' This restricts rows to this cash account's key. The "CashAccountEntity__" alias
                ' ties the predicate to the cash account end of the join path returned by
                ' GetRelationsForField, not to the customer table being fetched.
                filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' When forceFetch is False, suppression is True and GetMulti keeps the entities
				' already in the collection. This happens when the call was reached through the
				' not-yet-fetched or always-fetch branches. When forceFetch is True, suppression
				' is False and the collection is cleared before it is refilled.
				_customerCollectionViaCustomerAssetSale.SuppressClearInGetMulti=Not forceFetch
				' If the factory is Nothing, the collection keeps the factory it already has, so
				' callers can pass Nothing safely.
				If (Not entityFactoryToUse Is Nothing) Then
					_customerCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation set named by this string supplies the joins that connect the cash
				' account to the customers through the asset sale link. The string must match what
				' GetRelationsForField recognises for this field.
				_customerCollectionViaCustomerAssetSale.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerAssetSale"))
				' Suppression is reset straight after the fetch so that other GetMulti calls on
				' this same collection clear it as they normally do.
				_customerCollectionViaCustomerAssetSale.SuppressClearInGetMulti=False
				' The flag is set even when no rows come back. An empty result is therefore not
				' queried again unless forceFetch or the always-fetch flag asks for it.
				_alreadyFetchedCustomerCollectionViaCustomerAssetSale = True
			End If
			Return _customerCollectionViaCustomerAssetSale
		End Function

		''' <summary>
		''' This only stores the sort and row limit on the collection and does not fetch. Set them
		''' before the first getter call, or call the getter with forceFetch afterwards, or the
		''' stored values will not shape any results.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_customerCollectionViaCustomerAssetSale.SortClauses=sortClauses
			_customerCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

        ''' <summary>Retrieves in a multi-shot way the related CustomerEntity objects via the relations of this entity.</summary>
        Public Function GetMultiCustomerCollectionViaCustomerSale(ByVal forceFetch As Boolean) As CustomerCollection
            ' Passing the collection's own current factory means the two-argument overload
            ' reassigns the same factory, so the factory in use does not change.
            Return GetMultiCustomerCollectionViaCustomerSale(forceFetch, _customerCollectionViaCustomerSale.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves in a multi-shot way the related CustomerEntity objects via the relations of this entity.</summary>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerCollection
			' When this test fails, nothing below runs, not even the transaction enlistment, so a
			' cached collection can stay outside a transaction that started after it was fetched.
			If ((Not _alreadyFetchedCustomerCollectionViaCustomerSale Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerSale) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode) Then
				If (MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerSale.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerSale)
				End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' The predicate reads StrCashAccountId at call time. If the key changes after a
                ' fetch, the cached collection still holds the old account's customers until
                ' forceFetch or the always-fetch flag triggers a new query.
                filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' The trace is the same as in the other getters. For example, on a first call with
				' forceFetch False, suppression is True, but the collection was not fetched
				' before.
				_customerCollectionViaCustomerSale.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_customerCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation name selects the customer-sale join path, so this collection and
				' the asset-sale one hold customers reached through different link tables.
				_customerCollectionViaCustomerSale.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerSale"))
				_customerCollectionViaCustomerSale.SuppressClearInGetMulti=False
				' This flag belongs only to the sale relation, so fetching here leaves every other
				' relation's fetched flag untouched.
				_alreadyFetchedCustomerCollectionViaCustomerSale = True
			End If
			Return _customerCollectionViaCustomerSale
		End Function

		''' <summary>
		''' Sort and limit are stored on this relation's collection alone. Other relations'
		''' collections keep their own settings.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_customerCollectionViaCustomerSale.SortClauses=sortClauses
			_customerCollectionViaCustomerSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

        ''' <summary>Retrieves in a multi-shot way the related CustomerEntity objects via the relations of this entity.</summary>
        Public Function GetMultiCustomerCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CustomerCollection
            ' This forwards the factory already set on the receipt voucher collection. Any factory
            ' assigned earlier through the two-argument overload therefore stays in effect.
            Return GetMultiCustomerCollectionViaCustomerReceiptVoucher(forceFetch, _customerCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves in a multi-shot way the related CustomerEntity objects via the relations of this entity.</summary>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerCollection
			' When the always-fetch flag is True, every call re-queries the database even after a
			' successful fetch. Because forceFetch is False on such calls, the results are loaded
			' without clearing the collection first.
			If ((Not _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode) Then
				If (MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerReceiptVoucher)
				End If
                Dim filter As IPredicateExpression = New PredicateExpression
                filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' The clear or keep choice must be set before GetMulti, because GetMulti reads it
				' during the fetch.
				_customerCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_customerCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The fetch uses the sort clauses and row limit last stored by
				' SetCollectionParametersCustomerCollectionViaCustomerReceiptVoucher, if any.
				_customerCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerReceiptVoucher"))
				_customerCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = True
			End If
			Return _customerCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary>
		''' This changes only the receipt voucher collection and does not touch the fetched flag.
		''' The new settings apply the next time the getter actually queries.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_customerCollectionViaCustomerReceiptVoucher.SortClauses=sortClauses
			_customerCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

        ''' <summary>Retrieves in a multi-shot way the related CustomerEntity objects via the relations of this entity.</summary>
        Public Function GetMultiCustomerCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean) As CustomerCollection
            ' This forwards the service sale collection's current factory unchanged.
            Return GetMultiCustomerCollectionViaCustomerServiceSale(forceFetch, _customerCollectionViaCustomerServiceSale.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves in a multi-shot way the related CustomerEntity objects via the relations of this entity.</summary>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerCollection
			' The flag test uses Or, which evaluates all three operands. The result is the same as
			' with short-circuiting because the operands are plain fields.
			If ((Not _alreadyFetchedCustomerCollectionViaCustomerServiceSale Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerServiceSale) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode) Then
				If (MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerServiceSale.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerServiceSale)
				End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' A new PredicateExpression is built on every fetch, so no filter state carries
                ' over between calls.
                filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				_customerCollectionViaCustomerServiceSale.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_customerCollectionViaCustomerServiceSale.EntityFactoryToUse = entityFactoryToUse
				End If
				' If GetMulti throws, the lines below do not run. Suppression then stays at its
				' fetch-time value and the fetched flag stays unchanged, so the next call tries
				' the query again.
				_customerCollectionViaCustomerServiceSale.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerServiceSale"))
				_customerCollectionViaCustomerServiceSale.SuppressClearInGetMulti=False
				' Once this is True, later one-argument calls with forceFetch False return the
				' same collection instance without a query.
				_alreadyFetchedCustomerCollectionViaCustomerServiceSale = True
			End If
			Return _customerCollectionViaCustomerServiceSale
		End Function

		''' <summary>
		''' Set these before the first getter call. After that call, only forceFetch or the
		''' always-fetch flag triggers a fetch that uses them.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerServiceSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_customerCollectionViaCustomerServiceSale.SortClauses=sortClauses
			_customerCollectionViaCustomerServiceSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
        Public Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As EmployeeCollection
            ' Employee relations follow the same pattern as the customer ones. This overload
            ' forwards the salary detail collection's current factory.
            Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(forceFetch, _employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' The guard is identical to the customer getters, but it reads the salary detail
			' relation's own fetched and always-fetch flags.
			If ((Not _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode) Then
				If (MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeeSalaryDetail)
				End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' Employees are still filtered on the cash account key. Only the join path passed
                ' to GetMulti makes this an employee query through salary details.
                filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				_employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The salary detail relation path links the cash account to employees, and the
				' results fill the EmployeeCollection returned below.
				_employeeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"))
				_employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = True
			End If
			Return _employeeCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>
		''' This affects only the salary detail employee collection. The other employee collections
		''' keep their own sort and row limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_employeeCollectionViaEmployeeSalaryDetail.SortClauses=sortClauses
			_employeeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
        Public Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As EmployeeCollection
            ' This forwards the receipt voucher employee collection's factory, which is separate
            ' from the customer receipt voucher collection's factory.
            Return GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(forceFetch, _employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' This relation has its own flags, distinct from the customer receipt voucher ones, so
			' each of the two can be fetched or cached on its own.
			If ((Not _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode) Then
				If (MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeeReceiptVoucher)
				End If
                Dim filter As IPredicateExpression = New PredicateExpression
                filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' When forceFetch is True, suppression is False and earlier employees are cleared,
				' so the result reflects only this query.
				_employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The employee receipt voucher join path supplies the relations. The filter is
				' shared in form with the other getters.
				_employeeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"))
				_employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _employeeCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>
		''' This stores parameters only, and the fetched flag is unchanged, so an already-fetched
		''' collection is not re-sorted or trimmed by this call.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_employeeCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
			_employeeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
        Public Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As EmployeeCollection
            ' This forwards the payment voucher employee collection's current factory.
            Return GetMultiEmployeeCollectionViaEmployeePaymentVoucher(forceFetch, _employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' While the entity is serializing, deserializing or in design mode, even forceFetch
			' True does not query. The existing collection is returned as is.
			If ((Not _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode) Then
				If (MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeePaymentVoucher)
				End If
                Dim filter As IPredicateExpression = New PredicateExpression
                filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' Clearing follows forceFetch alone, even when the always-fetch flag is what
				' caused the fetch.
				_employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The payment voucher employee path supplies the joins that connect the cash
				' account to employees.
				_employeeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"))
				_employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = True
			End If
			Return _employeeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>
		''' The row limit and sort are kept on the payment voucher employee collection for its next
		''' fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_employeeCollectionViaEmployeePaymentVoucher.SortClauses=sortClauses
			_employeeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
        Public Function GetMultiEmployeeCollectionViaCustomerSale(ByVal forceFetch As Boolean) As EmployeeCollection
            ' This collection is separate from the customer sale collection, even though both
            ' relations go through customer sales.
            Return GetMultiEmployeeCollectionViaCustomerSale(forceFetch, _employeeCollectionViaCustomerSale.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
		Public Overridable Function GetMultiEmployeeCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' The fetched and always-fetch flags here cover only employees reached through
			' customer sales. Fetching customers through the same relation does not mark this
			' collection as loaded.
			If ((Not _alreadyFetchedEmployeeCollectionViaCustomerSale Or forceFetch Or _alwaysFetchEmployeeCollectionViaCustomerSale) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode) Then
				If (MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaCustomerSale.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_employeeCollectionViaCustomerSale)
				End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' The filter stays on the cash account key. The employee side of the customer sale
                ' rows is reached through the relation path below.
                filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				_employeeCollectionViaCustomerSale.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
				End If
				' The join path named here leads from the cash account through customer sales to
				' employees.
				_employeeCollectionViaCustomerSale.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaCustomerSale"))
				_employeeCollectionViaCustomerSale.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeCollectionViaCustomerSale = True
			End If
			Return _employeeCollectionViaCustomerSale
		End Function

		''' <summary>
		''' This changes only the employee-through-customer-sale collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_employeeCollectionViaCustomerSale.SortClauses=sortClauses
			_employeeCollectionViaCustomerSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
        Public Function GetMultiEmployeeCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean) As EmployeeCollection
            ' This forwards the current factory of the employee-through-service-sale collection.
            Return GetMultiEmployeeCollectionViaCustomerServiceSale(forceFetch, _employeeCollectionViaCustomerServiceSale.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
		Public Overridable Function GetMultiEmployeeCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' The same three-way flag test applies, using this relation's own flags.
			If ((Not _alreadyFetchedEmployeeCollectionViaCustomerServiceSale Or forceFetch Or _alwaysFetchEmployeeCollectionViaCustomerServiceSale) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode) Then
				If (MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaCustomerServiceSale.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_employeeCollectionViaCustomerServiceSale)
				End If
                Dim filter As IPredicateExpression = New PredicateExpression
                filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' When forceFetch is False, suppression is True and the collection keeps its
				' existing entities while new rows are loaded.
				_employeeCollectionViaCustomerServiceSale.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeCollectionViaCustomerServiceSale.EntityFactoryToUse = entityFactoryToUse
				End If
				' The join path goes from the cash account through customer service sales to
				' employees.
				_employeeCollectionViaCustomerServiceSale.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaCustomerServiceSale"))
				_employeeCollectionViaCustomerServiceSale.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeCollectionViaCustomerServiceSale = True
			End If
			Return _employeeCollectionViaCustomerServiceSale
		End Function

		''' <summary>
		''' The settings are stored for the next fetch, and no query runs here.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaCustomerServiceSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_employeeCollectionViaCustomerServiceSale.SortClauses=sortClauses
			_employeeCollectionViaCustomerServiceSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
        Public Function GetMultiEmployeeCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As EmployeeCollection
            ' This forwards the current factory of the employee-through-asset-sale collection.
            Return GetMultiEmployeeCollectionViaCustomerAssetSale(forceFetch, _employeeCollectionViaCustomerAssetSale.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves in a multi-shot way the related EmployeeEntity objects via the relations of this entity.</summary>
		Public Overridable Function GetMultiEmployeeCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' The caching is independent of the customer-through-asset-sale collection, which has
			' its own fetched flag.
			If ((Not _alreadyFetchedEmployeeCollectionViaCustomerAssetSale Or forceFetch Or _alwaysFetchEmployeeCollectionViaCustomerAssetSale) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode) Then
				If (MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaCustomerAssetSale.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_employeeCollectionViaCustomerAssetSale)
				End If
                Dim filter As IPredicateExpression = New PredicateExpression
                filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' The same forceFetch rule decides whether the collection is cleared before the
				' asset sale employee fetch.
				_employeeCollectionViaCustomerAssetSale.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
				End If
				' The join path goes from the cash account through customer asset sales to
				' employees.
				_employeeCollectionViaCustomerAssetSale.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaCustomerAssetSale"))
				_employeeCollectionViaCustomerAssetSale.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeCollectionViaCustomerAssetSale = True
			End If
			Return _employeeCollectionViaCustomerAssetSale
		End Function

		''' <summary>
		''' This sets sort and limit only on the employee-through-asset-sale collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_employeeCollectionViaCustomerAssetSale.SortClauses=sortClauses
			_employeeCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

        ''' <summary>Retrieves in a multi-shot way the related EmployeePurposeEntity objects via the relations of this entity.</summary>
        Public Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As EmployeePurposeCollection
            ' This forwards the employee purpose collection's current factory to the two-argument
            ' overload, so the factory already in use stays in effect.
            Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(forceFetch, _employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
        End Function

#End Region

	End Class
End Namespace
