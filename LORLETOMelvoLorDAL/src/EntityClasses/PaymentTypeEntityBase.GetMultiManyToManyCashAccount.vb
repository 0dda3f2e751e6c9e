Imports System.Security.Permissions

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase
#Region "Class Property Declarations"

		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaVendorPaymentVoucher()' instead.</summary> 
		Public Overridable Function GetMultiCashAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Loads only when never fetched, when the caller forces it, or when the always-fetch
			' flag is on. Otherwise the cached collection is returned with no query. Loading is
			' skipped during serialization, deserialization and design mode, so those paths never
			' run a query and get whatever the collection already holds.
			If (Not _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' When this entity takes part in a transaction, the collection is enlisted too, so
				' its query runs inside that same transaction. The inner check keeps it from being
				' added twice on repeated fetches.
				If Me.ParticipatesInTransaction Then
					If Not _cashAccountCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_cashAccountCollectionViaVendorPaymentVoucher)
					End If
				End If
				' The filter matches rows to this payment type by IntPaymentTypeId. The
				' "PaymentTypeEntity__" alias marks the field as the PaymentType side of the join
				' built from the relations passed to GetMulti below, so it has to agree with the
				' alias those relations use.
				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				' With forceFetch False the collection is not cleared before the query. A reload
				' triggered only by the always-fetch flag therefore loads onto the items already
				' held. With forceFetch True the collection is emptied first and holds only the
				' fresh result.
				_cashAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				' Nothing leaves the current factory in place. A factory that is given stays on
				' the collection for all later fetches, not just this one.
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The query uses the collection's own SortClauses and MaxNumberOfItemsToReturn, so
				' values set through
				' SetCollectionParametersCashAccountCollectionViaVendorPaymentVoucher apply here.
				' The name passed to GetRelationsForField selects the voucher path of the join and
				' must stay this collection's own name.
				_cashAccountCollectionViaVendorPaymentVoucher.GetMulti(bucket, GetRelationsForField("CashAccountCollectionViaVendorPaymentVoucher"))
				' Reset right after the fetch so a later GetMulti called directly on the
				' collection clears it as usual instead of keeping the suppression chosen here.
				_cashAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
				' Set only after GetMulti returns. If the query throws, the flag stays False and
				' the next access tries again.
				_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = True
			End If
			' Always the same collection instance, refilled in place by a forced fetch, so
			' references held by callers see the new contents. Example: the first call loads 3
			' accounts. A second call without forceFetch returns those 3 with no query. A call
			' with forceFetch True empties the collection and reloads whatever the database holds
			' now.
			Return _cashAccountCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaVendorPaymentVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaVendorPaymentVoucher is requested or GetMultiCashAccountCollectionViaVendorPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only stores the settings on the collection, and nothing is re-queried. They take
			' effect on the next fetch, which after the first load happens only with forceFetch or
			' the always-fetch flag. Example: after 40 accounts were loaded, setting a limit of 10
			' still leaves 40 until a forced fetch returns at most 10.
			_cashAccountCollectionViaVendorPaymentVoucher.SortClauses=sortClauses
			_cashAccountCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaVendorReceiptVoucher' instead.</summary> 
		Public Function GetMultiCashAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Passes the collection's own current factory, so the factory assignment in the
			' overload below changes nothing. Only whether a fetch is forced varies.
			Return GetMultiCashAccountCollectionViaVendorReceiptVoucher(forceFetch, _cashAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaVendorReceiptVoucher()' instead.</summary> 
		Public Overridable Function GetMultiCashAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Same guard as the vendor payment voucher loader. It uses this collection's own
			' fetched and always-fetch flags, so loading one voucher path never marks another as
			' loaded.
			If (Not _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _cashAccountCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_cashAccountCollectionViaVendorReceiptVoucher)
					End If
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				' Same clearing rule: kept on a plain reload, emptied only when forced.
				_cashAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation name must match this collection's name. Copying another block's
				' string would fetch through a different voucher path into this collection.
				_cashAccountCollectionViaVendorReceiptVoucher.GetMulti(bucket, GetRelationsForField("CashAccountCollectionViaVendorReceiptVoucher"))
				_cashAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = True
			End If
			Return _cashAccountCollectionViaVendorReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaVendorReceiptVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaVendorReceiptVoucher is requested or GetMultiCashAccountCollectionViaVendorReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored only; used from the next fetch of this collection, as for the vendor payment
			' voucher setter.
			_cashAccountCollectionViaVendorReceiptVoucher.SortClauses=sortClauses
			_cashAccountCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaMiscellaneousPayment' instead.</summary> 
		Public Function GetMultiCashAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Forwards with the current factory, so only the forced-fetch choice varies.
			Return GetMultiCashAccountCollectionViaMiscellaneousPayment(forceFetch, _cashAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function
		
		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaMiscellaneousPayment()' instead.</summary> 
		Public Overridable Function GetMultiCashAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Same guard and caching rules as the other loaders, kept per collection through its
			' own flags.
			If (Not _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchCashAccountCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _cashAccountCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
						Me.Transaction.Add(_cashAccountCollectionViaMiscellaneousPayment)
					End If
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_cashAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' Relation name must stay "CashAccountCollectionViaMiscellaneousPayment" to join
				' through miscellaneous payments.
				_cashAccountCollectionViaMiscellaneousPayment.GetMulti(bucket, GetRelationsForField("CashAccountCollectionViaMiscellaneousPayment"))
				_cashAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = True
			End If
			Return _cashAccountCollectionViaMiscellaneousPayment
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property CashAccountCollectionViaMiscellaneousPayment is requested or GetMultiCashAccountCollectionViaMiscellaneousPayment is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_cashAccountCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			_cashAccountCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaMiscellaneousRevenue' instead.</summary> 
		Public Function GetMultiCashAccountCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Forwards with the current factory, so only the forced-fetch choice varies.
			Return GetMultiCashAccountCollectionViaMiscellaneousRevenue(forceFetch, _cashAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function
		
		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaMiscellaneousRevenue()' instead.</summary> 
		Public Overridable Function GetMultiCashAccountCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Same guard and caching rules, kept per collection through its own flags.
			If (Not _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue Or forceFetch Or _alwaysFetchCashAccountCollectionViaMiscellaneousRevenue) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _cashAccountCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
						Me.Transaction.Add(_cashAccountCollectionViaMiscellaneousRevenue)
					End If
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_cashAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				' Relation name must stay this collection's name to join through miscellaneous
				' revenues.
				_cashAccountCollectionViaMiscellaneousRevenue.GetMulti(bucket, GetRelationsForField("CashAccountCollectionViaMiscellaneousRevenue"))
				_cashAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = True
			End If
			Return _cashAccountCollectionViaMiscellaneousRevenue
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaMiscellaneousRevenue'. These settings will be taken into account
		''' when the property CashAccountCollectionViaMiscellaneousRevenue is requested or GetMultiCashAccountCollectionViaMiscellaneousRevenue is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_cashAccountCollectionViaMiscellaneousRevenue.SortClauses=sortClauses
			_cashAccountCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaEmployeeSalaryDetail' instead.</summary> 
		Public Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Forwards with the current factory, so only the forced-fetch choice varies.
			Return GetMultiCashAccountCollectionViaEmployeeSalaryDetail(forceFetch, _cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function
		
		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaEmployeeSalaryDetail()' instead.</summary> 
		Public Overridable Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Same guard and caching rules, kept per collection through its own flags.
			If (Not _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _cashAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
						Me.Transaction.Add(_cashAccountCollectionViaEmployeeSalaryDetail)
					End If
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Relation name must stay this collection's name to join through employee salary
				' details.
				_cashAccountCollectionViaEmployeeSalaryDetail.GetMulti(bucket, GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"))
				_cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
			End If
			Return _cashAccountCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property CashAccountCollectionViaEmployeeSalaryDetail is requested or GetMultiCashAccountCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_cashAccountCollectionViaEmployeeSalaryDetail.SortClauses=sortClauses
			_cashAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaEmployeeReceiptVoucher' instead.</summary> 
		Public Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Forwards with the current factory, so only the forced-fetch choice varies.
			Return GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(forceFetch, _cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaEmployeeReceiptVoucher()' instead.</summary> 
		Public Overridable Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Same guard and caching rules, kept per collection through its own flags.
			If (Not _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _cashAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_cashAccountCollectionViaEmployeeReceiptVoucher)
					End If
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Relation name must stay this collection's name to join through employee receipt
				' vouchers.
				_cashAccountCollectionViaEmployeeReceiptVoucher.GetMulti(bucket, GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"))
				_cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _cashAccountCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaEmployeeReceiptVoucher is requested or GetMultiCashAccountCollectionViaEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_cashAccountCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
			_cashAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaEmployeePaymentVoucher' instead.</summary> 
		Public Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Forwards with the current factory, so only the forced-fetch choice varies.
			Return GetMultiCashAccountCollectionViaEmployeePaymentVoucher(forceFetch, _cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaEmployeePaymentVoucher()' instead.</summary> 
		Public Overridable Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Same guard and caching rules, kept per collection through its own flags.
			If (Not _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _cashAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_cashAccountCollectionViaEmployeePaymentVoucher)
					End If
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Relation name must stay this collection's name to join through employee payment
				' vouchers.
				_cashAccountCollectionViaEmployeePaymentVoucher.GetMulti(bucket, GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"))
				_cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
			End If
			Return _cashAccountCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaEmployeePaymentVoucher is requested or GetMultiCashAccountCollectionViaEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_cashAccountCollectionViaEmployeePaymentVoucher.SortClauses=sortClauses
			_cashAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaCustomerReceiptVoucher' instead.</summary> 
		Public Function GetMultiCashAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Forwards with the current factory, so only the forced-fetch choice varies.
			Return GetMultiCashAccountCollectionViaCustomerReceiptVoucher(forceFetch, _cashAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaCustomerReceiptVoucher()' instead.</summary> 
		Public Overridable Function GetMultiCashAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Same guard and caching rules, kept per collection through its own flags.
			If (Not _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _cashAccountCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_cashAccountCollectionViaCustomerReceiptVoucher)
					End If
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_cashAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Relation name must stay this collection's name to join through customer receipt
				' vouchers.
				_cashAccountCollectionViaCustomerReceiptVoucher.GetMulti(bucket, GetRelationsForField("CashAccountCollectionViaCustomerReceiptVoucher"))
				_cashAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = True
			End If
			Return _cashAccountCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaCustomerReceiptVoucher is requested or GetMultiCashAccountCollectionViaCustomerReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_cashAccountCollectionViaCustomerReceiptVoucher.SortClauses=sortClauses
			_cashAccountCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaCustomerPaymentVoucher' instead.</summary> 
		Public Function GetMultiCashAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Forwards with the current factory, so only the forced-fetch choice varies.
			Return GetMultiCashAccountCollectionViaCustomerPaymentVoucher(forceFetch, _cashAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary>Gets the collection of CashAccount which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCashAccountCollectionViaCustomerPaymentVoucher()' instead.</summary> 
		Public Overridable Function GetMultiCashAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Same guard and caching rules, kept per collection through its own flags.
			If (Not _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _cashAccountCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_cashAccountCollectionViaCustomerPaymentVoucher)
					End If
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_cashAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Relation name must stay this collection's name to join through customer payment
				' vouchers.
				_cashAccountCollectionViaCustomerPaymentVoucher.GetMulti(bucket, GetRelationsForField("CashAccountCollectionViaCustomerPaymentVoucher"))
				_cashAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = True
			End If
			Return _cashAccountCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaCustomerPaymentVoucher is requested or GetMultiCashAccountCollectionViaCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_cashAccountCollectionViaCustomerPaymentVoucher.SortClauses=sortClauses
			_cashAccountCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets the collection of Currency which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCurrencyCollectionViaCustomerReceiptVoucher' instead.</summary> 
		Public Function GetMultiCurrencyCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Forwards with the current factory, so only the forced-fetch choice varies.
			Return GetMultiCurrencyCollectionViaCustomerReceiptVoucher(forceFetch, _currencyCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function
		
		''' <summary>Gets the collection of Currency which has a M:N relation with this entity. This property shouldn't be used in code, use 'MultiCurrencyCollectionViaCustomerReceiptVoucher()' instead.</summary> 
		Public Overridable Function GetMultiCurrencyCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Loads currencies rather than cash accounts, but the guard, caching and clearing
			' rules are the same as for the cash account loaders.
			If (Not _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If Not _currencyCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_currencyCollectionViaCustomerReceiptVoucher)
					End If
				End If
				Dim bucket As IPredicateExpression = New PredicateExpression()
				' Still filtered on this payment type's IntPaymentTypeId; the currencies are
				' reached through customer receipt vouchers by the relations passed below.
				bucket.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_currencyCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Relation name must stay "CurrencyCollectionViaCustomerReceiptVoucher"; the cash
				' account relation of the same voucher would return the wrong entity type for this
				' collection.
				_currencyCollectionViaCustomerReceiptVoucher.GetMulti(bucket, GetRelationsForField("CurrencyCollectionViaCustomerReceiptVoucher"))
				_currencyCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = True
			End If
			Return _currencyCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property CurrencyCollectionViaCustomerReceiptVoucher is requested or GetMultiCurrencyCollectionViaCustomerReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored only and used from the next fetch; the currency collection has its own
			' settings, separate from the cash account collection of the same voucher.
			_currencyCollectionViaCustomerReceiptVoucher.SortClauses=sortClauses
			_currencyCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

#End Region

	End Class
End Namespace
