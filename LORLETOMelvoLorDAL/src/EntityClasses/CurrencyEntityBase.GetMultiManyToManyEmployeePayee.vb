Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.Validators

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase


#Region "Class Property Declarations"


		''' <summary>Retrieves the related entity of type 'EmployeeCollectionViaEmployeeBenefitsCalculation' which is related to this entity.</summary>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeeCollectionViaEmployeeBenefitsCalculation' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Function GetMultiEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' The collection's own factory is passed, so a factory set by an earlier call is kept.
			' The call goes through the Overridable overload, so a subclass override governs this
			' call as well.
			Return GetMultiEmployeeCollectionViaEmployeeBenefitsCalculation(forceFetch, _employeeCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeeCollectionViaEmployeeBenefitsCalculation' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the entity from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch; when Nothing, the collection's current factory is kept.</param>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeeCollectionViaEmployeeBenefitsCalculation' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            ' A query runs in three cases: the list was never fetched, forceFetch is True, or the
            ' always-fetch flag is set. With that flag set, every call queries again. While
            ' serializing, deserializing or in design mode, no query runs and the collection is
            ' returned as it stands, even if it was never loaded.
            If ((Not _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
                ' An entity that takes part in a transaction enlists the collection before
                ' fetching, so the query runs inside that transaction and sees rows it has written
                ' but not committed. The check stops the collection being added a second time on
                ' later fetches. Outside a transaction, the collection fetches on its own.
                If Me.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeBenefitsCalculation.ParticipatesInTransaction Then
                    Me.Transaction.Add(_employeeCollectionViaEmployeeBenefitsCalculation)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The filter matches the currency whose StrCurrencyId equals this entity's current
                ' property value, read anew on each fetch. The alias "CurrencyEntity__" must match
                ' the alias given to the currency side in the relations passed to GetMulti, or the
                ' filter and the joins refer to different tables.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))

                ' notice that GetMulti is called on its own collection.
                _employeeCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti = Not forceFetch
                ' When Nothing is passed, the collection keeps the factory it already has. A
                ' factory passed here stays on the collection for later fetches too, including
                ' those through the one-argument overload, which passes the collection's current
                ' factory back in.
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeeCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The clear is suppressed unless forceFetch is True. Without forceFetch, rows read
                ' here are added to what the collection already holds, and unsaved edits in it
                ' survive. With forceFetch, the collection is emptied first and those edits are
                ' lost.
                _employeeCollectionViaEmployeeBenefitsCalculation.GetMulti(filter, Me.GetRelationsForField("EmployeeCollectionViaEmployeeBenefitsCalculation"))
                ' The flag is reset so that a later GetMulti called directly on this collection
                ' clears it as usual.
                _employeeCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti = False

                ' This runs only after GetMulti returns. If GetMulti throws, this line and the
                ' reset above do not run: the list stays marked as not fetched and the next call
                ' queries again. Once it is set, calls return the loaded list without a query
                ' until forceFetch or the always-fetch flag asks for one.
                _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = True
            End If
            ' This is the field's collection object, whether or not a query ran. A caller holding
            ' it will see it refilled by a later fetch.
            Return _employeeCollectionViaEmployeeBenefitsCalculation
        End Function

#End Region

        ''' <summary>Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeBenefitsCalculation'. These settings will be taken into account
        ''' when the property EmployeeCollectionViaEmployeeBenefitsCalculation is requested or GetMultiEmployeeCollectionViaEmployeeBenefitsCalculation is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
        Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection
            Me._employeeCollectionViaEmployeeBenefitsCalculation.SortClauses = sortClauses
            ' These values are only stored on the collection; a list already loaded is not
            ' re-sorted or trimmed. They take effect on the next query, which needs forceFetch or
            ' the always-fetch flag once the list has been loaded. A fetch without forceFetch does
            ' not clear first, so the row limit caps the rows a query returns, not the size of the
            ' collection.
            Me._employeeCollectionViaEmployeeBenefitsCalculation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

#Region "Class Property Declarations"


		''' <summary>Retrieves the related entity of type 'EmployeeCollectionViaEmployeeAddition' which is related to this entity.</summary>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeeCollectionViaEmployeeAddition' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Function GetMultiEmployeeCollectionViaEmployeeAddition(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' As for the benefits-calculation list, the collection's own factory is passed back
			' and the call runs through the Overridable overload.
			Return GetMultiEmployeeCollectionViaEmployeeAddition(forceFetch, _employeeCollectionViaEmployeeAddition.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeeCollectionViaEmployeeAddition' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the entity from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch; when Nothing, the collection's current factory is kept.</param>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeeCollectionViaEmployeeAddition' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeAddition(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            ' This list holds the same element type as the benefits-calculation employee list but
            ' is a separate collection. It has its own fetched flag, always-fetch flag, factory
            ' and collection parameters, so loading one never loads the other. As above, no query
            ' runs while serializing, deserializing or in design mode.
            If ((Not _alreadyFetchedEmployeeCollectionViaEmployeeAddition Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeAddition) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
                If Me.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeAddition.ParticipatesInTransaction Then
                    Me.Transaction.Add(_employeeCollectionViaEmployeeAddition)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' This uses the same key filter and alias as above; the alias must agree with the
                ' joins returned by GetRelationsForField for this list.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))

                ' notice that GetMulti is called on its own collection.
                _employeeCollectionViaEmployeeAddition.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeeCollectionViaEmployeeAddition.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Without forceFetch, existing contents are kept and the new rows are added to
                ' them; with forceFetch, the collection is cleared first.
                _employeeCollectionViaEmployeeAddition.GetMulti(filter, Me.GetRelationsForField("EmployeeCollectionViaEmployeeAddition"))
                _employeeCollectionViaEmployeeAddition.SuppressClearInGetMulti = False

                ' This is reached only when GetMulti returns, so a failed fetch is retried on the
                ' next call.
                _alreadyFetchedEmployeeCollectionViaEmployeeAddition = True
            End If
            Return _employeeCollectionViaEmployeeAddition
        End Function

#End Region

        ''' <summary>Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeAddition'. These settings will be taken into account
        ''' when the property EmployeeCollectionViaEmployeeAddition is requested or GetMultiEmployeeCollectionViaEmployeeAddition is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
        Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeAddition(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection
            Me._employeeCollectionViaEmployeeAddition.SortClauses = sortClauses
            ' This takes effect on the next query only; call with forceFetch True to apply it to a
            ' list already loaded.
            Me._employeeCollectionViaEmployeeAddition.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

#Region "Class Property Declarations"


		''' <summary>Retrieves the related entity of type 'EmployeeAdditionTypeCollectionViaEmployeeAddition' which is related to this entity.</summary>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeeAdditionTypeCollectionViaEmployeeAddition' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Function GetMultiEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection
			Return GetMultiEmployeeAdditionTypeCollectionViaEmployeeAddition(forceFetch, _employeeAdditionTypeCollectionViaEmployeeAddition.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeeAdditionTypeCollectionViaEmployeeAddition' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the entity from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch; when Nothing, the collection's current factory is kept.</param>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeeAdditionTypeCollectionViaEmployeeAddition' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Overridable Function GetMultiEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection
            ' The three triggers and the serialization and design-mode guard work as in the
            ' employee lists above. The fetched flag belongs to this list alone.
            If ((Not _alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition Or forceFetch Or _alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
                ' This list is enlisted once, so its query runs in the same transaction as this
                ' entity.
                If Me.ParticipatesInTransaction AndAlso Not _employeeAdditionTypeCollectionViaEmployeeAddition.ParticipatesInTransaction Then
                    Me.Transaction.Add(_employeeAdditionTypeCollectionViaEmployeeAddition)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The filter is keyed on this currency's StrCurrencyId under the same alias, which
                ' the relations for this list must also use.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))

                ' notice that GetMulti is called on its own collection.
                _employeeAdditionTypeCollectionViaEmployeeAddition.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeeAdditionTypeCollectionViaEmployeeAddition.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Whether the collection is cleared first depends on forceFetch, as above; unsaved
                ' edits survive only without it.
                _employeeAdditionTypeCollectionViaEmployeeAddition.GetMulti(filter, Me.GetRelationsForField("EmployeeAdditionTypeCollectionViaEmployeeAddition"))
                _employeeAdditionTypeCollectionViaEmployeeAddition.SuppressClearInGetMulti = False

                _alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = True
            End If
            Return _employeeAdditionTypeCollectionViaEmployeeAddition
        End Function

#End Region

        ''' <summary>Sets the collection parameters for the collection for 'EmployeeAdditionTypeCollectionViaEmployeeAddition'. These settings will be taken into account
        ''' when the property EmployeeAdditionTypeCollectionViaEmployeeAddition is requested or GetMultiEmployeeAdditionTypeCollectionViaEmployeeAddition is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
        Public Overridable Sub SetCollectionParametersEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection
            Me._employeeAdditionTypeCollectionViaEmployeeAddition.SortClauses = sortClauses
            ' Sorting and the row limit apply to the next query of this list and leave the other
            ' lists unchanged.
            Me._employeeAdditionTypeCollectionViaEmployeeAddition.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

#Region "Class Property Declarations"


		''' <summary>Retrieves the related entity of type 'EmployeeDeductionTypeCollectionViaEmployeeDeduction' which is related to this entity.</summary>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeeDeductionTypeCollectionViaEmployeeDeduction' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Function GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection
			Return GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction(forceFetch, _employeeDeductionTypeCollectionViaEmployeeDeduction.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeeDeductionTypeCollectionViaEmployeeDeduction' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the entity from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch; when Nothing, the collection's current factory is kept.</param>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeeDeductionTypeCollectionViaEmployeeDeduction' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Overridable Function GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection
            ' This is the same fetch rule as the lists above: no query during serialization,
            ' deserialization or design mode, and otherwise a query when not yet fetched, forced,
            ' or set to always fetch.
            If ((Not _alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction Or forceFetch Or _alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
                If Me.ParticipatesInTransaction AndAlso Not _employeeDeductionTypeCollectionViaEmployeeDeduction.ParticipatesInTransaction Then
                    Me.Transaction.Add(_employeeDeductionTypeCollectionViaEmployeeDeduction)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' As above, the alias must match the currency side of the relations from
                ' GetRelationsForField.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))

                ' notice that GetMulti is called on its own collection.
                _employeeDeductionTypeCollectionViaEmployeeDeduction.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeeDeductionTypeCollectionViaEmployeeDeduction.EntityFactoryToUse = entityFactoryToUse
                End If
                ' A fetch that throws leaves the list unmarked, so the next call retries; without
                ' forceFetch, rows are added to the current contents.
                _employeeDeductionTypeCollectionViaEmployeeDeduction.GetMulti(filter, Me.GetRelationsForField("EmployeeDeductionTypeCollectionViaEmployeeDeduction"))
                _employeeDeductionTypeCollectionViaEmployeeDeduction.SuppressClearInGetMulti = False

                _alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = True
            End If
            Return _employeeDeductionTypeCollectionViaEmployeeDeduction
        End Function

#End Region

        ''' <summary>Sets the collection parameters for the collection for 'EmployeeDeductionTypeCollectionViaEmployeeDeduction'. These settings will be taken into account
        ''' when the property EmployeeDeductionTypeCollectionViaEmployeeDeduction is requested or GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
        Public Overridable Sub SetCollectionParametersEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection
            Me._employeeDeductionTypeCollectionViaEmployeeDeduction.SortClauses = sortClauses
            ' This has no effect on a list already loaded until forceFetch or the always-fetch
            ' flag causes a new query.
            Me._employeeDeductionTypeCollectionViaEmployeeDeduction.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

#Region "Class Property Declarations"


		''' <summary>Retrieves the related entity of type 'EmployeePurposeCollectionViaEmployeePaymentVoucher' which is related to this entity.</summary>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeePurposeCollectionViaEmployeePaymentVoucher' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(forceFetch, _employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeePurposeCollectionViaEmployeePaymentVoucher' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the entity from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch; when Nothing, the collection's current factory is kept.</param>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeePurposeCollectionViaEmployeePaymentVoucher' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
            ' This list and the receipt-voucher purpose list below both hold
            ' EmployeePurposeCollection but are separate collections with their own flags. Loading
            ' one does not load or refresh the other.
            If ((Not _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
                If Me.ParticipatesInTransaction AndAlso Not _employeePurposeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
                    Me.Transaction.Add(_employeePurposeCollectionViaEmployeePaymentVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The same currency key and alias are used as in the lists above.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))

                ' notice that GetMulti is called on its own collection.
                _employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' With forceFetch False, existing contents and their unsaved edits are kept and
                ' fetched rows are added to them.
                _employeePurposeCollectionViaEmployeePaymentVoucher.GetMulti(filter, Me.GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"))
                _employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False

                _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = True
            End If
            Return _employeePurposeCollectionViaEmployeePaymentVoucher
        End Function

#End Region

        ''' <summary>Sets the collection parameters for the collection for 'EmployeePurposeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
        ''' when the property EmployeePurposeCollectionViaEmployeePaymentVoucher is requested or GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
        Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection
            Me._employeePurposeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
            ' This affects only this list's next query; the receipt-voucher purpose list keeps its
            ' own parameters.
            Me._employeePurposeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

#Region "Class Property Declarations"


		''' <summary>Retrieves the related entity of type 'EmployeePurposeCollectionViaEmployeeReceiptVoucher' which is related to this entity.</summary>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeePurposeCollectionViaEmployeeReceiptVoucher' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(forceFetch, _employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeePurposeCollectionViaEmployeeReceiptVoucher' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the entity from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch; when Nothing, the collection's current factory is kept.</param>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeePurposeCollectionViaEmployeeReceiptVoucher' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
            ' This is separate from the payment-voucher purpose list above, with its own fetched
            ' flag, factory and parameters. No query runs while serializing, deserializing or in
            ' design mode.
            If ((Not _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
                If Me.ParticipatesInTransaction AndAlso Not _employeePurposeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
                    Me.Transaction.Add(_employeePurposeCollectionViaEmployeeReceiptVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The filter is keyed on the current StrCurrencyId and uses the alias shared with
                ' this list's relations.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))

                ' notice that GetMulti is called on its own collection.
                _employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Without forceFetch, rows are added to the current contents; with it, the
                ' collection is cleared first.
                _employeePurposeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"))
                _employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False

                _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = True
            End If
            Return _employeePurposeCollectionViaEmployeeReceiptVoucher
        End Function

#End Region

        ''' <summary>Sets the collection parameters for the collection for 'EmployeePurposeCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
        ''' when the property EmployeePurposeCollectionViaEmployeeReceiptVoucher is requested or GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
        Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection
            Me._employeePurposeCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
            ' This applies on the next query only, so a list already loaded needs forceFetch for
            ' these settings to show.
            Me._employeePurposeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

#Region "Class Property Declarations"


		''' <summary>Retrieves the related entity of type 'EmployeeSalaryCollectionViaEmployeeSalaryDetail' which is related to this entity.</summary>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeeSalaryCollectionViaEmployeeSalaryDetail' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
			Return GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(forceFetch, _employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeeSalaryCollectionViaEmployeeSalaryDetail' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the entity from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch; when Nothing, the collection's current factory is kept.</param>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'EmployeeSalaryCollectionViaEmployeeSalaryDetail' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Overridable Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
            ' This is the same fetch rule as above; once loaded, the list is returned without a
            ' query unless forced or set to always fetch.
            If ((Not _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
                If Me.ParticipatesInTransaction AndAlso Not _employeeSalaryCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(_employeeSalaryCollectionViaEmployeeSalaryDetail)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias must agree with the currency side of the joins returned for this list.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))

                ' notice that GetMulti is called on its own collection.
                _employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' A fetch that throws leaves the list unmarked for retry, and the suppress flag
                ' keeps the value set just above.
                _employeeSalaryCollectionViaEmployeeSalaryDetail.GetMulti(filter, Me.GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"))
                _employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False

                _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = True
            End If
            Return _employeeSalaryCollectionViaEmployeeSalaryDetail
        End Function

#End Region

        ''' <summary>Sets the collection parameters for the collection for 'EmployeeSalaryCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
        ''' when the property EmployeeSalaryCollectionViaEmployeeSalaryDetail is requested or GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
        Public Overridable Sub SetCollectionParametersEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection
            Me._employeeSalaryCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
            ' Sorting and the row limit are stored for the next query of this list only.
            Me._employeeSalaryCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

#Region "Class Property Declarations"


		''' <summary>Retrieves the related entity of type 'PayeeCollectionViaMiscellaneousPayment' which is related to this entity.</summary>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'PayeeCollectionViaMiscellaneousPayment' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Function GetMultiPayeeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			Return GetMultiPayeeCollectionViaMiscellaneousPayment(forceFetch, _payeeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity of type 'PayeeCollectionViaMiscellaneousPayment' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the entity from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch; when Nothing, the collection's current factory is kept.</param>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'PayeeCollectionViaMiscellaneousPayment' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Overridable Function GetMultiPayeeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
            ' This is the same triggers and serialization and design-mode guard as the lists
            ' above, with a fetched flag of its own.
            If ((Not _alreadyFetchedPayeeCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchPayeeCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
                If Me.ParticipatesInTransaction AndAlso Not _payeeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
                    Me.Transaction.Add(_payeeCollectionViaMiscellaneousPayment)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The filter matches this currency's StrCurrencyId under the alias shared with
                ' this list's relations.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))

                ' notice that GetMulti is called on its own collection.
                _payeeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _payeeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Without forceFetch, unsaved edits in the collection survive and fetched rows are
                ' added to it.
                _payeeCollectionViaMiscellaneousPayment.GetMulti(filter, Me.GetRelationsForField("PayeeCollectionViaMiscellaneousPayment"))
                _payeeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False

                _alreadyFetchedPayeeCollectionViaMiscellaneousPayment = True
            End If
            Return _payeeCollectionViaMiscellaneousPayment
        End Function

#End Region

        ''' <summary>Sets the collection parameters for the collection for 'PayeeCollectionViaMiscellaneousPayment'. These settings will be taken into account
        ''' when the property PayeeCollectionViaMiscellaneousPayment is requested or GetMultiPayeeCollectionViaMiscellaneousPayment is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
        Public Overridable Sub SetCollectionParametersPayeeCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection
            Me._payeeCollectionViaMiscellaneousPayment.SortClauses = sortClauses
            ' This takes effect on the next query; use forceFetch to apply it to a list already
            ' loaded.
            Me._payeeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

#Region "Class Property Declarations"


		''' <summary>Retrieves the related entity of type 'PaymentTypeCollectionViaCustomerReceiptVoucher' which is related to this entity.</summary>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'PaymentTypeCollectionViaCustomerReceiptVoucher' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Function GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(forceFetch, _paymentTypeCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeCollectionViaCustomerReceiptVoucher' which is related to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the entity from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the fetch; when Nothing, the collection's current factory is kept.</param>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'PaymentTypeCollectionViaCustomerReceiptVoucher' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Overridable Function GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' This list and the employee receipt-voucher payment type list both hold
            ' PaymentTypeCollection but are separate collections. Each is fetched, flagged and
            ' configured on its own.
            If ((Not _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode) Then
                If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
                    Me.Transaction.Add(_paymentTypeCollectionViaCustomerReceiptVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The same currency key and alias are used as in the other lists.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))

                ' notice that GetMulti is called on its own collection.
                _paymentTypeCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _paymentTypeCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Clearing before the fetch happens only with forceFetch, as above.
                _paymentTypeCollectionViaCustomerReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("PaymentTypeCollectionViaCustomerReceiptVoucher"))
                _paymentTypeCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False

                _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = True
            End If
            Return _paymentTypeCollectionViaCustomerReceiptVoucher
        End Function

#End Region

        ''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
        ''' when the property PaymentTypeCollectionViaCustomerReceiptVoucher is requested or GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
        Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection
            Me._paymentTypeCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
            ' These settings are stored for this list's next query and do not touch the employee
            ' receipt-voucher payment type list.
            Me._paymentTypeCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

#Region "Class Property Declarations"


		''' <summary>Retrieves the related entity of type 'PaymentTypeCollectionViaEmployeeReceiptVoucher' which is related to this entity.</summary>
		''' <returns>A collection of related entities</returns>
		''' <remarks>The returned collection is empty if no related entities of type 'PaymentTypeCollectionViaEmployeeReceiptVoucher' were found, or this relation type is one-way and this object represents the PK side of the relation.</remarks>
		Public Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' The collection's own factory is passed back, so a factory set by an earlier call is
			' kept, and the call runs through the Overridable overload.
			Return GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(forceFetch, _paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

#End Region

	End Class
End Namespace
