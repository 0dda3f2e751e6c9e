Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase

#Region "Relation gotten fields"

#End Region

#Region "Custom Methods"
		''' <summary> Retrieves in a resultset, all the related entities of type 'EmployeeCollectionViaEmployeeReceiptVoucher' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		Public Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' Passes the collection's own factory, so this overload never changes which factory
			' builds the entities.
			Return GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(forceFetch, _employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a resultset, all the related entities of type 'EmployeeCollectionViaEmployeeReceiptVoucher' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory to use, to create the collection to load and the entities inside it.</param>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' Queries only when never fetched, when forced, or when the always-fetch flag is on;
			' otherwise the cached collection is returned as is. No query runs while the entity is
			' serializing, deserializing or in design mode, so those paths never touch the
			' database and see the current contents, which may be empty.
			If ( Not _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher) AndAlso (Not IsSerializing) AndAlso (Not IsDeserializing) AndAlso (Not InDesignMode) Then
				' Enlists the collection in this entity's transaction before the query so the
				' fetch runs inside that transaction. The check keeps repeated fetches from adding
				' it twice.
				If ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Transaction.Add(_employeeCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Limits the rows to those linked to this payment type's id. The alias names which
				' payment type occurrence in the joined relations the predicate applies to, so it
				' must stay in step with the relations passed to GetMulti below.
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' When not forced, the collection is not cleared before loading, so rows it
				' already holds, including unsaved edits, stay and the fetched rows are merged in.
				' With forceFetch it is cleared first and those edits are lost.
				_employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				' A null factory keeps whatever factory the collection already has.
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The name passed here has to match the relation name exactly, or the wrong joins,
				' or none, are used for the intermediate table.
				_employeeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"))
				' Restores normal clearing so later GetMulti calls made directly on the collection
				' do not inherit this fetch's merge mode.
				_employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				' Set only after GetMulti returns, so a fetch that throws leaves the flag false
				' and the next call queries again.
				_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = True
			End If
			' Always returns the same instance, so every caller shares one collection and sees
			' later fetches and parameter changes on it.
			Return _employeeCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>
		''' Sort and limit are stored on the collection and only take effect on its next GetMulti. A
		''' collection already fetched is not reloaded until forceFetch or the always-fetch flag
		''' triggers a new query.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sorting and limit options for the referenced collection in the datasource as well. 
			_employeeCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses 
			_employeeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a resultset, all the related entities of type 'EmployeePurposeCollectionViaEmployeeReceiptVoucher' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		Public Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(forceFetch, _employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a resultset, all the related entities of type 'EmployeePurposeCollectionViaEmployeeReceiptVoucher' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory to use, to create the collection to load and the entities inside it.</param>
		Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			' Same fetch and skip rules as the employee collection: query only if not yet fetched,
			' forced, or always fetching.
			If ( Not _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher) AndAlso (Not IsSerializing) AndAlso (Not IsDeserializing) AndAlso (Not InDesignMode) Then
				If ParticipatesInTransaction AndAlso Not _employeePurposeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Transaction.Add(_employeePurposeCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Keeps existing rows and merges unless forced.
				_employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeePurposeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"))
				_employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				' Stays false if GetMulti throws, so the next call retries.
				_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _employeePurposeCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>
		''' Applies to the next fetch only. Already loaded rows are not re-sorted or trimmed.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sorting and limit options for the referenced collection in the datasource as well. 
			_employeePurposeCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses 
			_employeePurposeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a resultset, all the related entities of type 'EmployeePurposeCollectionViaEmployeePaymentVoucher' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		Public Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(forceFetch, _employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a resultset, all the related entities of type 'EmployeePurposeCollectionViaEmployeePaymentVoucher' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory to use, to create the collection to load and the entities inside it.</param>
		Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			' Fetch rules match the receipt-voucher purposes, but the cache flags are this
			' collection's own.
			If ( Not _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher) AndAlso (Not IsSerializing) AndAlso (Not IsDeserializing) AndAlso (Not InDesignMode) Then
				If ParticipatesInTransaction AndAlso Not _employeePurposeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_employeePurposeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Merges into existing rows unless forced.
				_employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeePurposeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"))
				_employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
				' Marks only this payment-voucher collection as loaded.
				_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = True
			End If
			Return _employeePurposeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>
		''' Affects only this collection's next fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sorting and limit options for the referenced collection in the datasource as well. 
			_employeePurposeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses 
			_employeePurposeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a resultset, all the related entities of type 'EmployeeSalaryCollectionViaEmployeeSalaryDetail' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		Public Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
			Return GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(forceFetch, _employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a resultset, all the related entities of type 'EmployeeSalaryCollectionViaEmployeeSalaryDetail' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory to use, to create the collection to load and the entities inside it.</param>
		Public Overridable Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
			' Same fetch and skip rules as the other related collections.
			If ( Not _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail) AndAlso (Not IsSerializing) AndAlso (Not IsDeserializing) AndAlso (Not InDesignMode) Then
				If ParticipatesInTransaction AndAlso Not _employeeSalaryCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					Transaction.Add(_employeeSalaryCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Unsaved salary rows already in the collection survive a non-forced fetch.
				_employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeSalaryCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"))
				_employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
				' Not set if the query fails, so the next call queries again.
				_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = True
			End If
			Return _employeeSalaryCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>
		''' Takes effect on the next fetch of the salary collection only.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sorting and limit options for the referenced collection in the datasource as well. 
			_employeeSalaryCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses 
			_employeeSalaryCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a resultset, all the related entities of type 'PayeeCollectionViaMiscellaneousPayment' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		Public Function GetMultiPayeeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			Return GetMultiPayeeCollectionViaMiscellaneousPayment(forceFetch, _payeeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a resultset, all the related entities of type 'PayeeCollectionViaMiscellaneousPayment' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory to use, to create the collection to load and the entities inside it.</param>
		Public Overridable Function GetMultiPayeeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			' Same fetch and skip rules; this payee set is reached through miscellaneous payments
			' only.
			If ( Not _alreadyFetchedPayeeCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchPayeeCollectionViaMiscellaneousPayment) AndAlso (Not IsSerializing) AndAlso (Not IsDeserializing) AndAlso (Not InDesignMode) Then
				If ParticipatesInTransaction AndAlso Not _payeeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Transaction.Add(_payeeCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Merges into existing rows unless forced.
				_payeeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_payeeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				_payeeCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("PayeeCollectionViaMiscellaneousPayment"))
				_payeeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				' Does not mark the withdrawal payee collection as fetched.
				_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = True
			End If
			Return _payeeCollectionViaMiscellaneousPayment
		End Function

		''' <summary>
		''' Affects only the miscellaneous-payment payee collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPayeeCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sorting and limit options for the referenced collection in the datasource as well. 
			_payeeCollectionViaMiscellaneousPayment.SortClauses = sortClauses 
			_payeeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a resultset, all the related entities of type 'PayeeCollectionViaWithdrawal' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		Public Function GetMultiPayeeCollectionViaWithdrawal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			Return GetMultiPayeeCollectionViaWithdrawal(forceFetch, _payeeCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a resultset, all the related entities of type 'PayeeCollectionViaWithdrawal' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory to use, to create the collection to load and the entities inside it.</param>
		Public Overridable Function GetMultiPayeeCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			' Same fetch and skip rules; payees here are reached through withdrawals only.
			If ( Not _alreadyFetchedPayeeCollectionViaWithdrawal Or forceFetch Or _alwaysFetchPayeeCollectionViaWithdrawal) AndAlso (Not IsSerializing) AndAlso (Not IsDeserializing) AndAlso (Not InDesignMode) Then
				If ParticipatesInTransaction AndAlso Not _payeeCollectionViaWithdrawal.ParticipatesInTransaction Then
					Transaction.Add(_payeeCollectionViaWithdrawal)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Merges into existing rows unless forced.
				_payeeCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_payeeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				_payeeCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("PayeeCollectionViaWithdrawal"))
				_payeeCollectionViaWithdrawal.SuppressClearInGetMulti=False
				' Independent of the miscellaneous-payment payee flag.
				_alreadyFetchedPayeeCollectionViaWithdrawal = True
			End If
			Return _payeeCollectionViaWithdrawal
		End Function

		''' <summary>
		''' Affects only the withdrawal payee collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPayeeCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sorting and limit options for the referenced collection in the datasource as well. 
			_payeeCollectionViaWithdrawal.SortClauses = sortClauses 
			_payeeCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a resultset, all the related entities of type 'PosCollectionViaPospaymentDetail' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		Public Function GetMultiPosCollectionViaPospaymentDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection
			Return GetMultiPosCollectionViaPospaymentDetail(forceFetch, _posCollectionViaPospaymentDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a resultset, all the related entities of type 'PosCollectionViaPospaymentDetail' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory to use, to create the collection to load and the entities inside it.</param>
		Public Overridable Function GetMultiPosCollectionViaPospaymentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection
			' Same fetch and skip rules as the other related collections.
			If ( Not _alreadyFetchedPosCollectionViaPospaymentDetail Or forceFetch Or _alwaysFetchPosCollectionViaPospaymentDetail) AndAlso (Not IsSerializing) AndAlso (Not IsDeserializing) AndAlso (Not InDesignMode) Then
				If ParticipatesInTransaction AndAlso Not _posCollectionViaPospaymentDetail.ParticipatesInTransaction Then
					Transaction.Add(_posCollectionViaPospaymentDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Merges into existing rows unless forced.
				_posCollectionViaPospaymentDetail.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_posCollectionViaPospaymentDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_posCollectionViaPospaymentDetail.GetMulti(filter, GetRelationsForField("PosCollectionViaPospaymentDetail"))
				_posCollectionViaPospaymentDetail.SuppressClearInGetMulti=False
				' Not set if the query fails, so the next call queries again.
				_alreadyFetchedPosCollectionViaPospaymentDetail = True
			End If
			Return _posCollectionViaPospaymentDetail
		End Function

		''' <summary>
		''' Takes effect on the next fetch of the point-of-sale collection only.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPosCollectionViaPospaymentDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sorting and limit options for the referenced collection in the datasource as well. 
			_posCollectionViaPospaymentDetail.SortClauses = sortClauses 
			_posCollectionViaPospaymentDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a resultset, all the related entities of type 'VendorCollectionViaVendorPaymentVoucher' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		Public Function GetMultiVendorCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			Return GetMultiVendorCollectionViaVendorPaymentVoucher(forceFetch, _vendorCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a resultset, all the related entities of type 'VendorCollectionViaVendorPaymentVoucher' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory to use, to create the collection to load and the entities inside it.</param>
		Public Overridable Function GetMultiVendorCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' Same fetch and skip rules; vendors here are reached through payment vouchers only.
			If ( Not _alreadyFetchedVendorCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchVendorCollectionViaVendorPaymentVoucher) AndAlso (Not IsSerializing) AndAlso (Not IsDeserializing) AndAlso (Not InDesignMode) Then
				If ParticipatesInTransaction AndAlso Not _vendorCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_vendorCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Merges into existing rows unless forced.
				_vendorCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_vendorCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_vendorCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("VendorCollectionViaVendorPaymentVoucher"))
				_vendorCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
				' Does not mark the receipt-voucher vendor collection as fetched.
				_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = True
			End If
			Return _vendorCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>
		''' Affects only the payment-voucher vendor collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sorting and limit options for the referenced collection in the datasource as well. 
			_vendorCollectionViaVendorPaymentVoucher.SortClauses = sortClauses 
			_vendorCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a resultset, all the related entities of type 'VendorCollectionViaVendorReceiptVoucher' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		Public Function GetMultiVendorCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			Return GetMultiVendorCollectionViaVendorReceiptVoucher(forceFetch, _vendorCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a resultset, all the related entities of type 'VendorCollectionViaVendorReceiptVoucher' for this entity.</summary>
		''' <param name="forceFetch">When true, it will discard any changes currently in the Resultset collection and will re-fetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory to use, to create the collection to load and the entities inside it.</param>
		Public Overridable Function GetMultiVendorCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' Same fetch and skip rules; vendors here are reached through receipt vouchers only.
			If ( Not _alreadyFetchedVendorCollectionViaVendorReceiptVoucher Or forceFetch Or _alwaysFetchVendorCollectionViaVendorReceiptVoucher) AndAlso (Not IsSerializing) AndAlso (Not IsDeserializing) AndAlso (Not InDesignMode) Then
				If ParticipatesInTransaction AndAlso Not _vendorCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					Transaction.Add(_vendorCollectionViaVendorReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Merges into existing rows unless forced.
				_vendorCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_vendorCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_vendorCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("VendorCollectionViaVendorReceiptVoucher"))
				_vendorCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=False
				' Independent of the payment-voucher vendor flag.
				_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = True
			End If
			Return _vendorCollectionViaVendorReceiptVoucher
		End Function

		''' <summary>
		''' Affects only the receipt-voucher vendor collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sorting and limit options for the referenced collection in the datasource as well. 
			_vendorCollectionViaVendorReceiptVoucher.SortClauses = sortClauses 
			_vendorCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

#End Region

	End Class
End Namespace
