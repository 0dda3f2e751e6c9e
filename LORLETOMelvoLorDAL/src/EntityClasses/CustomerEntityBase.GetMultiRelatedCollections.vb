' Lazy accessors that load, cache and return each related collection of records that point at this
' customer. Each relation follows the same path: its short overloads fill in defaults and pass
' control to one overridable method. That method fetches from the database only when the
' collection has not been loaded yet, when the caller forces a reload, or when the relation's
' always-fetch flag is set. The result is kept in a per-relation collection field, and a
' per-relation flag tracks whether it has been fetched. SetCollectionParameters sets sort and row
' limits on that same field, so those settings only take effect on the next fetch that actually
' runs.
Imports System
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase
Imports SD.LLBLGen.Pro.ORMSupportClasses.CollectionBase
Imports SD.LLBLGen.Pro.ORMSupportClasses.SerializationHelper
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace EntityClasses
	Partial Public MustInherit Class CustomerEntityBase
		Inherits CommonEntityBase



        ''' <summary>
        ''' Shortest form: reuses the collection's current factory and applies no extra filter, so
        ''' the first call loads every asset sale of this customer.
        ''' </summary>
        Public Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean) As CustomerAssetSaleCollection
            Return GetMultiCustomerAssetSale(forceFetch, _customerAssetSale.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' A Nothing factory passed here leaves the collection's existing factory in place, because
        ''' the main overload only assigns a non-null factory.
        ''' </summary>
        Public Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerAssetSaleCollection
            Return GetMultiCustomerAssetSale(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Keeps the collection's current factory and narrows the fetch by the given predicate,
        ''' which is combined with the customer relation.
        ''' </summary>
        Public Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerAssetSaleCollection
            Return GetMultiCustomerAssetSale(forceFetch, _customerAssetSale.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Example: a first call with forceFetch False loads the rows and sets the fetched flag. A
        ''' second call with forceFetch False and always-fetch off skips the database and returns
        ''' the same instance. With forceFetch True the collection is cleared and reloaded.
        ''' </summary>
        Public Overridable Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerAssetSaleCollection
            ' VB's Or evaluates all three flags, and any one true allows a fetch. During
            ' serialization, deserialization or design mode the database is never touched, and the
            ' cached collection is returned as it is, possibly empty.
            If (Not _alreadyFetchedCustomerAssetSale Or forceFetch Or _alwaysFetchCustomerAssetSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Enlisting the child collection lets it read through this entity's transaction.
                ' The ParticipatesInTransaction check keeps it from being added to the transaction
                ' a second time on later fetches.
                If Me.ParticipatesInTransaction AndAlso Not _customerAssetSale.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerAssetSale)
                End If
                ' An unforced fetch asks the collection not to clear its current contents, so
                ' in-memory items survive. A forced fetch lets the collection clear them before
                ' loading.
                _customerAssetSale.SuppressClearInGetMulti = Not forceFetch
                ' Only a non-null factory replaces the collection's factory, and a replacement
                ' stays in effect for later calls that use the shorter overloads.
                If Not entityFactoryToUse Is Nothing Then
                    _customerAssetSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Each positional slot is a related entity that restricts the fetch. This customer
                ' sits in the second of four relation slots, and Nothing in the other slots adds
                ' no restriction. The filter is passed last.
                _customerAssetSale.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Filter)
                ' Resetting the suppress flag right after the fetch keeps later direct fetches on
                ' the collection from inheriting it. If the fetch throws, this reset and the flag
                ' below are not reached.
                _customerAssetSale.SuppressClearInGetMulti = False
                ' The flag is set only after a fetch that returned normally, so a thrown fetch is
                ' retried on the next call.
                _alreadyFetchedCustomerAssetSale = True
            End If
            ' The same field instance is returned on every call, so every caller shares and sees
            ' changes to one collection.
            Return _customerAssetSale
        End Function


        ''' <summary>
        ''' Stores sort and row limits on the collection without fetching or clearing the fetched
        ''' flag. After a first load, a caller needs forceFetch True, or always-fetch, for these
        ''' settings to apply.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _customerAssetSale.SortClauses = sortClauses
            _customerAssetSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>
        ''' Default overload: keeps the current factory and applies no filter.
        ''' </summary>
        Public Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean) As CustomerCreditMemoCollection
            Return GetMultiCustomerCreditMemo(forceFetch, _customerCreditMemo.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' A Nothing factory leaves the credit memo collection's current factory unchanged.
        ''' </summary>
        Public Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerCreditMemoCollection
            Return GetMultiCustomerCreditMemo(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Adds the caller's predicate to the customer restriction while keeping the current
        ''' factory.
        ''' </summary>
        Public Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerCreditMemoCollection
            Return GetMultiCustomerCreditMemo(forceFetch, _customerCreditMemo.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Follows the same fetch-once rules as the asset sale accessor, with its own fetched and
        ''' always-fetch flags for credit memos.
        ''' </summary>
        Public Overridable Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerCreditMemoCollection
            ' Skipped while the entity is serializing, deserializing or in design mode, even if
            ' forceFetch is True.
            If (Not _alreadyFetchedCustomerCreditMemo Or forceFetch Or _alwaysFetchCustomerCreditMemo) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Joins the collection to this entity's transaction once, only when the entity
                ' itself is in one.
                If Me.ParticipatesInTransaction AndAlso Not _customerCreditMemo.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerCreditMemo)
                End If
                ' An unforced fetch keeps existing items, and a forced one lets the collection
                ' clear first.
                _customerCreditMemo.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerCreditMemo.EntityFactoryToUse = entityFactoryToUse
                End If
                ' This collection's relation order differs: the customer is the third of three
                ' relation slots, ahead of the filter.
                _customerCreditMemo.GetMultiManyToOne(Nothing, Nothing, Me, Filter)
                ' Cleared again so the suppress setting does not leak into later fetches.
                _customerCreditMemo.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerCreditMemo = True
            End If
            Return _customerCreditMemo
        End Function


        ''' <summary>
        ''' Applies only on the next fetch that runs, and does not reset the fetched flag.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerCreditMemo(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _customerCreditMemo.SortClauses = sortClauses
            _customerCreditMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>
        ''' Default overload: current factory, no filter.
        ''' </summary>
        Public Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean) As CustomerDebitMemoCollection
            Return GetMultiCustomerDebitMemo(forceFetch, _customerDebitMemo.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Passing Nothing keeps the debit memo collection's existing factory.
        ''' </summary>
        Public Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerDebitMemoCollection
            Return GetMultiCustomerDebitMemo(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Filter overload, which keeps the existing factory.
        ''' </summary>
        Public Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerDebitMemoCollection
            Return GetMultiCustomerDebitMemo(forceFetch, _customerDebitMemo.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Same cache-then-fetch logic, using the debit memo flags.
        ''' </summary>
        Public Overridable Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerDebitMemoCollection
            ' A fetch runs if the collection is not fetched yet, or forced, or always-fetch is on,
            ' and only outside serialization and design mode.
            If (Not _alreadyFetchedCustomerDebitMemo Or forceFetch Or _alwaysFetchCustomerDebitMemo) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Prevents adding the collection to the transaction twice.
                If Me.ParticipatesInTransaction AndAlso Not _customerDebitMemo.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerDebitMemo)
                End If
                ' For an unforced fetch, existing contents are not cleared first.
                _customerDebitMemo.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerDebitMemo.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The customer fills the second of three relation slots, and the other two stay
                ' unrestricted.
                _customerDebitMemo.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
                ' Restores normal clearing for future fetches on this collection.
                _customerDebitMemo.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerDebitMemo = True
            End If
            Return _customerDebitMemo
        End Function


        ''' <summary>
        ''' Takes effect on the next actual fetch only.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerDebitMemo(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _customerDebitMemo.SortClauses = sortClauses
            _customerDebitMemo.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>
        ''' Default overload: current factory, no filter.
        ''' </summary>
        Public Function GetMultiCustomerDeliveryNote(ByVal forceFetch As Boolean) As CustomerDeliveryNoteCollection
            Return GetMultiCustomerDeliveryNote(forceFetch, _customerDeliveryNote.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' A Nothing factory keeps the delivery note collection's current factory.
        ''' </summary>
        Public Function GetMultiCustomerDeliveryNote(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerDeliveryNoteCollection
            Return GetMultiCustomerDeliveryNote(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Narrows the fetch with the caller's predicate.
        ''' </summary>
        Public Function GetMultiCustomerDeliveryNote(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerDeliveryNoteCollection
            Return GetMultiCustomerDeliveryNote(forceFetch, _customerDeliveryNote.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Delivery note variant of the shared lazy-fetch pattern, using its own flags.
        ''' </summary>
        Public Overridable Function GetMultiCustomerDeliveryNote(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerDeliveryNoteCollection
            ' Returns the cached collection unchanged when no fetch condition holds or the entity
            ' is serializing or in design mode.
            If (Not _alreadyFetchedCustomerDeliveryNote Or forceFetch Or _alwaysFetchCustomerDeliveryNote) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Enlists once, and only within an active entity transaction.
                If Me.ParticipatesInTransaction AndAlso Not _customerDeliveryNote.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerDeliveryNote)
                End If
                ' An unforced fetch leaves current items in place.
                _customerDeliveryNote.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerDeliveryNote.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Only two relation slots here, and the customer is the first of them.
                _customerDeliveryNote.GetMultiManyToOne(Me, Nothing, Filter)
                ' Reset so later fetches clear normally.
                _customerDeliveryNote.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerDeliveryNote = True
            End If
            Return _customerDeliveryNote
        End Function


        ''' <summary>
        ''' Sort and limit settings apply only when a fetch actually runs.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerDeliveryNote(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _customerDeliveryNote.SortClauses = sortClauses
            _customerDeliveryNote.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>
        ''' Default overload: current factory, no filter.
        ''' </summary>
        Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean) As CustomerPaymentVoucherCollection
            Return GetMultiCustomerPaymentVoucher(forceFetch, _customerPaymentVoucher.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' A Nothing factory keeps the existing payment voucher factory.
        ''' </summary>
        Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerPaymentVoucherCollection
            Return GetMultiCustomerPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Filter overload, which keeps the existing factory.
        ''' </summary>
        Public Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerPaymentVoucherCollection
            Return GetMultiCustomerPaymentVoucher(forceFetch, _customerPaymentVoucher.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Payment voucher variant, with its own fetched and always-fetch flags.
        ''' </summary>
        Public Overridable Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerPaymentVoucherCollection
            ' Skipped during serialization, deserialization and design mode, whatever forceFetch
            ' is.
            If (Not _alreadyFetchedCustomerPaymentVoucher Or forceFetch Or _alwaysFetchCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Joins the entity's transaction at most once.
                If Me.ParticipatesInTransaction AndAlso Not _customerPaymentVoucher.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerPaymentVoucher)
                End If
                ' An unforced fetch keeps items already in the collection.
                _customerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Six relation slots here, and the customer is the fifth. Getting this position
                ' wrong would filter on a different relation.
                _customerPaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Me, Nothing, Filter)
                ' Restores default clearing afterwards.
                _customerPaymentVoucher.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerPaymentVoucher = True
            End If
            Return _customerPaymentVoucher
        End Function


        ''' <summary>
        ''' Settings wait for the next actual fetch.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _customerPaymentVoucher.SortClauses = sortClauses
            _customerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>
        ''' Default overload: current factory, no filter.
        ''' </summary>
        Public Function GetMultiCustomerQuotation(ByVal forceFetch As Boolean) As CustomerQuotationCollection
            Return GetMultiCustomerQuotation(forceFetch, _customerQuotation.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' A Nothing factory keeps the quotation collection's current factory.
        ''' </summary>
        Public Function GetMultiCustomerQuotation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerQuotationCollection
            Return GetMultiCustomerQuotation(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Adds the caller's predicate to the customer restriction.
        ''' </summary>
        Public Function GetMultiCustomerQuotation(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerQuotationCollection
            Return GetMultiCustomerQuotation(forceFetch, _customerQuotation.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Quotation variant of the cache-then-fetch pattern.
        ''' </summary>
        Public Overridable Function GetMultiCustomerQuotation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerQuotationCollection
            ' A fetch runs only when not yet fetched, forced, or always-fetch is set, and outside
            ' serialization and design mode.
            If (Not _alreadyFetchedCustomerQuotation Or forceFetch Or _alwaysFetchCustomerQuotation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Enlists once in the entity's transaction.
                If Me.ParticipatesInTransaction AndAlso Not _customerQuotation.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerQuotation)
                End If
                ' An unforced fetch keeps current items.
                _customerQuotation.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerQuotation.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The customer is the first of three relation slots.
                _customerQuotation.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
                ' Reset so later fetches clear normally.
                _customerQuotation.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerQuotation = True
            End If
            Return _customerQuotation
        End Function


        ''' <summary>
        ''' Applies on the next fetch that runs.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerQuotation(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _customerQuotation.SortClauses = sortClauses
            _customerQuotation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>
        ''' Default overload: current factory, no filter.
        ''' </summary>
        Public Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CustomerReceiptVoucherCollection
            Return GetMultiCustomerReceiptVoucher(forceFetch, _customerReceiptVoucher.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' A Nothing factory keeps the receipt voucher factory unchanged.
        ''' </summary>
        Public Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerReceiptVoucherCollection
            Return GetMultiCustomerReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Filter overload, which keeps the current factory.
        ''' </summary>
        Public Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerReceiptVoucherCollection
            Return GetMultiCustomerReceiptVoucher(forceFetch, _customerReceiptVoucher.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Receipt voucher variant, with its own flags.
        ''' </summary>
        Public Overridable Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerReceiptVoucherCollection
            ' No fetch during serialization, deserialization or design mode, and the cached
            ' collection is returned instead.
            If (Not _alreadyFetchedCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Enlists at most once.
                If Me.ParticipatesInTransaction AndAlso Not _customerReceiptVoucher.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerReceiptVoucher)
                End If
                ' An unforced fetch keeps the collection's existing items.
                _customerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Like payment vouchers, six relation slots, with the customer in the fifth.
                _customerReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Me, Nothing, Filter)
                ' Restores default clearing.
                _customerReceiptVoucher.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerReceiptVoucher = True
            End If
            Return _customerReceiptVoucher
        End Function


        ''' <summary>
        ''' Used by the next fetch only.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _customerReceiptVoucher.SortClauses = sortClauses
            _customerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>
        ''' Default overload: current factory, no filter.
        ''' </summary>
        Public Function GetMultiCustomerReturn(ByVal forceFetch As Boolean) As CustomerReturnCollection
            Return GetMultiCustomerReturn(forceFetch, _customerReturn.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' A Nothing factory keeps the return collection's factory.
        ''' </summary>
        Public Function GetMultiCustomerReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerReturnCollection
            Return GetMultiCustomerReturn(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Narrows the fetch by the given predicate.
        ''' </summary>
        Public Function GetMultiCustomerReturn(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerReturnCollection
            Return GetMultiCustomerReturn(forceFetch, _customerReturn.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Customer return variant of the lazy-fetch pattern.
        ''' </summary>
        Public Overridable Function GetMultiCustomerReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerReturnCollection
            ' Same three fetch triggers, blocked during serialization and design mode.
            If (Not _alreadyFetchedCustomerReturn Or forceFetch Or _alwaysFetchCustomerReturn) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Enlists once when the entity is transactional.
                If Me.ParticipatesInTransaction AndAlso Not _customerReturn.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerReturn)
                End If
                ' An unforced fetch keeps current items.
                _customerReturn.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerReturn.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Two relation slots, and the customer is the first.
                _customerReturn.GetMultiManyToOne(Me, Nothing, Filter)
                ' Reset for later fetches.
                _customerReturn.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerReturn = True
            End If
            Return _customerReturn
        End Function


        ''' <summary>
        ''' Settings apply on the next fetch that runs.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerReturn(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _customerReturn.SortClauses = sortClauses
            _customerReturn.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>
        ''' Default overload: current factory, no filter.
        ''' </summary>
        Public Function GetMultiCustomerSale(ByVal forceFetch As Boolean) As CustomerSaleCollection
            Return GetMultiCustomerSale(forceFetch, _customerSale.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' A Nothing factory keeps the sale collection's current factory.
        ''' </summary>
        Public Function GetMultiCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerSaleCollection
            Return GetMultiCustomerSale(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Filter overload.
        ''' </summary>
        Public Function GetMultiCustomerSale(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerSaleCollection
            Return GetMultiCustomerSale(forceFetch, _customerSale.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Sale variant, with its own fetched and always-fetch flags.
        ''' </summary>
        Public Overridable Function GetMultiCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerSaleCollection
            ' A fetch runs when not yet loaded, forced, or always-fetch is on, and never while
            ' serializing or in design mode.
            If (Not _alreadyFetchedCustomerSale Or forceFetch Or _alwaysFetchCustomerSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Enlists the collection once.
                If Me.ParticipatesInTransaction AndAlso Not _customerSale.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerSale)
                End If
                ' An unforced fetch keeps existing items.
                _customerSale.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The customer is the second of four relation slots.
                _customerSale.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Filter)
                ' Restores normal clearing.
                _customerSale.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerSale = True
            End If
            Return _customerSale
        End Function


        ''' <summary>
        ''' Only the next actual fetch uses these.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _customerSale.SortClauses = sortClauses
            _customerSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>
        ''' Default overload: current factory, no filter.
        ''' </summary>
        Public Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean) As CustomerServiceSaleCollection
            Return GetMultiCustomerServiceSale(forceFetch, _customerServiceSale.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' A Nothing factory keeps the service sale factory.
        ''' </summary>
        Public Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerServiceSaleCollection
            Return GetMultiCustomerServiceSale(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Adds the caller's predicate.
        ''' </summary>
        Public Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerServiceSaleCollection
            Return GetMultiCustomerServiceSale(forceFetch, _customerServiceSale.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>
        ''' Service sale variant of the same pattern.
        ''' </summary>
        Public Overridable Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerServiceSaleCollection
            ' Skipped during serialization, deserialization and design mode.
            If (Not _alreadyFetchedCustomerServiceSale Or forceFetch Or _alwaysFetchCustomerServiceSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Enlists once.
                If Me.ParticipatesInTransaction AndAlso Not _customerServiceSale.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_customerServiceSale)
                End If
                ' An unforced fetch keeps current items.
                _customerServiceSale.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _customerServiceSale.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The customer is the second of three relation slots.
                _customerServiceSale.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
                ' Reset afterwards.
                _customerServiceSale.SuppressClearInGetMulti = False
                _alreadyFetchedCustomerServiceSale = True
            End If
            Return _customerServiceSale
        End Function


        ''' <summary>
        ''' Applies on the next fetch that runs.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersCustomerServiceSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            _customerServiceSale.SortClauses = sortClauses
            _customerServiceSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>
        ''' Default overload: passes the collection's current factory and no filter to the
        ''' three-argument GetMultiPos.
        ''' </summary>
        Public Function GetMultiPos(ByVal forceFetch As Boolean) As PosCollection
            Return GetMultiPos(forceFetch, _pos.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Passes the caller's factory with no filter.
        ''' </summary>
        Public Function GetMultiPos(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PosCollection
            Return GetMultiPos(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>
        ''' Keeps the current factory and passes the caller's filter.
        ''' </summary>
        Public Function GetMultiPos(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As PosCollection
            Return GetMultiPos(forceFetch, _pos.EntityFactoryToUse, Filter)
        End Function


    End Class

End Namespace
