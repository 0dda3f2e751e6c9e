Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

        ''' <summary> Retrieves the related entities of type 'PaymentTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PaymentTypeCollectionViaEmployeeReceiptVoucher</summary>
        Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' The query runs when the collection was never fetched, when forceFetch is set, or
            ' when the always-fetch flag is on. It never runs while the entity is being serialized
            ' or deserialized, or in design mode. In those cases the collection comes back exactly
            ' as it stands, possibly empty.
            If (((Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = False) _
                        Or (forceFetch = True) _
                        Or (Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = True)) _
                        AndAlso (Not Me.IsSerializing) _
                        AndAlso (Not Me.IsDeserializing) _
                        AndAlso (Not MyBase.InDesignMode)) Then
                ' Enlisting the collection puts its fetch in this entity's transaction, so the
                ' read sees rows the transaction has written. The check stops the collection from
                ' being added twice on repeated calls.
                If (MyBase.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(Me._paymentTypeCollectionViaEmployeeReceiptVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' Only the currency key is filtered here. The path from payment types to this
                ' currency runs through employee receipt vouchers and comes from
                ' GetRelationsForField. The alias names the currency side of that path and has to
                ' agree with the alias those relations give it.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
                ' Without forceFetch the collection is not cleared first. Entities already in it,
                ' including ones added in memory, stay, and fetched rows are merged in. With
                ' forceFetch it is emptied and holds only what the query returns.
                Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
                ' Passing Nothing keeps the factory the collection already has, so a factory set
                ' once stays in force for later fetches.
                If Not entityFactoryToUse Is Nothing Then
                    Me._paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Sort clauses and the item limit set through
                ' SetCollectionParametersPaymentTypeCollectionViaEmployeeReceiptVoucher take
                ' effect here.
                Me._paymentTypeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"))
                ' This restores the default, so later GetMulti calls made directly on the
                ' collection clear it as usual. If GetMulti throws, this reset and the flag below
                ' are skipped, and the next call fetches again.
                Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
                ' The flag is set only after the fetch returns, so a failed fetch is not treated
                ' as done.
                Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
            End If
            ' The same collection instance is returned every time, so callers holding it see the
            ' result of a later forced fetch.
            Return Me._paymentTypeCollectionViaEmployeeReceiptVoucher
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
        ''' when the property PaymentTypeCollectionViaEmployeeReceiptVoucher is requested or GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher is called.</summary>
        Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
            ' These values are only stored. They take effect at the next fetch and do not reload a
            ' collection already fetched, so call with forceFetch to see them. A limit of 0
            ' returns all rows. A limit of 10 with an ascending sort returns at most the first 10
            ' payment types in that order.
            Me._paymentTypeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub
        ''' <summary> Retrieves the related entities of type 'PaymentTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PaymentTypeCollectionViaEmployeePaymentVoucher</summary>
        Public Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' The collection's own factory is passed back in, which has the same effect as passing
            ' Nothing: the current factory is kept.
            Return GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(forceFetch, Me._paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entities of type 'PaymentTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PaymentTypeCollectionViaEmployeePaymentVoucher</summary>
        Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' The same rule applies as for the receipt-voucher list. It reloads only when not yet
            ' fetched, when forced, or when always-fetch is on, and never during serialization,
            ' deserialization or design mode.
            If (((Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = False) _
                        Or (forceFetch = True) _
                        Or (Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = True)) _
                        AndAlso (Not Me.IsSerializing) _
                        AndAlso (Not Me.IsDeserializing) _
                        AndAlso (Not MyBase.InDesignMode)) Then
                ' This keeps the fetch inside this entity's transaction and is skipped when the
                ' collection is already enlisted.
                If (MyBase.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(Me._paymentTypeCollectionViaEmployeePaymentVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' Here the path to payment types runs through employee payment vouchers. The alias
                ' must match the currency alias in those relations.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
                ' A non-forced fetch merges into what the collection already holds; a forced one
                ' empties it first.
                Me._paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    Me._paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                Me._paymentTypeCollectionViaEmployeePaymentVoucher.GetMulti(filter, Me.GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"))
                ' The reset lets direct GetMulti calls clear the collection again. It is skipped
                ' if GetMulti throws, and the fetched flag then stays False.
                Me._paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
                Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
            End If
            Return Me._paymentTypeCollectionViaEmployeePaymentVoucher
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
        ''' when the property PaymentTypeCollectionViaEmployeePaymentVoucher is requested or GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher is called.</summary>
        Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._paymentTypeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
            ' The values are stored only and are used at the next fetch; a limit of 0 means no
            ' limit.
            Me._paymentTypeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub
        ''' <summary> Retrieves the related entities of type 'PaymentTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PaymentTypeCollectionViaMiscellaneousRevenue</summary>
        Public Function GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' This passes the collection's current factory, so the factory never changes through
            ' this overload.
            Return GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(forceFetch, Me._paymentTypeCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entities of type 'PaymentTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PaymentTypeCollectionViaMiscellaneousRevenue</summary>
        Public Overridable Function GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' This reloads only when not yet fetched, when forced, or when always-fetch is on. It
            ' is blocked during serialization, deserialization and design mode.
            If (((Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = False) _
                        Or (forceFetch = True) _
                        Or (Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = True)) _
                        AndAlso (Not Me.IsSerializing) _
                        AndAlso (Not Me.IsDeserializing) _
                        AndAlso (Not MyBase.InDesignMode)) Then
                ' This enlists the collection once, so its read runs in the same transaction as
                ' this entity.
                If (MyBase.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaMiscellaneousRevenue.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(Me._paymentTypeCollectionViaMiscellaneousRevenue)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' The path runs through miscellaneous revenues; the alias ties the key comparison
                ' to the currency side of those relations.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
                ' Existing items survive unless forceFetch is set.
                Me._paymentTypeCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    Me._paymentTypeCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
                End If
                Me._paymentTypeCollectionViaMiscellaneousRevenue.GetMulti(filter, Me.GetRelationsForField("PaymentTypeCollectionViaMiscellaneousRevenue"))
                ' The reset is skipped if the fetch throws; the flag below then stays False and
                ' the next call retries.
                Me._paymentTypeCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
                Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = True
            End If
            Return Me._paymentTypeCollectionViaMiscellaneousRevenue
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaMiscellaneousRevenue'. These settings will be taken into account
        ''' when the property PaymentTypeCollectionViaMiscellaneousRevenue is requested or GetMultiPaymentTypeCollectionViaMiscellaneousRevenue is called.</summary>
        Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._paymentTypeCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
            ' This has no effect until the next fetch of this list. A limit of 0 returns
            ' everything.
            Me._paymentTypeCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub
        ''' <summary> Retrieves the related entities of type 'PaymentTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PaymentTypeCollectionViaMiscellaneousPayment</summary>
        Public Function GetMultiPaymentTypeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' This keeps the current factory of the collection.
            Return GetMultiPaymentTypeCollectionViaMiscellaneousPayment(forceFetch, Me._paymentTypeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entities of type 'PaymentTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PaymentTypeCollectionViaMiscellaneousPayment</summary>
        Public Overridable Function GetMultiPaymentTypeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' The fetch condition matches the other lists; no query runs during serialization,
            ' deserialization or design mode.
            If (((Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = False) _
                        Or (forceFetch = True) _
                        Or (Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = True)) _
                        AndAlso (Not Me.IsSerializing) _
                        AndAlso (Not Me.IsDeserializing) _
                        AndAlso (Not MyBase.InDesignMode)) Then
                ' This joins the entity's transaction once, on the first fetch made inside it.
                If (MyBase.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaMiscellaneousPayment.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(Me._paymentTypeCollectionViaMiscellaneousPayment)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' The path runs through miscellaneous payments; the alias must agree with the
                ' currency alias in those relations.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
                ' A forced fetch clears the list first; otherwise fetched rows are merged with the
                ' current contents.
                Me._paymentTypeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    Me._paymentTypeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
                End If
                Me._paymentTypeCollectionViaMiscellaneousPayment.GetMulti(filter, Me.GetRelationsForField("PaymentTypeCollectionViaMiscellaneousPayment"))
                ' After a successful fetch this goes back to clearing on direct GetMulti calls.
                Me._paymentTypeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
                Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = True
            End If
            Return Me._paymentTypeCollectionViaMiscellaneousPayment
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaMiscellaneousPayment'. These settings will be taken into account
        ''' when the property PaymentTypeCollectionViaMiscellaneousPayment is requested or GetMultiPaymentTypeCollectionViaMiscellaneousPayment is called.</summary>
        Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._paymentTypeCollectionViaMiscellaneousPayment.SortClauses = sortClauses
            ' This applies at the next fetch only, so pair it with forceFetch to reload; a limit
            ' of 0 means all rows.
            Me._paymentTypeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub
        ''' <summary> Retrieves the related entities of type 'PaymentTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PaymentTypeCollectionViaCustomerPaymentVoucher</summary>
        Public Function GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' This keeps the collection's own factory.
            Return GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(forceFetch, Me._paymentTypeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entities of type 'PaymentTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PaymentTypeCollectionViaCustomerPaymentVoucher</summary>
        Public Overridable Function GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' The list reloads when not yet fetched, when forced, or when always-fetch is on,
            ' outside serialization, deserialization and design mode.
            If (((Me._alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = False) _
                        Or (forceFetch = True) _
                        Or (Me._alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = True)) _
                        AndAlso (Not Me.IsSerializing) _
                        AndAlso (Not Me.IsDeserializing) _
                        AndAlso (Not MyBase.InDesignMode)) Then
                ' This enlists the collection once so the read shares this entity's transaction.
                If (MyBase.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(Me._paymentTypeCollectionViaCustomerPaymentVoucher)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' The path runs through customer payment vouchers, with the alias naming the
                ' currency in those relations.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
                ' Items already held are kept and merged unless the fetch is forced.
                Me._paymentTypeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    Me._paymentTypeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                Me._paymentTypeCollectionViaCustomerPaymentVoucher.GetMulti(filter, Me.GetRelationsForField("PaymentTypeCollectionViaCustomerPaymentVoucher"))
                ' The reset and the fetched flag are skipped if GetMulti throws.
                Me._paymentTypeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
                Me._alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = True
            End If
            Return Me._paymentTypeCollectionViaCustomerPaymentVoucher
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
        ''' when the property PaymentTypeCollectionViaCustomerPaymentVoucher is requested or GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher is called.</summary>
        Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._paymentTypeCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
            ' The values are read at the next fetch; a limit of 0 returns all payment types.
            Me._paymentTypeCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub
        ''' <summary> Retrieves the related entities of type 'PaymentTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PaymentTypeCollectionViaEmployeeSalaryDetail</summary>
        Public Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' This keeps the current factory.
            Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(forceFetch, Me._paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entities of type 'PaymentTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PaymentTypeCollectionViaEmployeeSalaryDetail</summary>
        Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
            ' The same reload rule applies, with no query during serialization, deserialization or
            ' design mode.
            If (((Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = False) _
                        Or (forceFetch = True) _
                        Or (Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = True)) _
                        AndAlso (Not Me.IsSerializing) _
                        AndAlso (Not Me.IsDeserializing) _
                        AndAlso (Not MyBase.InDesignMode)) Then
                ' This enlists the collection once in this entity's transaction.
                If (MyBase.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(Me._paymentTypeCollectionViaEmployeeSalaryDetail)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' The path runs through employee salary details; the alias must match the currency
                ' alias in those relations.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
                ' A non-forced fetch keeps current items and merges new rows.
                Me._paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    Me._paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                Me._paymentTypeCollectionViaEmployeeSalaryDetail.GetMulti(filter, Me.GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"))
                ' After this the collection clears again on direct GetMulti calls.
                Me._paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
                Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
            End If
            Return Me._paymentTypeCollectionViaEmployeeSalaryDetail
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
        ''' when the property PaymentTypeCollectionViaEmployeeSalaryDetail is requested or GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail is called.</summary>
        Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._paymentTypeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
            ' This takes effect at the next fetch only; a limit of 0 means unlimited.
            Me._paymentTypeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub
        ''' <summary> Retrieves the related entities of type 'PurchaseEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PurchaseCollectionViaPurchaseCost</summary>
        Public Function GetMultiPurchaseCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
            ' This keeps the purchase collection's current factory.
            Return GetMultiPurchaseCollectionViaPurchaseCost(forceFetch, Me._purchaseCollectionViaPurchaseCost.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entities of type 'PurchaseEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PurchaseCollectionViaPurchaseCost</summary>
        Public Overridable Function GetMultiPurchaseCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
            ' Purchases are fetched under the same rule as the payment-type lists.
            If (((Me._alreadyFetchedPurchaseCollectionViaPurchaseCost = False) _
                        Or (forceFetch = True) _
                        Or (Me._alwaysFetchPurchaseCollectionViaPurchaseCost = True)) _
                        AndAlso (Not Me.IsSerializing) _
                        AndAlso (Not Me.IsDeserializing) _
                        AndAlso (Not MyBase.InDesignMode)) Then
                ' This enlists the purchase collection once in this entity's transaction.
                If (MyBase.ParticipatesInTransaction AndAlso Not Me._purchaseCollectionViaPurchaseCost.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(Me._purchaseCollectionViaPurchaseCost)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' Purchases are reached through purchase costs; the alias must agree with the
                ' currency alias in those relations.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
                ' Unless forced, fetched purchases are merged with those already held.
                Me._purchaseCollectionViaPurchaseCost.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    Me._purchaseCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
                End If
                Me._purchaseCollectionViaPurchaseCost.GetMulti(filter, Me.GetRelationsForField("PurchaseCollectionViaPurchaseCost"))
                ' The reset is skipped if the fetch throws, and a later call then retries.
                Me._purchaseCollectionViaPurchaseCost.SuppressClearInGetMulti = False
                Me._alreadyFetchedPurchaseCollectionViaPurchaseCost = True
            End If
            Return Me._purchaseCollectionViaPurchaseCost
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'PurchaseCollectionViaPurchaseCost'. These settings will be taken into account
        ''' when the property PurchaseCollectionViaPurchaseCost is requested or GetMultiPurchaseCollectionViaPurchaseCost is called.</summary>
        Public Overridable Sub SetCollectionParametersPurchaseCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._purchaseCollectionViaPurchaseCost.SortClauses = sortClauses
            ' This is used at the next purchase fetch; a limit of 0 returns all purchases.
            Me._purchaseCollectionViaPurchaseCost.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub
        ''' <summary> Retrieves the related entities of type 'PurchaseCostTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PurchaseCostTypeCollectionViaPurchaseCost</summary>
        Public Function GetMultiPurchaseCostTypeCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection
            ' This keeps the current factory.
            Return GetMultiPurchaseCostTypeCollectionViaPurchaseCost(forceFetch, Me._purchaseCostTypeCollectionViaPurchaseCost.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entities of type 'PurchaseCostTypeEntity' using a relation of type '1:n'. e.g.: CustomerEntity.PurchaseCostTypeCollectionViaPurchaseCost</summary>
        Public Overridable Function GetMultiPurchaseCostTypeCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection
            ' Purchase cost types reload only when not yet fetched, when forced, or when
            ' always-fetch is on.
            If (((Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = False) _
                        Or (forceFetch = True) _
                        Or (Me._alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost = True)) _
                        AndAlso (Not Me.IsSerializing) _
                        AndAlso (Not Me.IsDeserializing) _
                        AndAlso (Not MyBase.InDesignMode)) Then
                ' This enlists the collection once in this entity's transaction.
                If (MyBase.ParticipatesInTransaction AndAlso Not Me._purchaseCostTypeCollectionViaPurchaseCost.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(Me._purchaseCostTypeCollectionViaPurchaseCost)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' This uses the same purchase-cost path as the purchase list but a separate
                ' collection and fetched flag, so each list loads on its own.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
                ' Current items stay unless the fetch is forced.
                Me._purchaseCostTypeCollectionViaPurchaseCost.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    Me._purchaseCostTypeCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
                End If
                Me._purchaseCostTypeCollectionViaPurchaseCost.GetMulti(filter, Me.GetRelationsForField("PurchaseCostTypeCollectionViaPurchaseCost"))
                ' This restores clearing for direct GetMulti calls.
                Me._purchaseCostTypeCollectionViaPurchaseCost.SuppressClearInGetMulti = False
                Me._alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = True
            End If
            Return Me._purchaseCostTypeCollectionViaPurchaseCost
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'PurchaseCostTypeCollectionViaPurchaseCost'. These settings will be taken into account
        ''' when the property PurchaseCostTypeCollectionViaPurchaseCost is requested or GetMultiPurchaseCostTypeCollectionViaPurchaseCost is called.</summary>
        Public Overridable Sub SetCollectionParametersPurchaseCostTypeCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._purchaseCostTypeCollectionViaPurchaseCost.SortClauses = sortClauses
            ' This applies at the next fetch; a limit of 0 means all rows.
            Me._purchaseCostTypeCollectionViaPurchaseCost.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub
        ''' <summary> Retrieves the related entities of type 'VendorEntity' using a relation of type '1:n'. e.g.: CustomerEntity.VendorCollectionViaAssetPurchase</summary>
        Public Function GetMultiVendorCollectionViaAssetPurchase(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
            ' This keeps the vendor collection's current factory.
            Return GetMultiVendorCollectionViaAssetPurchase(forceFetch, Me._vendorCollectionViaAssetPurchase.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entities of type 'VendorEntity' using a relation of type '1:n'. e.g.: CustomerEntity.VendorCollectionViaAssetPurchase</summary>
        Public Overridable Function GetMultiVendorCollectionViaAssetPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
            ' Vendors reload under the same rule, never during serialization, deserialization or
            ' design mode.
            If (((Me._alreadyFetchedVendorCollectionViaAssetPurchase = False) _
                        Or (forceFetch = True) _
                        Or (Me._alwaysFetchVendorCollectionViaAssetPurchase = True)) _
                        AndAlso (Not Me.IsSerializing) _
                        AndAlso (Not Me.IsDeserializing) _
                        AndAlso (Not MyBase.InDesignMode)) Then
                ' This enlists the vendor collection once in this entity's transaction.
                If (MyBase.ParticipatesInTransaction AndAlso Not Me._vendorCollectionViaAssetPurchase.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(Me._vendorCollectionViaAssetPurchase)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' Vendors are reached through asset purchases, and the alias names the currency in
                ' those relations.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
                ' A forced fetch starts from an empty list; otherwise rows are merged.
                Me._vendorCollectionViaAssetPurchase.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    Me._vendorCollectionViaAssetPurchase.EntityFactoryToUse = entityFactoryToUse
                End If
                Me._vendorCollectionViaAssetPurchase.GetMulti(filter, Me.GetRelationsForField("VendorCollectionViaAssetPurchase"))
                ' The reset is skipped, and the fetched flag stays False, if GetMulti throws.
                Me._vendorCollectionViaAssetPurchase.SuppressClearInGetMulti = False
                Me._alreadyFetchedVendorCollectionViaAssetPurchase = True
            End If
            Return Me._vendorCollectionViaAssetPurchase
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'VendorCollectionViaAssetPurchase'. These settings will be taken into account
        ''' when the property VendorCollectionViaAssetPurchase is requested or GetMultiVendorCollectionViaAssetPurchase is called.</summary>
        Public Overridable Sub SetCollectionParametersVendorCollectionViaAssetPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._vendorCollectionViaAssetPurchase.SortClauses = sortClauses
            ' This is read at the next fetch only; a limit of 0 returns all vendors.
            Me._vendorCollectionViaAssetPurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub
        ''' <summary> Retrieves the related entities of type 'VendorEntity' using a relation of type '1:n'. e.g.: CustomerEntity.VendorCollectionViaPurchase</summary>
        Public Function GetMultiVendorCollectionViaPurchase(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
            ' This keeps the current factory.
            Return GetMultiVendorCollectionViaPurchase(forceFetch, Me._vendorCollectionViaPurchase.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves the related entities of type 'VendorEntity' using a relation of type '1:n'. e.g.: CustomerEntity.VendorCollectionViaPurchase</summary>
        Public Overridable Function GetMultiVendorCollectionViaPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
            ' This list is separate from the asset-purchase vendor list: its own collection and
            ' flag, reached through purchases.
            If (((Me._alreadyFetchedVendorCollectionViaPurchase = False) _
                        Or (forceFetch = True) _
                        Or (Me._alwaysFetchVendorCollectionViaPurchase = True)) _
                        AndAlso (Not Me.IsSerializing) _
                        AndAlso (Not Me.IsDeserializing) _
                        AndAlso (Not MyBase.InDesignMode)) Then
                ' This enlists the collection once in this entity's transaction.
                If (MyBase.ParticipatesInTransaction AndAlso Not Me._vendorCollectionViaPurchase.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(Me._vendorCollectionViaPurchase)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression
                ' The alias must match the currency alias in the purchase relations.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
                ' Items already held survive unless the fetch is forced.
                Me._vendorCollectionViaPurchase.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    Me._vendorCollectionViaPurchase.EntityFactoryToUse = entityFactoryToUse
                End If
                Me._vendorCollectionViaPurchase.GetMulti(filter, Me.GetRelationsForField("VendorCollectionViaPurchase"))
                ' This returns the collection to clearing on direct GetMulti calls.
                Me._vendorCollectionViaPurchase.SuppressClearInGetMulti = False
                Me._alreadyFetchedVendorCollectionViaPurchase = True
            End If
            Return Me._vendorCollectionViaPurchase
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'VendorCollectionViaPurchase'. These settings will be taken into account
        ''' when the property VendorCollectionViaPurchase is requested or GetMultiVendorCollectionViaPurchase is called.</summary>
        Public Overridable Sub SetCollectionParametersVendorCollectionViaPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._vendorCollectionViaPurchase.SortClauses = sortClauses
            ' This takes effect at the next fetch; a limit of 0 means no limit.
            Me._vendorCollectionViaPurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub
        ''' <summary> Retrieves the related entities of type 'VendorEntity' using a relation of type '1:n'. e.g.: CustomerEntity.VendorCollectionViaServicePurchase</summary>
        Public Function GetMultiVendorCollectionViaServicePurchase(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
            ' The service-purchase vendor list's own factory is passed back, so the factory is
            ' left unchanged.
            Return GetMultiVendorCollectionViaServicePurchase(forceFetch, Me._vendorCollectionViaServicePurchase.EntityFactoryToUse)
        End Function

    End Class
End Namespace
