Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
    Partial Public MustInherit Class CashAccountEntityBase
        Inherits CommonEntityBase

#Region "Class Property Declarations"


        ''' <summary> Sets the related entity to the property collection which will be managed with this call.</summary>
        ''' <param name="relatedEntity">the entity to set as a related entity</param>
        ''' <param name="fieldName">the name of the field used to store the related entity. This name is defined in the constants inside this class in the format: FieldIndex_X where X is the name of field in the pk</param>
        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
            ' Account is the single many-to-one reference, so it goes through the sync setup,
            ' which also links the foreign key fields. Every other name is a one-to-many
            ' collection and is simply appended. An unknown name falls to Case Else and is ignored
            ' without error. A related entity of the wrong type for its name makes DirectCast
            ' throw InvalidCastException.
            Select Case fieldName
                Case "Account"
                    SetupSyncAccount(relatedEntity)

                Case "BankDepositCash"
                    Me._bankDepositCash.Add(DirectCast(relatedEntity, BankDepositCashEntity))

                Case "CustomerAssetSale"
                    Me._customerAssetSale.Add(DirectCast(relatedEntity, CustomerAssetSaleEntity))

                Case "CustomerPaymentVoucher"
                    Me._customerPaymentVoucher.Add(DirectCast(relatedEntity, CustomerPaymentVoucherEntity))

                Case "CustomerReceiptVoucher"
                    Me._customerReceiptVoucher.Add(DirectCast(relatedEntity, CustomerReceiptVoucherEntity))

                Case "CustomerSale"
                    Me._customerSale.Add(DirectCast(relatedEntity, CustomerSaleEntity))

                Case "CustomerServiceSale"
                    Me._customerServiceSale.Add(DirectCast(relatedEntity, CustomerServiceSaleEntity))

                Case "EmployeePaymentVoucher"
                    Me._employeePaymentVoucher.Add(DirectCast(relatedEntity, EmployeePaymentVoucherEntity))

                Case "EmployeeReceiptVoucher"
                    Me._employeeReceiptVoucher.Add(DirectCast(relatedEntity, EmployeeReceiptVoucherEntity))

                Case "EmployeeSalaryDetail"
                    Me._employeeSalaryDetail.Add(DirectCast(relatedEntity, EmployeeSalaryDetailEntity))

                Case "MiscellaneousPayment"
                    Me._miscellaneousPayment.Add(DirectCast(relatedEntity, MiscellaneousPaymentEntity))

                Case "MiscellaneousRevenue"
                    Me._miscellaneousRevenue.Add(DirectCast(relatedEntity, MiscellaneousRevenueEntity))

                Case "VendorPaymentVoucher"
                    Me._vendorPaymentVoucher.Add(DirectCast(relatedEntity, VendorPaymentVoucherEntity))

                Case "VendorReceiptVoucher"
                    Me._vendorReceiptVoucher.Add(DirectCast(relatedEntity, VendorReceiptVoucherEntity))

                Case "Withdrawal"
                    Me._withdrawal.Add(DirectCast(relatedEntity, WithdrawalEntity))

                Case Else
            End Select
        End Sub


        ''' <summary> UnSets the related entity of the property Account, which will be managed with this call. It will automatically remove the sync'ed fields as well.</summary>
        <System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            ' This mirrors SetRelatedEntity. Account is released through the sync teardown, and
            ' each collection name removes the entity from that collection. An unknown field name
            ' is ignored.
            Select Case fieldName
                Case "Account"
                    DesetupSyncAccount(False, True)

                Case "BankDepositCash"
                    ' signalRelatedEntityManyToOne is passed through unchanged, so the caller
                    ' decides whether the removed entity is also told to drop its reference back
                    ' to this cash account.
                    MyBase.PerformRelatedEntityRemoval(Me._bankDepositCash, relatedEntity, signalRelatedEntityManyToOne)

                Case "CustomerAssetSale"
                    MyBase.PerformRelatedEntityRemoval(Me._customerAssetSale, relatedEntity, signalRelatedEntityManyToOne)

                Case "CustomerPaymentVoucher"
                    MyBase.PerformRelatedEntityRemoval(Me._customerPaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)

                Case "CustomerReceiptVoucher"
                    MyBase.PerformRelatedEntityRemoval(Me._customerReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)

                Case "CustomerSale"
                    MyBase.PerformRelatedEntityRemoval(Me._customerSale, relatedEntity, signalRelatedEntityManyToOne)

                Case "CustomerServiceSale"
                    MyBase.PerformRelatedEntityRemoval(Me._customerServiceSale, relatedEntity, signalRelatedEntityManyToOne)

                Case "EmployeePaymentVoucher"
                    MyBase.PerformRelatedEntityRemoval(Me._employeePaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)

                Case "EmployeeReceiptVoucher"
                    MyBase.PerformRelatedEntityRemoval(Me._employeeReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)

                Case "EmployeeSalaryDetail"
                    MyBase.PerformRelatedEntityRemoval(Me._employeeSalaryDetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "MiscellaneousPayment"
                    MyBase.PerformRelatedEntityRemoval(Me._miscellaneousPayment, relatedEntity, signalRelatedEntityManyToOne)

                Case "MiscellaneousRevenue"
                    MyBase.PerformRelatedEntityRemoval(Me._miscellaneousRevenue, relatedEntity, signalRelatedEntityManyToOne)

                Case "VendorPaymentVoucher"
                    MyBase.PerformRelatedEntityRemoval(Me._vendorPaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)

                Case "VendorReceiptVoucher"
                    MyBase.PerformRelatedEntityRemoval(Me._vendorReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)

                Case "Withdrawal"
                    MyBase.PerformRelatedEntityRemoval(Me._withdrawal, relatedEntity, signalRelatedEntityManyToOne)

                Case Else
            End Select
        End Sub

        ''' <summary> Gets a list of all entities this entity references through foreign keys which are mapped onto PK fields in this entity. By default empty, overriden by derived classes. </summary>
        ''' <returns>List of referenced entities through FK -> PK relations which should be persisted first</returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
            ' Always empty. No relation of this entity maps a foreign key onto its primary key, so
            ' nothing has to be saved before it.
            Dim toReturn As New List(Of IEntity)
            Return toReturn
        End Function

        ''' <summary> Gets a list of all entities this entity references through foreign keys which are mapped onto NON PK fields in this entity. By default empty, overriden by derived classes </summary>
        ''' <returns>List of referenced entities through FK -> *non* PK relations which should be persisted after the save of this entity succeeded. Will only be saved if this entity is dirty</returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
            Dim toReturn As New List(Of IEntity)
            ' Account is returned only when it has been set or loaded. The returned entities are
            ' saved after this entity, and only when this entity is dirty.
            If Not Me._account Is Nothing Then
                toReturn.Add(Me._account)
            End If
            Return toReturn
        End Function

        ''' <summary> Gets a list of all entity collections stored as member variables in this entity. By default empty, overriden by derived classes </summary>
        ''' <returns>List of IEntityCollections which have to be persisted after the save of this entity succeeded.</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
            ' All fourteen collections are returned even when they are empty or were never
            ' fetched, so a recursive save visits each one after this entity. A new collection
            ' member must be added here as well, or its changes will not be saved.
            Dim toReturn As New List(Of IEntityCollection)
            toReturn.Add(Me._bankDepositCash)
            toReturn.Add(Me._customerAssetSale)
            toReturn.Add(Me._customerPaymentVoucher)
            toReturn.Add(Me._customerReceiptVoucher)
            toReturn.Add(Me._customerSale)
            toReturn.Add(Me._customerServiceSale)
            toReturn.Add(Me._employeePaymentVoucher)
            toReturn.Add(Me._employeeReceiptVoucher)
            toReturn.Add(Me._employeeSalaryDetail)
            toReturn.Add(Me._miscellaneousPayment)
            toReturn.Add(Me._miscellaneousRevenue)
            toReturn.Add(Me._vendorPaymentVoucher)
            toReturn.Add(Me._vendorReceiptVoucher)
            toReturn.Add(Me._withdrawal)
            Return toReturn
        End Function

#End Region

#Region "Custom Methods"

        ''' <summary>Fetches the entity from the persistent storage. A fetch retrieves the values of the field of the entity from the persistent storage, and will overwrite all in-memory changes made to this entity. All previously retrieved related entities are abandoned and lazy loading will be used when requesting related entities from this entity.</summary>
        ''' <param name="strCashAccountId">PK value for CashAccount which data should be fetched into this CashAccount object</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>Uses the current transaction if objects are transactional. The current prefetch path will be used and the context will be passed along to be able to do a page refresh. Any changed field will be reset to the in-database values.</remarks>
        Public Overloads Function FetchUsingPK(ByVal strCashAccountId As String) As Boolean

            ' Each shorter overload passes Nothing for the next parameter and ends in Fetch.
            ' Nothing means no prefetch path, no context and no field list, so related entities
            ' load lazily afterwards.
            Return FetchUsingPK(strCashAccountId, Nothing)
        End Function

        ''' <summary>Fetches the entity from the persistent storage. A fetch retrieves the values of the field of the entity from the persistent storage, and will overwrite all in-memory changes made to this entity. All previously retrieved related entities are abandoned and lazy loading will be used when requesting related entities from this entity.</summary>
        ''' <param name="strCashAccountId">PK value for CashAccount which data should be fetched into this CashAccount object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>Uses the current transaction if objects are transactional and will use the context to do a page refresh. Any changed field will be reset to the in-database values.</remarks>
        Public Overloads Function FetchUsingPK(ByVal strCashAccountId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Return FetchUsingPK(strCashAccountId, prefetchPathToUse, Nothing)
        End Function

        ''' <summary>Fetches the entity from the persistent storage. A fetch retrieves the values of the field of the entity from the persistent storage, and will overwrite all in-memory changes made to this entity. All previously retrieved related entities are abandoned and lazy loading will be used when requesting related entities from this entity.</summary>
        ''' <param name="strCashAccountId">PK value for CashAccount which data should be fetched into this CashAccount object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <param name="contextToUse">Context to use for fetch, usually filled with the Context of a page</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>Uses the current transaction if objects are transactional. Any changed field will be reset to the in-database values.</remarks>
        Public Overloads Function FetchUsingPK(ByVal strCashAccountId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean

            Return FetchUsingPK(strCashAccountId, prefetchPathToUse, contextToUse, Nothing)
        End Function

        ''' <summary>Fetches the entity from the persistent storage. A fetch retrieves the values of the field of the entity from the persistent storage, and will overwrite all in-memory changes made to this entity. All previously retrieved related entities are abandoned and lazy loading will be used when requesting related entities from this entity.</summary>
        ''' <param name="strCashAccountId">PK value for CashAccount which data should be fetched into this CashAccount object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <param name="contextToUse">Context to use for fetch, usually filled with the Context of a page</param>
        ''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to exclude or include fields from load when creating the entity, or: the sync queue data if the context isn't empty. If not empty and the context isn't empty, the included field entries are stored into the sync queue data. If the context isn't empty only the fields which are stored in the sync queue data are re-read, even if the user specified other fields. This behavior is useful for refetches in sync scenarios.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>Uses the current transaction if objects are transactional. Any changed field will be reset to the in-database values.</remarks>
        Public Overloads Function FetchUsingPK(ByVal strCashAccountId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

            ' The return value is False when the fetch does not succeed, so callers should check
            ' it rather than assume the fields were filled.
            Return Fetch(strCashAccountId, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function

        ''' <summary> Refetches the entity using the primary key value of this instance. All changes in memory will be discarded.</summary>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Overrides Function Refetch() As Boolean
            ' Refetch reloads by the key value this instance holds, with no prefetch path, context
            ' or field list. In-memory changes are discarded and related entities are loaded
            ' lazily again on first access.
            Return Fetch(Me.StrCashAccountId, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Tests the original value of a field background on the persistent storage for null</summary>
        ''' <param name="fieldIndex">Index of the field to test</param>
        ''' <returns>true if original field value is null, false otherwise</returns>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CashAccountFieldIndex) As Boolean
            ' This reads IsNull from the field object in Fields and does not call
            ' CheckIfCurrentFieldValueIsNull, which TestCurrentFieldValueForNull uses.
            Return Fields.Item(fieldIndex).IsNull
        End Function


        ''' <summary>Tests the current value of a field for null</summary>
        ''' <param name="fieldIndex">Index of the field to test</param>
        ''' <returns>true if original field value is null, false otherwise</returns>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CashAccountFieldIndex) As Boolean
            Return CheckIfCurrentFieldValueIsNull(fieldIndex)
        End Function


        ''' <summary>Returns a list of all entity relations this entity supports.</summary>
        ''' <returns>IEntityRelation objects which represent the relations the type of entity supports.</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            ' A new CashAccountRelations instance is built on every call, so each caller gets its
            ' own list.
            Return New CashAccountRelations().GetAllRelations()
        End Function


        ''' <summary>Retrieves all related BankDepositCash entities of this CashAccount.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiBankDepositCash(ByVal forceFetch As Boolean) As BankDepositCashCollection
            ' The collection's existing factory and no filter are used. Repeated calls return the
            ' cached collection after the first fetch.
            Return GetMultiBankDepositCash(forceFetch, _bankDepositCash.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related BankDepositCash entities of this CashAccount, using the given entity factory.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the collection</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankDepositCashCollection
            Return GetMultiBankDepositCash(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves the related BankDepositCash entities of this CashAccount which match the filter.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiBankDepositCash(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As BankDepositCashCollection
            ' The filter applies only to a fetch that actually runs. If the collection was already
            ' fetched and forceFetch is False, the filter is ignored and the cached rows are
            ' returned.
            Return GetMultiBankDepositCash(forceFetch, _bankDepositCash.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>Retrieves the related BankDepositCash entities of this CashAccount, using the given entity factory and filter.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the collection</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Overridable Function GetMultiBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As BankDepositCashCollection
            ' Lazy-load guard. The query runs only on the first call, when forceFetch is set, or
            ' when the always-fetch flag is on. It is skipped while the entity is being serialized
            ' or deserialized, or in design mode, so those paths never reach the database and get
            ' the collection as it stands. Or is non-short-circuiting here, but all three operands
            ' are plain Booleans, so evaluating each has no side effect.
            If (Not _alreadyFetchedBankDepositCash Or forceFetch Or _alwaysFetchBankDepositCash) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                ' The collection joins this entity's transaction before it queries, so the read
                ' goes through the same connection and sees uncommitted changes made in that
                ' transaction. The ParticipatesInTransaction check keeps it from being added twice
                ' on repeated calls.
                If MyBase.ParticipatesInTransaction AndAlso Not _bankDepositCash.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_bankDepositCash)
                End If
                ' When forceFetch is False, the collection is not cleared before the query. Rows
                ' already held in memory stay and the fetched rows are merged in. A forced fetch
                ' clears the collection and reloads it from storage.
                _bankDepositCash.SuppressClearInGetMulti = Not forceFetch
                ' A Nothing factory leaves the collection's current factory in place. A
                ' non-Nothing factory replaces it permanently, not just for this call, because it
                ' is stored on the shared collection.
                If Not entityFactoryToUse Is Nothing Then
                    _bankDepositCash.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The slots of GetMultiManyToOne are positional, one per many-to-one relation of
                ' BankDepositCash. Me goes in the slot for the cash-account relation and the
                ' others stay Nothing. Putting Me in another slot would filter on a different
                ' foreign key and return unrelated rows.
                _bankDepositCash.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
                ' The suppress flag is reset right after the query. Otherwise a later GetMulti on
                ' this shared collection instance would skip its clear and pile rows on top of
                ' stale ones.
                _bankDepositCash.SuppressClearInGetMulti = False
                ' From here on, calls without forceFetch return the cached collection. Any filter,
                ' factory or sort used in this fetch therefore sticks. A later unfiltered call
                ' with forceFetch False still returns the filtered result.
                _alreadyFetchedBankDepositCash = True
            End If
            Return _bankDepositCash
        End Function

        ''' <summary>Sets the collection parameters for the BankDepositCash collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, no sorting is applied.</param>
        Public Overridable Sub SetCollectionParametersBankDepositCash(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' This only stores the parameters and does not run a query. If the collection was
            ' already fetched, the new sort and limit take effect only on a call with forceFetch
            ' True or with the always-fetch flag set.
            _bankDepositCash.SortClauses = sortClauses
            ' A limit of 0 means no limit, per the parameter description. The value is kept on the
            ' collection and applies to every later fetch through it.
            _bankDepositCash.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves all related CustomerAssetSale entities of this CashAccount.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean) As CustomerAssetSaleCollection
            Return GetMultiCustomerAssetSale(forceFetch, _customerAssetSale.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related CustomerAssetSale entities of this CashAccount, using the given entity factory.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the collection</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerAssetSaleCollection
            Return GetMultiCustomerAssetSale(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves the related CustomerAssetSale entities of this CashAccount which match the filter.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerAssetSaleCollection
            Return GetMultiCustomerAssetSale(forceFetch, _customerAssetSale.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>Retrieves the related CustomerAssetSale entities of this CashAccount, using the given entity factory and filter.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the collection</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Overridable Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerAssetSaleCollection
            ' This is the same lazy-load guard as BankDepositCash, with its own already-fetched
            ' and always-fetch flags. Fetching one collection does not mark any other as loaded.
            If (Not _alreadyFetchedCustomerAssetSale Or forceFetch Or _alwaysFetchCustomerAssetSale) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If MyBase.ParticipatesInTransaction AndAlso Not _customerAssetSale.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerAssetSale)
                End If
                _customerAssetSale.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerAssetSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Me is in the first of four relation slots here, which is a different position
                ' from the BankDepositCash call. Each collection's signature fixes its own order,
                ' so these calls cannot be copied between collections unchanged.
                _customerAssetSale.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Filter)
                _customerAssetSale.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerAssetSale = True
            End If
            Return _customerAssetSale
        End Function

        ''' <summary>Sets the collection parameters for the CustomerAssetSale collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, no sorting is applied.</param>
        Public Overridable Sub SetCollectionParametersCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            _customerAssetSale.SortClauses = sortClauses
            _customerAssetSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves all related CustomerPaymentVoucher entities of this CashAccount.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean) As CustomerPaymentVoucherCollection
            Return GetMultiCustomerPaymentVoucher(forceFetch, _customerPaymentVoucher.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related CustomerPaymentVoucher entities of this CashAccount, using the given entity factory.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the collection</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerPaymentVoucherCollection
            Return GetMultiCustomerPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves the related CustomerPaymentVoucher entities of this CashAccount which match the filter.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerPaymentVoucherCollection
            Return GetMultiCustomerPaymentVoucher(forceFetch, _customerPaymentVoucher.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>Retrieves the related CustomerPaymentVoucher entities of this CashAccount, using the given entity factory and filter.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the collection</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Overridable Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerPaymentVoucherCollection
            ' This is the same lazy-load guard, using the CustomerPaymentVoucher flags only.
            If (Not _alreadyFetchedCustomerPaymentVoucher Or forceFetch Or _alwaysFetchCustomerPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If MyBase.ParticipatesInTransaction AndAlso Not _customerPaymentVoucher.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerPaymentVoucher)
                End If
                _customerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Me is in the third of six relation slots for this collection. The Nothing slots
                ' must keep their positions for the filter to target the cash-account foreign key.
                _customerPaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Nothing, Filter)
                _customerPaymentVoucher.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerPaymentVoucher = True
            End If
            Return _customerPaymentVoucher
        End Function

        ''' <summary>Sets the collection parameters for the CustomerPaymentVoucher collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, no sorting is applied.</param>
        Public Overridable Sub SetCollectionParametersCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            _customerPaymentVoucher.SortClauses = sortClauses
            _customerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves all related CustomerReceiptVoucher entities of this CashAccount.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CustomerReceiptVoucherCollection
            Return GetMultiCustomerReceiptVoucher(forceFetch, _customerReceiptVoucher.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related CustomerReceiptVoucher entities of this CashAccount, using the given entity factory.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the collection</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerReceiptVoucherCollection
            Return GetMultiCustomerReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves the related CustomerReceiptVoucher entities of this CashAccount which match the filter.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerReceiptVoucherCollection
            Return GetMultiCustomerReceiptVoucher(forceFetch, _customerReceiptVoucher.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>Retrieves the related CustomerReceiptVoucher entities of this CashAccount, using the given entity factory and filter.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the collection</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Overridable Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerReceiptVoucherCollection
            ' This is the same lazy-load guard, using the CustomerReceiptVoucher flags only.
            If (Not _alreadyFetchedCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCustomerReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If MyBase.ParticipatesInTransaction AndAlso Not _customerReceiptVoucher.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerReceiptVoucher)
                End If
                _customerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Me is in the third of six relation slots, the same layout as
                ' CustomerPaymentVoucher. Keep it in step with the CustomerReceiptVoucher
                ' collection's parameter order.
                _customerReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Nothing, Filter)
                _customerReceiptVoucher.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerReceiptVoucher = True
            End If
            Return _customerReceiptVoucher
        End Function

        ''' <summary>Sets the collection parameters for the CustomerReceiptVoucher collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, no sorting is applied.</param>
        Public Overridable Sub SetCollectionParametersCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            _customerReceiptVoucher.SortClauses = sortClauses
            _customerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves all related CustomerSale entities of this CashAccount.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerSale(ByVal forceFetch As Boolean) As CustomerSaleCollection
            Return GetMultiCustomerSale(forceFetch, _customerSale.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related CustomerSale entities of this CashAccount, using the given entity factory.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the collection</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerSaleCollection
            Return GetMultiCustomerSale(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves the related CustomerSale entities of this CashAccount which match the filter.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerSale(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerSaleCollection
            Return GetMultiCustomerSale(forceFetch, _customerSale.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>Retrieves the related CustomerSale entities of this CashAccount, using the given entity factory and filter.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the collection</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Overridable Function GetMultiCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerSaleCollection
            ' This is the same lazy-load guard, using the CustomerSale flags only.
            If (Not _alreadyFetchedCustomerSale Or forceFetch Or _alwaysFetchCustomerSale) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If MyBase.ParticipatesInTransaction AndAlso Not _customerSale.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerSale)
                End If
                _customerSale.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Me is in the first of four relation slots for CustomerSale. The remaining
                ' Nothing slots keep the other relations out of the filter.
                _customerSale.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Filter)
                _customerSale.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerSale = True
            End If
            Return _customerSale
        End Function

        ''' <summary>Sets the collection parameters for the CustomerSale collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, no sorting is applied.</param>
        Public Overridable Sub SetCollectionParametersCustomerSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            _customerSale.SortClauses = sortClauses
            _customerSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves all related CustomerServiceSale entities of this CashAccount.</summary>
        ''' <param name="forceFetch">if true, the data is always read from the persistent storage</param>
        ''' <returns>Filled collection with all related entities</returns>
        Public Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean) As CustomerServiceSaleCollection
            ' The collection's existing factory and no filter are used, following the same pattern
            ' as the other single-argument GetMulti overloads.
            Return GetMultiCustomerServiceSale(forceFetch, _customerServiceSale.EntityFactoryToUse, Nothing)
        End Function

#End Region


    End Class
End Namespace
