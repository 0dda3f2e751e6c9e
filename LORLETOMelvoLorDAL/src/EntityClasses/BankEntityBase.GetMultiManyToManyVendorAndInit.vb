' Lazily loads the bank's payment-type and vendor collections that are reached through voucher and
' revenue rows, and holds the persistence and initialization hooks the entity framework calls on a
' bank. Each two-argument GetMulti function fetches its collection at most once unless forced or
' set to always fetch, filtering on this bank's StrBankId and joining along the relations
' registered for that collection's name. The matching SetCollectionParameters sub only shapes the
' next fetch and never runs one itself. The same 37 related members are listed twice, once to
' share the active context and once to expose them by name, so the two lists must change together.
Imports System.Collections.ObjectModel
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses
	Partial Public MustInherit Class BankEntityBase
		Inherits CommonEntityBase

#Region "Collection Property Declarations (Prefetch Path)"
        ''' <summary>
        ''' Returns the stored collection unless a fetch is due. A fetch is due when the collection
        ''' has never been loaded, when forceFetch is True, or when the always-fetch flag is set. No
        ''' fetch ever runs while the entity is serializing, deserializing or in design mode.
        ''' Example: after one successful load, a call with forceFetch False and the always-fetch
        ''' flag off skips the query and hands back the same collection object.
        ''' </summary>
        Public Overridable Function GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
            If ((Not _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher) Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Enlisting the collection in this entity's transaction makes its query run inside
				' that same transaction. The second test keeps the collection from being added a
				' second time on later fetches.
				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaVendorPaymentVoucher)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
				' Only rows linked to this bank's own StrBankId are read. The alias tags the bank
				' field so that the predicate binds to the bank side of the joined relations
				' rather than to any other table in the join.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, StrBankId, "BankEntity__"))
				' When the fetch is not forced, the collection is not cleared first, so entities
				' already in it stay alongside the fetched ones. A forced fetch clears it and
				' refills it from storage.
				Me._paymentTypeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				' A Nothing factory leaves the collection's current factory in place, so the
				' fetched entities are built the same way as before.
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name passed here selects the join path that GetRelationsForField
				' returns, so the string must name this exact collection; a copied method that
				' keeps the old string would join through the wrong intermediate table.
				Me._paymentTypeCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaVendorPaymentVoucher"))
				' Restored to False so that later GetMulti calls made directly on the collection
				' clear it as usual.
				Me._paymentTypeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
				' Set only after GetMulti returns. If the fetch throws, the flag stays False and
				' the next call tries the query again.
				_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = True
			End If
			' The same collection instance is returned whether or not a query ran, so callers
			' holding it see any later refresh.
			Return Me._paymentTypeCollectionViaVendorPaymentVoucher
		End Function 

		''' <summary>
		''' Stores the sort order and row limit on the collection without fetching anything. They
		''' apply to the next GetMulti, so for a collection that is already loaded the caller must
		''' pass forceFetch True to see their effect.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            Me._paymentTypeCollectionViaVendorPaymentVoucher.SortClauses=sortClauses
            Me._paymentTypeCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Passes the collection's current factory, so the factory assignment in the two-argument
		''' overload just reassigns the same value.
		''' </summary>
		Public Function GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As PaymentTypeCollection
            Return GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(forceFetch, Me._paymentTypeCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function
	
       ''' <summary>
       ''' Same fetch-once rule as the vendor payment voucher version, but the join path comes from
       ''' the relations registered under PaymentTypeCollectionViaMiscellaneousRevenue.
       ''' </summary>
       Public Overridable Function GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
            If ((Not _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue) Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaMiscellaneousRevenue)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, StrBankId, "BankEntity__"))
				' Example: on the first lazy call forceFetch is False, so clearing is suppressed
				' and the empty collection simply fills. A later call with forceFetch True sets
				' this to False and the collection is emptied before the rows are read.
				Me._paymentTypeCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousRevenue"))
				Me._paymentTypeCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti=False
				' Marks the collection as loaded so later unforced calls return it without another
				' query.
				_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = True
			End If
			Return Me._paymentTypeCollectionViaMiscellaneousRevenue
		End Function 

		''' <summary>
		''' Affects only the next fetch of the miscellaneous revenue collection; the other
		''' collections keep their own sort and limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            Me._paymentTypeCollectionViaMiscellaneousRevenue.SortClauses=sortClauses
            Me._paymentTypeCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates to the overridable overload, so an override there also changes what this
		''' shortcut does.
		''' </summary>
		Public Function GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As PaymentTypeCollection
            Return GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(forceFetch, Me._paymentTypeCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function
	
       ''' <summary>
       ''' Joins through the relations registered under
       ''' PaymentTypeCollectionViaCustomerReceiptVoucher; apart from that name and its own flags it
       ''' follows the same steps as the other fetchers.
       ''' </summary>
       Public Overridable Function GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
            If ((Not _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, StrBankId, "BankEntity__"))
				' Suppressing the clear here and resetting it after the fetch must stay paired, or
				' a failed pairing leaves the collection keeping stale rows on later direct
				' fetches.
				Me._paymentTypeCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaCustomerReceiptVoucher"))
				Me._paymentTypeCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = True
			End If
			Return Me._paymentTypeCollectionViaCustomerReceiptVoucher
		End Function 

		''' <summary>
		''' Both values are stored on the collection itself, so they persist across later fetches
		''' until set again.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            Me._paymentTypeCollectionViaCustomerReceiptVoucher.SortClauses=sortClauses
            Me._paymentTypeCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Keeps the collection's own factory unless the caller uses the two-argument overload to
		''' supply another.
		''' </summary>
		Public Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As PaymentTypeCollection
            Return GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(forceFetch, Me._paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function
	
       ''' <summary>
       ''' Same fetch-once logic, using the employee receipt voucher relations and this collection's
       ''' own already-fetched and always-fetch flags.
       ''' </summary>
       Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
            If ((Not _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._paymentTypeCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, StrBankId, "BankEntity__"))
				Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"))
				Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				' Each collection has its own loaded flag, so loading this one leaves every other
				' collection still unloaded.
				_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
			End If
			Return Me._paymentTypeCollectionViaEmployeeReceiptVoucher
		End Function 

		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
            Me._paymentTypeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Shortcut for the vendor collection that keeps its current entity factory.
		''' </summary>
		Public Function GetMultiVendorCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As VendorCollection
            Return GetMultiVendorCollectionViaVendorReceiptVoucher(forceFetch, Me._vendorCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function
	
       ''' <summary>
       ''' Returns a VendorCollection rather than payment types, but the filter, clear suppression
       ''' and flag handling match the payment-type fetchers.
       ''' </summary>
       Public Overridable Function GetMultiVendorCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCollection
            If ((Not _alreadyFetchedVendorCollectionViaVendorReceiptVoucher) Or forceFetch Or _alwaysFetchVendorCollectionViaVendorReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._vendorCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._vendorCollectionViaVendorReceiptVoucher)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
				' The filter still compares the bank's key; the vendor rows are reached only
				' through the relations registered for the vendor receipt voucher path.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, StrBankId, "BankEntity__"))
				Me._vendorCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._vendorCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._vendorCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("VendorCollectionViaVendorReceiptVoucher"))
				Me._vendorCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = True
			End If
			Return Me._vendorCollectionViaVendorReceiptVoucher
		End Function 

		''' <summary>
		''' A limit or sort set here is not applied to the vendor payment voucher collection, which
		''' has its own setter.
		''' </summary>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            Me._vendorCollectionViaVendorReceiptVoucher.SortClauses=sortClauses
            Me._vendorCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiVendorCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As VendorCollection
            Return GetMultiVendorCollectionViaVendorPaymentVoucher(forceFetch, Me._vendorCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function
	
       ''' <summary>
       ''' Fetches vendors linked to this bank through the vendor payment voucher relations,
       ''' following the same once-only rule as the other fetchers.
       ''' </summary>
       Public Overridable Function GetMultiVendorCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorCollection
            If ((Not _alreadyFetchedVendorCollectionViaVendorPaymentVoucher) Or forceFetch Or _alwaysFetchVendorCollectionViaVendorPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._vendorCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._vendorCollectionViaVendorPaymentVoucher)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, StrBankId, "BankEntity__"))
				Me._vendorCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._vendorCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._vendorCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("VendorCollectionViaVendorPaymentVoucher"))
				Me._vendorCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti=False
				' Only this collection's flag is set; the vendor receipt voucher collection keeps
				' its own.
				_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = True
			End If
			Return Me._vendorCollectionViaVendorPaymentVoucher
		End Function 

		''' <summary>
		''' Sorting and limiting take effect on the next GetMulti of this collection only.
		''' </summary>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            Me._vendorCollectionViaVendorPaymentVoucher.SortClauses=sortClauses
            Me._vendorCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

#End Region

		
#Region "Custom Methods"
		''' <summary>Adds the internals to the active context.</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' Hands this entity's ActiveContext to each of the 37 related members below, so
            ' entities fetched through them are tracked in the same context as the bank. A related
            ' member added to the class needs a line here and a matching entry in GetRelatedData.
            _bankAccount.ActiveContext = ActiveContext
            _customerReceiptVoucher.ActiveContext = ActiveContext
            _employeeReceiptVoucher.ActiveContext = ActiveContext
            _miscellaneousRevenue.ActiveContext = ActiveContext
            _paymentVoucher.ActiveContext = ActiveContext
            _receiptVoucher.ActiveContext = ActiveContext
            _vendorPaymentVoucher.ActiveContext = ActiveContext
            _vendorReceiptVoucher.ActiveContext = ActiveContext
            _accountCollectionViaPaymentVoucher.ActiveContext = ActiveContext
            _accountCollectionViaReceiptVoucher.ActiveContext = ActiveContext
            _accountCollectionViaBankAccount.ActiveContext = ActiveContext
            _accountChequeCollectionViaVendorPaymentVoucher.ActiveContext = ActiveContext
            _bankAccountCollectionViaCustomerReceiptVoucher.ActiveContext = ActiveContext
            _bankAccountCollectionViaMiscellaneousRevenue.ActiveContext = ActiveContext
            _bankAccountCollectionViaVendorPaymentVoucher.ActiveContext = ActiveContext
            _bankAccountCollectionViaVendorReceiptVoucher.ActiveContext = ActiveContext
            _bankAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = ActiveContext
            _cashAccountCollectionViaEmployeeReceiptVoucher.ActiveContext = ActiveContext
            _cashAccountCollectionViaMiscellaneousRevenue.ActiveContext = ActiveContext
            _cashAccountCollectionViaVendorReceiptVoucher.ActiveContext = ActiveContext
            _cashAccountCollectionViaCustomerReceiptVoucher.ActiveContext = ActiveContext
            _cashAccountCollectionViaVendorPaymentVoucher.ActiveContext = ActiveContext
            _currencyCollectionViaReceiptVoucher.ActiveContext = ActiveContext
            _currencyCollectionViaPaymentVoucher.ActiveContext = ActiveContext
            _currencyCollectionViaEmployeeReceiptVoucher.ActiveContext = ActiveContext
            _currencyCollectionViaMiscellaneousRevenue.ActiveContext = ActiveContext
            _currencyCollectionViaCustomerReceiptVoucher.ActiveContext = ActiveContext
            _customerCollectionViaCustomerReceiptVoucher.ActiveContext = ActiveContext
            _employeeCollectionViaEmployeeReceiptVoucher.ActiveContext = ActiveContext
            _employeePurposeCollectionViaEmployeeReceiptVoucher.ActiveContext = ActiveContext
            _paymentTypeCollectionViaVendorReceiptVoucher.ActiveContext = ActiveContext
            _paymentTypeCollectionViaVendorPaymentVoucher.ActiveContext = ActiveContext
            _paymentTypeCollectionViaMiscellaneousRevenue.ActiveContext = ActiveContext
            _paymentTypeCollectionViaCustomerReceiptVoucher.ActiveContext = ActiveContext
            _paymentTypeCollectionViaEmployeeReceiptVoucher.ActiveContext = ActiveContext
            _vendorCollectionViaVendorReceiptVoucher.ActiveContext = ActiveContext
            _vendorCollectionViaVendorPaymentVoucher.ActiveContext = ActiveContext
		End Sub
		
		''' <summary>Performs the insert action of a new Entity to the persistent storage, using the Dao instance. Will add all modified fields
		''' to the insert query.</summary>
		''' <returns>True if Insert succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The DAO writes the current field values and receives this entity's Transaction, so
			' the insert runs inside it; the DAO's Boolean result is passed straight back as the
			' insert outcome.
			Dim dao As BankDAO = DirectCast(CreateDAOInstance(), BankDAO)
			Return dao.AddNew(Fields, Me.Transaction)
		End Function
	
		''' <summary>Performs the update action of an existing Entity to the persistent storage, using the Dao instance. Will add only the modified
		''' fields to the update query. If no fields are modified, no update query will be executed.</summary>
		''' <returns>True if Update succeeded or was not necessary, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As BankDAO = DirectCast(CreateDAOInstance(), BankDAO)
			' Uses the same DAO type as InsertEntity; only the update path and its Boolean result
			' differ.
			Return dao.UpdateExisting(Fields, Me.Transaction)
		End Function
		
		''' <summary>Performs the update action of an existing Entity to the persistent storage, using the Dao instance. Will add only the modified
		''' fields to the update query. If no fields are modified, no update query will be executed.</summary>
		''' <param name='updateRestriction'>Predicate expression used as the filter for the update query</param>
		''' <returns>True if Update succeeded or was not necessary, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As BankDAO = DirectCast(CreateDAOInstance(), BankDAO)
			' The caller's predicate is handed to the DAO together with the fields and this
			' entity's transaction.
			Return dao.UpdateExisting(Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
            ' OnInitializing and OnInitialized bracket the setup so overriding hooks can act
            ' before and after the entity is built.
            OnInitializing()
            Fields = CreateFields()
            ' Marking the entity new makes a later save go through InsertEntity rather than
            ' UpdateEntity.
            IsNew = True
            Validator = validatorToUse
            ' Here Fields is created before InitClassMembers runs, so member setup already sees
            ' the new field set.
            InitClassMembers()
            
            OnInitialized()
		End Sub

        ''' <summary>Creates the fields object for this type. Used by the constructor to initialize _fields.</summary>
        Protected Overridable Function CreateFields() As IEntityFields
            ' Builds a fresh field set for the bank entity type; both init paths call this, so
            ' each initialized entity gets its own fields.
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
        End Function
    
        ''' <summary>Creates a new instance of a Transaction object</summary>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
            ' Wraps the requested isolation level and name in the DAL's own Transaction type.
            Return New Transaction(levelOfIsolation,name)
        End Function

        ''' <summary>Creates a new instance of the TypeDefaultValue provider</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            ' Returns the helper-namespace provider, which supplies default values for field
            ' types.
            Return New HelperClasses.TypeDefaultValue()
        End Function
    
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            ' Keys use the same names as the GetRelationsForField calls above. Dictionary.Add
            ' throws on a repeated key, so each name may appear only once.
            Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            toReturn.Add("BankAccount", _bankAccount)
            toReturn.Add("CustomerReceiptVoucher", _customerReceiptVoucher)
            toReturn.Add("EmployeeReceiptVoucher", _employeeReceiptVoucher)
            toReturn.Add("MiscellaneousRevenue", _miscellaneousRevenue)
            toReturn.Add("PaymentVoucher", _paymentVoucher)
            toReturn.Add("ReceiptVoucher", _receiptVoucher)
            toReturn.Add("VendorPaymentVoucher", _vendorPaymentVoucher)
            toReturn.Add("VendorReceiptVoucher", _vendorReceiptVoucher)
            toReturn.Add("AccountCollectionViaPaymentVoucher", _accountCollectionViaPaymentVoucher)
            toReturn.Add("AccountCollectionViaReceiptVoucher", _accountCollectionViaReceiptVoucher)
            toReturn.Add("AccountCollectionViaBankAccount", _accountCollectionViaBankAccount)
            toReturn.Add("AccountChequeCollectionViaVendorPaymentVoucher", _accountChequeCollectionViaVendorPaymentVoucher)
            toReturn.Add("BankAccountCollectionViaCustomerReceiptVoucher", _bankAccountCollectionViaCustomerReceiptVoucher)
            toReturn.Add("BankAccountCollectionViaMiscellaneousRevenue", _bankAccountCollectionViaMiscellaneousRevenue)
            toReturn.Add("BankAccountCollectionViaVendorPaymentVoucher", _bankAccountCollectionViaVendorPaymentVoucher)
            toReturn.Add("BankAccountCollectionViaVendorReceiptVoucher", _bankAccountCollectionViaVendorReceiptVoucher)
            toReturn.Add("BankAccountCollectionViaEmployeeReceiptVoucher", _bankAccountCollectionViaEmployeeReceiptVoucher)
            toReturn.Add("CashAccountCollectionViaEmployeeReceiptVoucher", _cashAccountCollectionViaEmployeeReceiptVoucher)
            toReturn.Add("CashAccountCollectionViaMiscellaneousRevenue", _cashAccountCollectionViaMiscellaneousRevenue)
            toReturn.Add("CashAccountCollectionViaVendorReceiptVoucher", _cashAccountCollectionViaVendorReceiptVoucher)
            toReturn.Add("CashAccountCollectionViaCustomerReceiptVoucher", _cashAccountCollectionViaCustomerReceiptVoucher)
            toReturn.Add("CashAccountCollectionViaVendorPaymentVoucher", _cashAccountCollectionViaVendorPaymentVoucher)
            toReturn.Add("CurrencyCollectionViaReceiptVoucher", _currencyCollectionViaReceiptVoucher)
            toReturn.Add("CurrencyCollectionViaPaymentVoucher", _currencyCollectionViaPaymentVoucher)
            toReturn.Add("CurrencyCollectionViaEmployeeReceiptVoucher", _currencyCollectionViaEmployeeReceiptVoucher)
            toReturn.Add("CurrencyCollectionViaMiscellaneousRevenue", _currencyCollectionViaMiscellaneousRevenue)
            toReturn.Add("CurrencyCollectionViaCustomerReceiptVoucher", _currencyCollectionViaCustomerReceiptVoucher)
            toReturn.Add("CustomerCollectionViaCustomerReceiptVoucher", _customerCollectionViaCustomerReceiptVoucher)
            toReturn.Add("EmployeeCollectionViaEmployeeReceiptVoucher", _employeeCollectionViaEmployeeReceiptVoucher)
            toReturn.Add("EmployeePurposeCollectionViaEmployeeReceiptVoucher", _employeePurposeCollectionViaEmployeeReceiptVoucher)
            toReturn.Add("PaymentTypeCollectionViaVendorReceiptVoucher", _paymentTypeCollectionViaVendorReceiptVoucher)
            toReturn.Add("PaymentTypeCollectionViaVendorPaymentVoucher", _paymentTypeCollectionViaVendorPaymentVoucher)
            toReturn.Add("PaymentTypeCollectionViaMiscellaneousRevenue", _paymentTypeCollectionViaMiscellaneousRevenue)
            toReturn.Add("PaymentTypeCollectionViaCustomerReceiptVoucher", _paymentTypeCollectionViaCustomerReceiptVoucher)
            toReturn.Add("PaymentTypeCollectionViaEmployeeReceiptVoucher", _paymentTypeCollectionViaEmployeeReceiptVoucher)
            toReturn.Add("VendorCollectionViaVendorReceiptVoucher", _vendorCollectionViaVendorReceiptVoucher)
            toReturn.Add("VendorCollectionViaVendorPaymentVoucher", _vendorCollectionViaVendorPaymentVoucher)
            ' The dictionary holds the entity's own member references rather than newly built
            ' collections.
            return toReturn
        End Function
    
		''' <summary>Initializes the class with the passed in data .</summary>
		''' <param name="strBankId">PK value for Bank which data should be fetched into this Bank object</param>
		''' <param name="validator">The validator object for this BankEntity</param>
		Protected Overridable Sub InitClassFetch(ByVal strBankId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
            ' Same hook bracketing as InitClassEmpty, with the validator set before the fetch
            ' runs.
            OnInitializing()
            Me.Validator = validator
            ' Unlike InitClassEmpty, members are initialized here before Fields is created.
            InitClassMembers()
            Fields = CreateFields()
    
            ' fetch requested data. 
            Dim success As Boolean = Fetch(strBankId, prefetchPathToUse, Nothing, Nothing)
            ' Example: if no row exists for strBankId, Fetch returns False, IsNew becomes True and
            ' a later save inserts a new bank rather than updating one.
            IsNew = Not success
            
            OnInitialized()
		End Sub
#End Region

	End Class
End Namespace
