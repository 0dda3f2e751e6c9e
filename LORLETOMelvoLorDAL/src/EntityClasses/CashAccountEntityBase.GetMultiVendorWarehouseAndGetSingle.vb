Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"
		''' <summary> Gets the collection of PaymentType objects, which are related to this entity through the relation PaymentTypeCashAccountUsingCashAccountId </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Function GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Passes the collection's current factory, so the factory in use is left unchanged.
			Return GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(forceFetch, _paymentTypeCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function
		''' <summary> Gets the collection of PaymentType objects, which are related to this entity through the relation PaymentTypeCashAccountUsingCashAccountId</summary>
		''' <param name="forceFetch">Flag indicating whether a refetch has to be executed on the database or not.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use if a factory is needed to create new EntityCollection instance(s) for the fetch.</param>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Overridable Function GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Fetches only when the collection is not yet fetched, when forced, or when
			' always-fetch is on. During serialization, deserialization or design mode no query
			' runs, and the collection is returned as it stands, possibly empty.
			If ( Not _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue OrElse forceFetch OrElse _alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue) AndAlso  Not IsSerializing AndAlso  Not IsDeserializing AndAlso  Not InDesignMode Then
				If Me.ParticipatesInTransaction Then
					' This check keeps the collection from joining the same transaction twice.
					' Once enlisted, the GetMulti below runs inside that transaction.
					If  Not _paymentTypeCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
						Me.Transaction.Add(_paymentTypeCollectionViaMiscellaneousRevenue)
					End If
				End If
				Dim filter As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
				' Limits the rows to those linked to this cash account's StrCashAccountId. The
				' alias names the cash account side of the join that GetRelationsForField returns,
				' so it has to stay equal to the alias used there.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' Without forceFetch the collection is not cleared before loading, so entities
				' already in it stay alongside the fetched ones. A forced fetch clears it first.
				_paymentTypeCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti= Not forceFetch
				' Nothing keeps the factory the collection already has.
				If entityFactoryToUse IsNot Nothing Then
					_paymentTypeCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				' The string must name a field that GetRelationsForField knows, because it selects
				' the relations that make up the join for this path.
				_paymentTypeCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousRevenue"))
				' Resets the flag so that a later GetMulti called directly on the collection
				' clears it as usual.
				_paymentTypeCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti=False
				' Set only after GetMulti returns; if the fetch throws, the flag stays False and
				' the next call tries again.
				_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = True
			End If
			Return _paymentTypeCollectionViaMiscellaneousRevenue
		End Function


		''' <summary>
		''' These settings apply only to the next GetMulti. Once the collection has been fetched,
		''' that requires forceFetch or always-fetch. A maximum of 0 means no limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses 
			_paymentTypeCollectionViaMiscellaneousRevenue.SortClauses=sortClauses
			_paymentTypeCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary> Gets the collection of PaymentType objects, which are related to this entity through the relation PaymentTypeCashAccountEmployeePaymentUsingCashAccountId </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Passes the collection's current factory, so the factory in use is left unchanged.
			Return GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(forceFetch, _paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function
		''' <summary> Gets the collection of PaymentType objects, which are related to this entity through the relation PaymentTypeCashAccountEmployeePaymentUsingCashAccountId</summary>
		''' <param name="forceFetch">Flag indicating whether a refetch has to be executed on the database or not.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use if a factory is needed to create new EntityCollection instance(s) for the fetch.</param>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Same fetch rules as the payment types via miscellaneous revenue: no query during
			' serialization, deserialization or design mode.
			If ( Not _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher OrElse forceFetch OrElse _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher) AndAlso  Not IsSerializing AndAlso  Not IsDeserializing AndAlso  Not InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If  Not _paymentTypeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_paymentTypeCollectionViaEmployeePaymentVoucher)
					End If
				End If
				Dim filter As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' Keeps existing entities unless forced; the flag is reset after the fetch.
				_paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti= Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"))
				_paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
				' Set only after a successful fetch, so a failed fetch is retried on the next
				' call.
				_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
			End If
			Return _paymentTypeCollectionViaEmployeePaymentVoucher
		End Function


		''' <summary>
		''' Applies to the next fetch only; a collection that is already fetched needs forceFetch or
		''' always-fetch. 0 means no limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses 
			_paymentTypeCollectionViaEmployeePaymentVoucher.SortClauses=sortClauses
			_paymentTypeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary> Gets the collection of PaymentType objects, which are related to this entity through the relation PaymentTypeCashAccountMiscellaniousPaymentUsingCashAccountId </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Function GetMultiPaymentTypeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Passes the collection's current factory, so the factory in use is left unchanged.
			Return GetMultiPaymentTypeCollectionViaMiscellaneousPayment(forceFetch, _paymentTypeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function
		''' <summary> Gets the collection of PaymentType objects, which are related to this entity through the relation PaymentTypeCashAccountMiscellaniousPaymentUsingCashAccountId</summary>
		''' <param name="forceFetch">Flag indicating whether a refetch has to be executed on the database or not.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use if a factory is needed to create new EntityCollection instance(s) for the fetch.</param>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Overridable Function GetMultiPaymentTypeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Same fetch rules as the other getters: no query during serialization,
			' deserialization or design mode.
			If ( Not _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment OrElse forceFetch OrElse _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment) AndAlso  Not IsSerializing AndAlso  Not IsDeserializing AndAlso  Not InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If  Not _paymentTypeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
						Me.Transaction.Add(_paymentTypeCollectionViaMiscellaneousPayment)
					End If
				End If
				Dim filter As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' Keeps existing entities unless forced; the flag is reset after the fetch.
				_paymentTypeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti= Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_paymentTypeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousPayment"))
				_paymentTypeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				' Set only after a successful fetch, so a failed fetch is retried on the next
				' call.
				_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = True
			End If
			Return _paymentTypeCollectionViaMiscellaneousPayment
		End Function


		''' <summary>
		''' Applies to the next fetch only; a collection that is already fetched needs forceFetch or
		''' always-fetch. 0 means no limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses 
			_paymentTypeCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			_paymentTypeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary> Gets the collection of PaymentType objects, which are related to this entity through the relation PaymentTypeCashAccountVendorPaymentVoucherUsingCashAccountId </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Function GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Passes the collection's current factory, so the factory in use is left unchanged.
			Return GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(forceFetch, _paymentTypeCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function
		''' <summary> Gets the collection of PaymentType objects, which are related to this entity through the relation PaymentTypeCashAccountVendorPaymentVoucherUsingCashAccountId</summary>
		''' <param name="forceFetch">Flag indicating whether a refetch has to be executed on the database or not.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use if a factory is needed to create new EntityCollection instance(s) for the fetch.</param>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Overridable Function GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Same fetch rules as the other getters: no query during serialization,
			' deserialization or design mode.
			If ( Not _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher OrElse forceFetch OrElse _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher) AndAlso  Not IsSerializing AndAlso  Not IsDeserializing AndAlso  Not InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If  Not _paymentTypeCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_paymentTypeCollectionViaVendorPaymentVoucher)
					End If
				End If
				Dim filter As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' Keeps existing entities unless forced; the flag is reset after the fetch.
				_paymentTypeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti= Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_paymentTypeCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaVendorPaymentVoucher"))
				_paymentTypeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
				' Set only after a successful fetch, so a failed fetch is retried on the next
				' call.
				_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = True
			End If
			Return _paymentTypeCollectionViaVendorPaymentVoucher
		End Function


		''' <summary>
		''' Applies to the next fetch only; a collection that is already fetched needs forceFetch or
		''' always-fetch. 0 means no limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses 
			_paymentTypeCollectionViaVendorPaymentVoucher.SortClauses=sortClauses
			_paymentTypeCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary> Gets the collection of PaymentType objects, which are related to this entity through the relation PaymentTypeCashAccountEmployeeReceiptUsingCashAccountId </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Passes the collection's current factory, so the factory in use is left unchanged.
			Return GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(forceFetch, _paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function
		''' <summary> Gets the collection of PaymentType objects, which are related to this entity through the relation PaymentTypeCashAccountEmployeeReceiptUsingCashAccountId</summary>
		''' <param name="forceFetch">Flag indicating whether a refetch has to be executed on the database or not.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use if a factory is needed to create new EntityCollection instance(s) for the fetch.</param>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Same fetch rules as the other getters: no query during serialization,
			' deserialization or design mode.
			If ( Not _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher OrElse forceFetch OrElse _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher) AndAlso  Not IsSerializing AndAlso  Not IsDeserializing AndAlso  Not InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If  Not _paymentTypeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_paymentTypeCollectionViaEmployeeReceiptVoucher)
					End If
				End If
				Dim filter As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' Keeps existing entities unless forced; the flag is reset after the fetch.
				_paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti= Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"))
				_paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				' Set only after a successful fetch, so a failed fetch is retried on the next
				' call.
				_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _paymentTypeCollectionViaEmployeeReceiptVoucher
		End Function


		''' <summary>
		''' Applies to the next fetch only; a collection that is already fetched needs forceFetch or
		''' always-fetch. 0 means no limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses 
			_paymentTypeCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
			_paymentTypeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary> Gets the collection of Vendor objects, which are related to this entity through the relation CashAccountVendorPaymentVoucherUsingCashAccountId </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Function GetMultiVendorCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' Passes the collection's current factory, so the factory in use is left unchanged.
			Return GetMultiVendorCollectionViaVendorPaymentVoucher(forceFetch, _vendorCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function
		''' <summary> Gets the collection of Vendor objects, which are related to this entity through the relation CashAccountVendorPaymentVoucherUsingCashAccountId</summary>
		''' <param name="forceFetch">Flag indicating whether a refetch has to be executed on the database or not.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use if a factory is needed to create new EntityCollection instance(s) for the fetch.</param>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Overridable Function GetMultiVendorCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' Same fetch rules as the payment type getters, here for vendors.
			If ( Not _alreadyFetchedVendorCollectionViaVendorPaymentVoucher OrElse forceFetch OrElse _alwaysFetchVendorCollectionViaVendorPaymentVoucher) AndAlso  Not IsSerializing AndAlso  Not IsDeserializing AndAlso  Not InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If  Not _vendorCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_vendorCollectionViaVendorPaymentVoucher)
					End If
				End If
				Dim filter As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' Keeps existing entities unless forced; the flag is reset after the fetch.
				_vendorCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti= Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_vendorCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_vendorCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("VendorCollectionViaVendorPaymentVoucher"))
				_vendorCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
				' Set only after a successful fetch, so a failed fetch is retried on the next
				' call.
				_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = True
			End If
			Return _vendorCollectionViaVendorPaymentVoucher
		End Function


		''' <summary>
		''' Applies to the next fetch only; a collection that is already fetched needs forceFetch or
		''' always-fetch. 0 means no limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses 
			_vendorCollectionViaVendorPaymentVoucher.SortClauses=sortClauses
			_vendorCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary> Gets the collection of Vendor objects, which are related to this entity through the relation CashAccountVendorReceiptVoucherUsingCashAccountId </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Function GetMultiVendorCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' Passes the collection's current factory, so the factory in use is left unchanged.
			Return GetMultiVendorCollectionViaVendorReceiptVoucher(forceFetch, _vendorCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function
		''' <summary> Gets the collection of Vendor objects, which are related to this entity through the relation CashAccountVendorReceiptVoucherUsingCashAccountId</summary>
		''' <param name="forceFetch">Flag indicating whether a refetch has to be executed on the database or not.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use if a factory is needed to create new EntityCollection instance(s) for the fetch.</param>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Overridable Function GetMultiVendorCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' Same fetch rules as the payment type getters, here for vendors.
			If ( Not _alreadyFetchedVendorCollectionViaVendorReceiptVoucher OrElse forceFetch OrElse _alwaysFetchVendorCollectionViaVendorReceiptVoucher) AndAlso  Not IsSerializing AndAlso  Not IsDeserializing AndAlso  Not InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If  Not _vendorCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
						Me.Transaction.Add(_vendorCollectionViaVendorReceiptVoucher)
					End If
				End If
				Dim filter As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' Keeps existing entities unless forced; the flag is reset after the fetch.
				_vendorCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti= Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_vendorCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_vendorCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("VendorCollectionViaVendorReceiptVoucher"))
				_vendorCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=False
				' Set only after a successful fetch, so a failed fetch is retried on the next
				' call.
				_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = True
			End If
			Return _vendorCollectionViaVendorReceiptVoucher
		End Function


		''' <summary>
		''' Applies to the next fetch only; a collection that is already fetched needs forceFetch or
		''' always-fetch. 0 means no limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses 
			_vendorCollectionViaVendorReceiptVoucher.SortClauses=sortClauses
			_vendorCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary> Gets the collection of Warehouse objects, which are related to this entity through the relation CashAccountWarehouseCustomerSaleUsingCashAccountId </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Function GetMultiWarehouseCollectionViaCustomerSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passes the collection's current factory, so the factory in use is left unchanged.
			Return GetMultiWarehouseCollectionViaCustomerSale(forceFetch, _warehouseCollectionViaCustomerSale.EntityFactoryToUse)
		End Function
		''' <summary> Gets the collection of Warehouse objects, which are related to this entity through the relation CashAccountWarehouseCustomerSaleUsingCashAccountId</summary>
		''' <param name="forceFetch">Flag indicating whether a refetch has to be executed on the database or not.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use if a factory is needed to create new EntityCollection instance(s) for the fetch.</param>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Overridable Function GetMultiWarehouseCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Same fetch rules as the payment type getters, here for warehouses.
			If ( Not _alreadyFetchedWarehouseCollectionViaCustomerSale OrElse forceFetch OrElse _alwaysFetchWarehouseCollectionViaCustomerSale) AndAlso  Not IsSerializing AndAlso  Not IsDeserializing AndAlso  Not InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If  Not _warehouseCollectionViaCustomerSale.ParticipatesInTransaction Then
						Me.Transaction.Add(_warehouseCollectionViaCustomerSale)
					End If
				End If
				Dim filter As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' Keeps existing entities unless forced; the flag is reset after the fetch.
				_warehouseCollectionViaCustomerSale.SuppressClearInGetMulti= Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaCustomerSale.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaCustomerSale"))
				_warehouseCollectionViaCustomerSale.SuppressClearInGetMulti=False
				' Set only after a successful fetch, so a failed fetch is retried on the next
				' call.
				_alreadyFetchedWarehouseCollectionViaCustomerSale = True
			End If
			Return _warehouseCollectionViaCustomerSale
		End Function


		''' <summary>
		''' Applies to the next fetch only; a collection that is already fetched needs forceFetch or
		''' always-fetch. 0 means no limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses 
			_warehouseCollectionViaCustomerSale.SortClauses=sortClauses
			_warehouseCollectionViaCustomerSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary> Gets the collection of Warehouse objects, which are related to this entity through the relation CashAccountWarehouseCustomerAssetSaleUsingCashAccountId </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Function GetMultiWarehouseCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passes the collection's current factory, so the factory in use is left unchanged.
			Return GetMultiWarehouseCollectionViaCustomerAssetSale(forceFetch, _warehouseCollectionViaCustomerAssetSale.EntityFactoryToUse)
		End Function
		''' <summary> Gets the collection of Warehouse objects, which are related to this entity through the relation CashAccountWarehouseCustomerAssetSaleUsingCashAccountId</summary>
		''' <param name="forceFetch">Flag indicating whether a refetch has to be executed on the database or not.</param>
		''' <param name="entityFactoryToUse">The IEntityFactory instance to use if a factory is needed to create new EntityCollection instance(s) for the fetch.</param>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1505")> _
		Public Overridable Function GetMultiWarehouseCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Same fetch rules as the payment type getters, here for warehouses.
			If ( Not _alreadyFetchedWarehouseCollectionViaCustomerAssetSale OrElse forceFetch OrElse _alwaysFetchWarehouseCollectionViaCustomerAssetSale) AndAlso  Not IsSerializing AndAlso  Not IsDeserializing AndAlso  Not InDesignMode Then
				If Me.ParticipatesInTransaction Then
					If  Not _warehouseCollectionViaCustomerAssetSale.ParticipatesInTransaction Then
						Me.Transaction.Add(_warehouseCollectionViaCustomerAssetSale)
					End If
				End If
				Dim filter As New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, StrCashAccountId, "CashAccountEntity__"))
				' Keeps existing entities unless forced; the flag is reset after the fetch.
				_warehouseCollectionViaCustomerAssetSale.SuppressClearInGetMulti= Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaCustomerAssetSale.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaCustomerAssetSale"))
				_warehouseCollectionViaCustomerAssetSale.SuppressClearInGetMulti=False
				' Set only after a successful fetch, so a failed fetch is retried on the next
				' call.
				_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = True
			End If
			Return _warehouseCollectionViaCustomerAssetSale
		End Function


		''' <summary>
		''' Applies to the next fetch only; a collection that is already fetched needs forceFetch or
		''' always-fetch. 0 means no limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses 
			_warehouseCollectionViaCustomerAssetSale.SortClauses=sortClauses
			_warehouseCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub
		''' <summary> Retrieves the related entity of type 'AccountEntity', related to this entity over the relation AccountCashAccountUsingAccountId</summary>
		Public Overridable Function GetSingleAccount() As AccountEntity
			' Does not force a refetch, so an account that is already loaded is returned as it is.
			Return GetSingleAccount(False)
		End Function

		''' <summary> Retrieves the related entity of type 'AccountEntity', related to this entity over the relation AccountCashAccountUsingAccountId</summary>
		''' <param name="forceFetch">Flag which indicates if the the related entity has to be refetched anyway, for example when it is already populated. When refetching is not required, pass false.</param>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			' Fetches when the account is not yet loaded, when forced, or when always-fetch is
			' set. It never fetches while the entity is being serialized or deserialized, or while
			' it runs in a designer; in that case the cached account, possibly Nothing, is
			' returned.
			If ( Not _alreadyFetchedAccount OrElse forceFetch OrElse _alwaysFetchAccount) AndAlso  Not IsSerializing AndAlso  Not IsDeserializing AndAlso  Not InDesignMode Then
				' Decides whether a database lookup happens at all. When this is False, found
				' stays False and only the not-found branch below runs.
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				' A fresh entity is created on every fetching call, even when the lookup then
				' finds nothing.
				Dim newEntity As AccountEntity = New AccountEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim found As Boolean = False
				If performLazyLoading Then
					' Looks up the account whose primary key equals this cash account's
					' StrAccountId.
					found= newEntity.FetchUsingPK(Me.StrAccountId)
				End If
				If found Then
					If Me.ActiveContext IsNot Nothing Then
						' The active context returns the instance it already tracks for the same
						' key. Repeated fetches of one account row therefore give one shared
						' object within that context.
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.Account = newEntity
				Else
					If _accountReturnsNewIfNotFound Then 
						' AndAlso binds tighter than OrElse, so this reads as performLazyLoading
						' OrElse (Not performLazyLoading AndAlso _account Is Nothing). After a
						' lookup that found nothing, the empty entity always replaces the current
						' account. When no lookup ran, an account that is already set is kept, and
						' the empty entity only fills a missing one.
						If performLazyLoading OrElse  Not performLazyLoading AndAlso _account Is Nothing Then
							Me.Account = newEntity 
						End If
					Else
						' When returns-new-if-not-found is off, a miss clears the related account,
						' including one that was set earlier.
						Me.Account = Nothing
					End If
				End If
				' The flag follows the lookup result, not the attempt. A missed or skipped lookup
				' is therefore tried again on the next call, even without forceFetch.
				_alreadyFetchedAccount = found
				' The new entity was enlisted before the fetch so the read runs inside the
				' transaction. When nothing was found it is removed again, so the transaction does
				' not keep an entity that was never loaded.
				If Me.ParticipatesInTransaction AndAlso Not found Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			' Can be Nothing after a miss when returns-new-if-not-found is off.
			Return _account
		End Function

#End Region

	End Class
End Namespace
