Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class EmployeeEntityBase
		Inherits LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase

#Region " Class Member Declarations "
#End Region


		''' <summary> Retrieves the related entity of type 'EmployeePurposeEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">The entity factory to use when creating the related entity. If left to NULL, the default factory for the type
		''' of the entity to create will be used. If specified, make sure the factory is of the type for the entity to create.</param>
		''' <returns>A reference to the related entity, already fetched</returns>
        Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeePurposeCollection
            ' A query runs on first access, when forceFetch is set, or on every call when the
            ' always-fetch flag is set. During serialization, deserialization or design mode the
            ' collection is returned as it stands, possibly empty, with no database access.
            If (Not _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher OrElse forceFetch OrElse _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                ' The collection joins this entity's transaction so its read uses that same
                ' transaction. The check keeps it from being added a second time on later calls.
                If ParticipatesInTransaction AndAlso Not _employeePurposeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
                    Transaction.Add(_employeePurposeCollectionViaEmployeeReceiptVoucher)
                End If

                Dim resultsetFilter As IPredicateExpression = New PredicateExpression
                ' The filter targets the employee's StrEmployeeId under the alias
                ' "EmployeeEntity__", meaning the employee side of the joined relations, not a
                ' field of EmployeePurposeEntity. The relations passed to GetMulti have to carry
                ' that alias for the filter to apply.
                resultsetFilter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))

                ' Without forceFetch the collection is not cleared, so fetched rows are added to
                ' what it already holds, including unsaved edits. With forceFetch it is cleared
                ' first and such edits are lost. A refetch caused only by the always-fetch flag
                ' does not clear either.
                _employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
                ' Nothing keeps the factory the collection already has.
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The string picks the relation path to join through. Several collections here
                ' share a target type and differ only by that path, so it must be this
                ' collection's own name. Sort clauses and the item limit set through
                ' SetCollectionParametersEmployeePurposeCollectionViaEmployeeReceiptVoucher apply
                ' to this read.
                _employeePurposeCollectionViaEmployeeReceiptVoucher.GetMulti(resultsetFilter, GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"))
                ' Reset so that later GetMulti calls made directly on the collection clear it
                ' before loading.
                _employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
                ' Set even when the result is empty. An employee with no rows is therefore not
                ' queried again unless forced or the always-fetch flag is set.
                _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = True
            End If

            ' Always the same collection instance. Callers holding it see later refetches in
            ' place.
            Return _employeePurposeCollectionViaEmployeeReceiptVoucher

        End Function


		''' <summary> Sets the collection parameters for the collection for 'EmployeePurposeCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property EmployeePurposeCollectionViaEmployeeReceiptVoucher is requested or GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval or property access, pass null to set no sorting.</param>
        Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._employeePurposeCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
            ' These settings live on the collection and apply to every later fetch until changed.
            ' They do not reset the fetched flag, so on an already loaded collection they take
            ' effect only on a forced or always-fetch refetch.
            Me._employeePurposeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


		''' <summary> Retrieves the related entity of type 'EmployeeSalaryEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <returns>A reference to the related entity, already fetched</returns>
        Public Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As EmployeeSalaryCollection
            ' Passes the collection's current factory back in, so the factory in use does not
            ' change.
            Return GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(forceFetch, _employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'EmployeeSalaryEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">The entity factory to use when creating the related entity. If left to NULL, the default factory for the type
		''' of the entity to create will be used. If specified, make sure the factory is of the type for the entity to create.</param>
		''' <returns>A reference to the related entity, already fetched</returns>
        Public Overridable Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeSalaryCollection
            ' Same flow as GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher. Skipped
            ' during serialization, deserialization and design mode.
            If (Not _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail OrElse forceFetch OrElse _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing() AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If ParticipatesInTransaction AndAlso Not _employeeSalaryCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
                    Transaction.Add(_employeeSalaryCollectionViaEmployeeSalaryDetail)
                End If

                Dim resultsetFilter As IPredicateExpression = New PredicateExpression
                resultsetFilter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))

                ' Without forceFetch existing items, including unsaved edits, are kept and fetched
                ' rows are added. With it the collection is cleared first.
                _employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The name must be this collection's own.
                ' PaymentTypeCollectionViaEmployeeSalaryDetail uses the same salary-detail path
                ' for a different target type.
                _employeeSalaryCollectionViaEmployeeSalaryDetail.GetMulti(resultsetFilter, GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"))
                _employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
                ' Marked as fetched even for an empty result.
                _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = True
            End If

            Return _employeeSalaryCollectionViaEmployeeSalaryDetail

        End Function

        ''' <summary> Sets the collection parameters for the collection for 'EmployeeSalaryCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property EmployeeSalaryCollectionViaEmployeeSalaryDetail is requested or GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval or property access, pass null to set no sorting.</param>
        Public Overridable Sub SetCollectionParametersEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._employeeSalaryCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
            ' Kept on the collection for later fetches. On an already loaded collection it takes
            ' effect only on a forced or always-fetch refetch.
            Me._employeeSalaryCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


		''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <returns>A reference to the related entity, already fetched</returns>
        Public Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As PaymentTypeCollection
            ' Passes the collection's current factory back in, so the factory in use does not
            ' change.
            Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(forceFetch, _paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">The entity factory to use when creating the related entity. If left to NULL, the default factory for the type
		''' of the entity to create will be used. If specified, make sure the factory is of the type for the entity to create.</param>
		''' <returns>A reference to the related entity, already fetched</returns>
        Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
            ' Same flow as GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher.
            If (Not _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail OrElse forceFetch OrElse _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing() AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
                    Transaction.Add(_paymentTypeCollectionViaEmployeeSalaryDetail)
                End If

                Dim resultsetFilter As IPredicateExpression = New PredicateExpression
                resultsetFilter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))

                ' Without forceFetch existing items are kept and fetched rows are added. With it
                ' the collection is cleared first.
                _paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Three payment type collections differ only by this name: salary detail, receipt
                ' voucher and payment voucher.
                _paymentTypeCollectionViaEmployeeSalaryDetail.GetMulti(resultsetFilter, GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"))
                _paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
                ' Marked as fetched even for an empty result.
                _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
            End If

            Return _paymentTypeCollectionViaEmployeeSalaryDetail

        End Function

        ''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaEmployeeSalaryDetail is requested or GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval or property access, pass null to set no sorting.</param>
        Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._paymentTypeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
            ' Kept on the collection for later fetches. On an already loaded collection it takes
            ' effect only on a forced or always-fetch refetch.
            Me._paymentTypeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


		''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <returns>A reference to the related entity, already fetched</returns>
        Public Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As PaymentTypeCollection
            ' Passes the collection's current factory back in, so the factory in use does not
            ' change.
            Return GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(forceFetch, _paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">The entity factory to use when creating the related entity. If left to NULL, the default factory for the type
		''' of the entity to create will be used. If specified, make sure the factory is of the type for the entity to create.</param>
		''' <returns>A reference to the related entity, already fetched</returns>
        Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
            ' Same flow as GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher.
            If (Not _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher OrElse forceFetch OrElse _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
                    Transaction.Add(_paymentTypeCollectionViaEmployeeReceiptVoucher)
                End If

                Dim resultsetFilter As IPredicateExpression = New PredicateExpression
                resultsetFilter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))

                ' Without forceFetch existing items are kept and fetched rows are added. With it
                ' the collection is cleared first.
                _paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Must name the receipt-voucher path, not one of the other payment type paths.
                _paymentTypeCollectionViaEmployeeReceiptVoucher.GetMulti(resultsetFilter, GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"))
                _paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
                ' Marked as fetched even for an empty result.
                _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
            End If

            Return _paymentTypeCollectionViaEmployeeReceiptVoucher

        End Function


		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaEmployeeReceiptVoucher is requested or GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval or property access, pass null to set no sorting.</param>
        Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
            ' Kept on the collection for later fetches. On an already loaded collection it takes
            ' effect only on a forced or always-fetch refetch.
            Me._paymentTypeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


		''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <returns>A reference to the related entity, already fetched</returns>
        Public Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As PaymentTypeCollection
            ' Passes the collection's current factory back in, so the factory in use does not
            ' change.
            Return GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(forceFetch, _paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">The entity factory to use when creating the related entity. If left to NULL, the default factory for the type
		''' of the entity to create will be used. If specified, make sure the factory is of the type for the entity to create.</param>
		''' <returns>A reference to the related entity, already fetched</returns>
        Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
            ' Same flow as GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher.
            If (Not _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher OrElse forceFetch OrElse _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher) AndAlso Not IsSerializing() AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
                    Transaction.Add(_paymentTypeCollectionViaEmployeePaymentVoucher)
                End If

                Dim resultsetFilter As IPredicateExpression = New PredicateExpression
                resultsetFilter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))

                ' Without forceFetch existing items are kept and fetched rows are added. With it
                ' the collection is cleared first.
                _paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Must name the payment-voucher path, not one of the other payment type paths.
                _paymentTypeCollectionViaEmployeePaymentVoucher.GetMulti(resultsetFilter, GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"))
                _paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
                ' Marked as fetched even for an empty result.
                _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
            End If

            Return _paymentTypeCollectionViaEmployeePaymentVoucher

        End Function


		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaEmployeePaymentVoucher is requested or GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval or property access, pass null to set no sorting.</param>
        Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._paymentTypeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
            ' Kept on the collection for later fetches. On an already loaded collection it takes
            ' effect only on a forced or always-fetch refetch.
            Me._paymentTypeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


		''' <summary> Retrieves the related entity of type 'WarehouseEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <returns>A reference to the related entity, already fetched</returns>
        Public Function GetMultiWarehouseCollectionViaCustomerSale(ByVal forceFetch As Boolean) As WarehouseCollection
            ' Passes the collection's current factory back in, so the factory in use does not
            ' change.
            Return GetMultiWarehouseCollectionViaCustomerSale(forceFetch, _warehouseCollectionViaCustomerSale.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'WarehouseEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">The entity factory to use when creating the related entity. If left to NULL, the default factory for the type
		''' of the entity to create will be used. If specified, make sure the factory is of the type for the entity to create.</param>
		''' <returns>A reference to the related entity, already fetched</returns>
        Public Overridable Function GetMultiWarehouseCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As WarehouseCollection
            ' Same flow as GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher.
            If (Not _alreadyFetchedWarehouseCollectionViaCustomerSale OrElse forceFetch OrElse _alwaysFetchWarehouseCollectionViaCustomerSale) AndAlso Not IsSerializing() AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If ParticipatesInTransaction AndAlso Not _warehouseCollectionViaCustomerSale.ParticipatesInTransaction Then
                    Transaction.Add(_warehouseCollectionViaCustomerSale)
                End If

                Dim resultsetFilter As IPredicateExpression = New PredicateExpression
                resultsetFilter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))

                ' Without forceFetch existing items are kept and fetched rows are added. With it
                ' the collection is cleared first.
                _warehouseCollectionViaCustomerSale.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _warehouseCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Three warehouse collections differ only by this name: customer sale, customer
                ' asset sale and customer quotation.
                _warehouseCollectionViaCustomerSale.GetMulti(resultsetFilter, GetRelationsForField("WarehouseCollectionViaCustomerSale"))
                _warehouseCollectionViaCustomerSale.SuppressClearInGetMulti = False
                ' Marked as fetched even for an empty result.
                _alreadyFetchedWarehouseCollectionViaCustomerSale = True
            End If

            Return _warehouseCollectionViaCustomerSale

        End Function


		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaCustomerSale'. These settings will be taken into account
		''' when the property WarehouseCollectionViaCustomerSale is requested or GetMultiWarehouseCollectionViaCustomerSale is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval or property access, pass null to set no sorting.</param>
        Public Overridable Sub SetCollectionParametersWarehouseCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._warehouseCollectionViaCustomerSale.SortClauses = sortClauses
            ' Kept on the collection for later fetches. On an already loaded collection it takes
            ' effect only on a forced or always-fetch refetch.
            Me._warehouseCollectionViaCustomerSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


		''' <summary> Retrieves the related entity of type 'WarehouseEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <returns>A reference to the related entity, already fetched</returns>
        Public Function GetMultiWarehouseCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As WarehouseCollection
            ' Passes the collection's current factory back in, so the factory in use does not
            ' change.
            Return GetMultiWarehouseCollectionViaCustomerAssetSale(forceFetch, _warehouseCollectionViaCustomerAssetSale.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'WarehouseEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">The entity factory to use when creating the related entity. If left to NULL, the default factory for the type
		''' of the entity to create will be used. If specified, make sure the factory is of the type for the entity to create.</param>
		''' <returns>A reference to the related entity, already fetched</returns>
        Public Overridable Function GetMultiWarehouseCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As WarehouseCollection
            ' Same flow as GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher.
            If (Not _alreadyFetchedWarehouseCollectionViaCustomerAssetSale OrElse forceFetch OrElse _alwaysFetchWarehouseCollectionViaCustomerAssetSale) AndAlso Not IsSerializing() AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If ParticipatesInTransaction AndAlso Not _warehouseCollectionViaCustomerAssetSale.ParticipatesInTransaction Then
                    Transaction.Add(_warehouseCollectionViaCustomerAssetSale)
                End If

                Dim resultsetFilter As IPredicateExpression = New PredicateExpression
                resultsetFilter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))

                ' Without forceFetch existing items are kept and fetched rows are added. With it
                ' the collection is cleared first.
                _warehouseCollectionViaCustomerAssetSale.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _warehouseCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Must name the customer-asset-sale path, not one of the other warehouse paths.
                _warehouseCollectionViaCustomerAssetSale.GetMulti(resultsetFilter, GetRelationsForField("WarehouseCollectionViaCustomerAssetSale"))
                _warehouseCollectionViaCustomerAssetSale.SuppressClearInGetMulti = False
                ' Marked as fetched even for an empty result.
                _alreadyFetchedWarehouseCollectionViaCustomerAssetSale = True
            End If

            Return _warehouseCollectionViaCustomerAssetSale

        End Function


		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaCustomerAssetSale'. These settings will be taken into account
		''' when the property WarehouseCollectionViaCustomerAssetSale is requested or GetMultiWarehouseCollectionViaCustomerAssetSale is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval or property access, pass null to set no sorting.</param>
        Public Overridable Sub SetCollectionParametersWarehouseCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._warehouseCollectionViaCustomerAssetSale.SortClauses = sortClauses
            ' Kept on the collection for later fetches. On an already loaded collection it takes
            ' effect only on a forced or always-fetch refetch.
            Me._warehouseCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


		''' <summary> Retrieves the related entity of type 'WarehouseEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <returns>A reference to the related entity, already fetched</returns>
        Public Function GetMultiWarehouseCollectionViaCustomerQuotation(ByVal forceFetch As Boolean) As WarehouseCollection
            ' Passes the collection's current factory back in, so the factory in use does not
            ' change.
            Return GetMultiWarehouseCollectionViaCustomerQuotation(forceFetch, _warehouseCollectionViaCustomerQuotation.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entity of type 'WarehouseEntity' using a relation of type 'm:n' (MN-Pair). If the flag "forceFetch" 
		''' is set to true, the related entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">The entity factory to use when creating the related entity. If left to NULL, the default factory for the type
		''' of the entity to create will be used. If specified, make sure the factory is of the type for the entity to create.</param>
		''' <returns>A reference to the related entity, already fetched</returns>
        Public Overridable Function GetMultiWarehouseCollectionViaCustomerQuotation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As WarehouseCollection
            ' Same flow as GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher.
            If (Not _alreadyFetchedWarehouseCollectionViaCustomerQuotation OrElse forceFetch OrElse _alwaysFetchWarehouseCollectionViaCustomerQuotation) AndAlso Not IsSerializing() AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If ParticipatesInTransaction AndAlso Not _warehouseCollectionViaCustomerQuotation.ParticipatesInTransaction Then
                    Transaction.Add(_warehouseCollectionViaCustomerQuotation)
                End If

                Dim resultsetFilter As IPredicateExpression = New PredicateExpression
                resultsetFilter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))

                ' Without forceFetch existing items are kept and fetched rows are added. With it
                ' the collection is cleared first.
                _warehouseCollectionViaCustomerQuotation.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _warehouseCollectionViaCustomerQuotation.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Must name the customer-quotation path, not one of the other warehouse paths.
                _warehouseCollectionViaCustomerQuotation.GetMulti(resultsetFilter, GetRelationsForField("WarehouseCollectionViaCustomerQuotation"))
                _warehouseCollectionViaCustomerQuotation.SuppressClearInGetMulti = False
                ' Marked as fetched even for an empty result.
                _alreadyFetchedWarehouseCollectionViaCustomerQuotation = True
            End If

            Return _warehouseCollectionViaCustomerQuotation

        End Function


		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaCustomerQuotation'. These settings will be taken into account
		''' when the property WarehouseCollectionViaCustomerQuotation is requested or GetMultiWarehouseCollectionViaCustomerQuotation is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the property access</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval or property access, pass null to set no sorting.</param>
        Public Overridable Sub SetCollectionParametersWarehouseCollectionViaCustomerQuotation(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._warehouseCollectionViaCustomerQuotation.SortClauses = sortClauses
            ' Kept on the collection for later fetches. On an already loaded collection it takes
            ' effect only on a forced or always-fetch refetch.
            Me._warehouseCollectionViaCustomerQuotation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


		''' <summary> Retrieves the related entity of type 'AccountEntity' using a relation of type 'n:1'. This related entity contains the FK for this entity. If the field(s) which the current
        ''' entity contains, the FK(s), is/are is NULL, this method will return a Nothing reference. If the flag "forceFetch" is set to true, the related
		''' entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <returns>A reference to the related entity, or Nothing if the related entity isn't available</returns>
		Public Overridable Function GetSingleAccountLeaveAllowance() As AccountEntity
			' Same as passing forceFetch False. A found account is reused unless the always-fetch
			' flag is set.
			Return GetSingleAccountLeaveAllowance(False)
        End Function


        ''' <summary> Retrieves the related entity of type 'AccountEntity' using a relation of type 'n:1'. This related entity contains the FK for this entity. If the field(s) which the current
        ''' entity contains, the FK(s), is/are is NULL, this method will return a Nothing reference. If the flag "forceFetch" is set to true, the related
		''' entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
		''' <returns>A reference to the related entity, or Nothing if the related entity isn't available</returns>
        Public Overridable Function GetSingleAccountLeaveAllowance(ByVal forceFetch As Boolean) As AccountEntity
            ' Runs the lookup when the account has not been found yet, when forceFetch is set, or
            ' on every call when the always-fetch flag is set. While serializing, deserializing or
            ' in design mode no query runs, and whatever _accountLeaveAllowance already holds is
            ' returned, which may be Nothing.
            If (Not _alreadyFetchedAccountLeaveAllowance OrElse forceFetch OrElse _alwaysFetchAccountLeaveAllowance) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                Dim validPrimaryKey As Boolean
                Dim toReturn As AccountEntity
                ' When this is False no query runs and validPrimaryKey stays False, so the outcome
                ' depends only on the returns-new flag below.
                Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrLeaveAllowanceAccountId)

                ' A fresh instance is made on every pass, so a not-found result never reuses an
                ' object handed out earlier.
                toReturn = New AccountEntity()
                ' Enlisting before FetchUsingPK makes the read run inside this entity's
                ' transaction. The instance is taken out again below if nothing was found.
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(toReturn)
                End If

                validPrimaryKey = False
                If performLazyLoading Then
                    ' The key is the employee's StrLeaveAllowanceAccountId. The result is True
                    ' only when a matching account row was read.
                    validPrimaryKey = toReturn.FetchUsingPK(Me.StrLeaveAllowanceAccountId)
                End If

                If validPrimaryKey Then
                    ' With a context active, the context's own instance for this account replaces
                    ' the fresh one. The employee and other entities in that context then share
                    ' one object for the same row.
                    If Not Me.ActiveContext Is Nothing Then
                        toReturn = CType(Me.ActiveContext.Get(toReturn), AccountEntity)
                    End If
                    Me.AccountLeaveAllowance = toReturn
                ElseIf _accountLeaveAllowanceReturnsNewIfNotFound Then
                    ' When a lookup ran and found nothing, the empty entity always replaces the
                    ' current value. When no lookup ran, it is assigned only if nothing is set
                    ' yet, so an account already attached in memory is kept.
                    If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._accountLeaveAllowance Is Nothing) Then
                        Me.AccountLeaveAllowance = toReturn
                    End If
                Else
                    ' Without the returns-new flag the reference is cleared even when no lookup
                    ' ran. An account attached in memory is dropped on this path.
                    Me.AccountLeaveAllowance = Nothing
                End If
                ' Only a found row counts as fetched, so a missing account is queried again on
                ' every call. The collection getters differ: they stay marked as fetched after an
                ' empty result.
                _alreadyFetchedAccountLeaveAllowance = validPrimaryKey
                ' The instance enlisted before the fetch leaves the transaction when nothing was
                ' found. This also happens when that instance was just assigned as the returns-new
                ' value.
                If Me.ParticipatesInTransaction AndAlso Not validPrimaryKey Then
                    Me.Transaction.Remove(toReturn)
                End If
            End If

            ' Returns the backing field rather than toReturn. On the skip paths this is whatever
            ' was there before: Nothing, an empty AccountEntity or a fetched one.
            Return _accountLeaveAllowance

        End Function


		''' <summary> Retrieves the related entity of type 'AccountEntity' using a relation of type 'n:1'. This related entity contains the FK for this entity. If the field(s) which the current
        ''' entity contains, the FK(s), is/are is NULL, this method will return a Nothing reference. If the flag "forceFetch" is set to true, the related
		''' entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <returns>A reference to the related entity, or Nothing if the related entity isn't available</returns>
		Public Overridable Function GetSingleAccountLoan() As AccountEntity
			' Same as passing forceFetch False. A found account is reused unless the always-fetch
			' flag is set.
			Return GetSingleAccountLoan(False)
        End Function


        ''' <summary> Retrieves the related entity of type 'AccountEntity' using a relation of type 'n:1'. This related entity contains the FK for this entity. If the field(s) which the current
        ''' entity contains, the FK(s), is/are is NULL, this method will return a Nothing reference. If the flag "forceFetch" is set to true, the related
		''' entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
		''' <returns>A reference to the related entity, or Nothing if the related entity isn't available</returns>
        Public Overridable Function GetSingleAccountLoan(ByVal forceFetch As Boolean) As AccountEntity
            ' Same flow as GetSingleAccountLeaveAllowance. It is keyed on StrLoanAccountId and
            ' guarded by the loan account's own fetched, always-fetch and returns-new flags.
            If (Not _alreadyFetchedAccountLoan OrElse forceFetch OrElse _alwaysFetchAccountLoan) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                Dim validPrimaryKey As Boolean
                Dim toReturn As AccountEntity
                Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrLoanAccountId)

                toReturn = New AccountEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(toReturn)
                End If

                validPrimaryKey = False
                If performLazyLoading Then
                    validPrimaryKey = toReturn.FetchUsingPK(Me.StrLoanAccountId)
                End If

                If validPrimaryKey Then
                    If Not Me.ActiveContext Is Nothing Then
                        toReturn = CType(Me.ActiveContext.Get(toReturn), AccountEntity)
                    End If
                    Me.AccountLoan = toReturn
                ElseIf _accountLoanReturnsNewIfNotFound Then
                    ' Only when no lookup ran does an account already attached in memory survive.
                    ' After a lookup that found nothing it is replaced by the empty entity.
                    If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._accountLoan Is Nothing) Then
                        Me.AccountLoan = toReturn
                    End If
                Else
                    ' Cleared even when no lookup ran.
                    Me.AccountLoan = Nothing
                End If
                ' Only a found row marks the loan account as fetched, so a missing one is queried
                ' on each call.
                _alreadyFetchedAccountLoan = validPrimaryKey
                If Me.ParticipatesInTransaction AndAlso Not validPrimaryKey Then
                    Me.Transaction.Remove(toReturn)
                End If
            End If

            Return _accountLoan

        End Function


		''' <summary> Retrieves the related entity of type 'AccountEntity' using a relation of type 'n:1'. This related entity contains the FK for this entity. If the field(s) which the current
        ''' entity contains, the FK(s), is/are is NULL, this method will return a Nothing reference. If the flag "forceFetch" is set to true, the related
		''' entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <returns>A reference to the related entity, or Nothing if the related entity isn't available</returns>
		Public Overridable Function GetSingleAccountSalary() As AccountEntity
			' Same as passing forceFetch False. A found account is reused unless the always-fetch
			' flag is set.
			Return GetSingleAccountSalary(False)
        End Function


        ''' <summary> Retrieves the related entity of type 'AccountEntity' using a relation of type 'n:1'. This related entity contains the FK for this entity. If the field(s) which the current
        ''' entity contains, the FK(s), is/are is NULL, this method will return a Nothing reference. If the flag "forceFetch" is set to true, the related
		''' entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
		''' <returns>A reference to the related entity, or Nothing if the related entity isn't available</returns>
        Public Overridable Function GetSingleAccountSalary(ByVal forceFetch As Boolean) As AccountEntity
            ' Same flow as GetSingleAccountLeaveAllowance, keyed on StrSalaryAccountId and guarded
            ' by the salary account's own flags.
            If (Not _alreadyFetchedAccountSalary OrElse forceFetch OrElse _alwaysFetchAccountSalary) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                Dim validPrimaryKey As Boolean
                Dim toReturn As AccountEntity
                Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrSalaryAccountId)

                toReturn = New AccountEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(toReturn)
                End If

                validPrimaryKey = False
                If performLazyLoading Then
                    validPrimaryKey = toReturn.FetchUsingPK(Me.StrSalaryAccountId)
                End If

                If validPrimaryKey Then
                    If Not Me.ActiveContext Is Nothing Then
                        toReturn = CType(Me.ActiveContext.Get(toReturn), AccountEntity)
                    End If
                    Me.AccountSalary = toReturn
                ElseIf _accountSalaryReturnsNewIfNotFound Then
                    ' An account already attached in memory survives only when no lookup ran.
                    If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._accountSalary Is Nothing) Then
                        Me.AccountSalary = toReturn
                    End If
                Else
                    ' Cleared even when no lookup ran.
                    Me.AccountSalary = Nothing
                End If
                ' A missing salary account stays unfetched and is queried again on the next call.
                _alreadyFetchedAccountSalary = validPrimaryKey
                If Me.ParticipatesInTransaction AndAlso Not validPrimaryKey Then
                    Me.Transaction.Remove(toReturn)
                End If
            End If

            Return _accountSalary

        End Function


		''' <summary> Retrieves the related entity of type 'AccountEntity' using a relation of type 'n:1'. This related entity contains the FK for this entity. If the field(s) which the current
        ''' entity contains, the FK(s), is/are is NULL, this method will return a Nothing reference. If the flag "forceFetch" is set to true, the related
		''' entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <returns>A reference to the related entity, or Nothing if the related entity isn't available</returns>
		Public Overridable Function GetSingleAccountSocialSecurity() As AccountEntity
			' Same as passing forceFetch False. A found account is reused unless the always-fetch
			' flag is set.
			Return GetSingleAccountSocialSecurity(False)
        End Function


        ''' <summary> Retrieves the related entity of type 'AccountEntity' using a relation of type 'n:1'. This related entity contains the FK for this entity. If the field(s) which the current
        ''' entity contains, the FK(s), is/are is NULL, this method will return a Nothing reference. If the flag "forceFetch" is set to true, the related
		''' entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch
		''' the entity from the persistent storage.</param>
		''' <returns>A reference to the related entity, or Nothing if the related entity isn't available</returns>
        Public Overridable Function GetSingleAccountSocialSecurity(ByVal forceFetch As Boolean) As AccountEntity
            ' Same flow as GetSingleAccountLeaveAllowance, keyed on StrSocialSecurityAccountId and
            ' guarded by the social security account's own flags.
            If (Not _alreadyFetchedAccountSocialSecurity OrElse forceFetch OrElse _alwaysFetchAccountSocialSecurity) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                Dim validPrimaryKey As Boolean
                Dim toReturn As AccountEntity
                Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrSocialSecurityAccountId)

                toReturn = New AccountEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(toReturn)
                End If

                validPrimaryKey = False
                If performLazyLoading Then
                    validPrimaryKey = toReturn.FetchUsingPK(Me.StrSocialSecurityAccountId)
                End If

                If validPrimaryKey Then
                    If Not Me.ActiveContext Is Nothing Then
                        toReturn = CType(Me.ActiveContext.Get(toReturn), AccountEntity)
                    End If
                    Me.AccountSocialSecurity = toReturn
                ElseIf _accountSocialSecurityReturnsNewIfNotFound Then
                    ' An account already attached in memory survives only when no lookup ran.
                    If performLazyLoading OrElse (Not performLazyLoading AndAlso Me._accountSocialSecurity Is Nothing) Then
                        Me.AccountSocialSecurity = toReturn
                    End If
                Else
                    ' Cleared even when no lookup ran.
                    Me.AccountSocialSecurity = Nothing
                End If
                ' A missing social security account stays unfetched and is queried again on the
                ' next call.
                _alreadyFetchedAccountSocialSecurity = validPrimaryKey
                If Me.ParticipatesInTransaction AndAlso Not validPrimaryKey Then
                    Me.Transaction.Remove(toReturn)
                End If
            End If

            Return _accountSocialSecurity

        End Function


		''' <summary> Retrieves the related entity of type 'AccountEntity' using a relation of type 'n:1'. This related entity contains the FK for this entity. If the field(s) which the current
        ''' entity contains, the FK(s), is/are is NULL, this method will return a Nothing reference. If the flag "forceFetch" is set to true, the related
		''' entity is always requeried from the database instead of using an already fetched version. If no
		''' related entity is set, this method will always check with the database to retrieve the related entity.
		''' </summary>
		''' <returns>A reference to the related entity, or Nothing if the related entity isn't available</returns>
		Public Overridable Function GetSingleAccountIndemnityAllowance() As AccountEntity
			' Same as calling the forceFetch overload with False.
			Return GetSingleAccountIndemnityAllowance(False)
        End Function

	End Class
End Namespace
