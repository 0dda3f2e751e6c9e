Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses

	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase


#Region "Class Property Declarations"
		''' <summary>Returns a new or stored related EmployeeSalaryDetailCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="EmployeeSalaryDetailCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related EmployeeSalaryDetailCollection.</returns>
		Public Overridable Function GetMultiEmployeeSalaryDetail(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection
			' Loads only when nothing was loaded yet, when the caller forces it, or when the
			' always-fetch flag is on. While the entity is being serialized or deserialized, or
			' runs in a designer, no query is made and the stored collection is returned as it is,
			' possibly empty.
			If( Not _alreadyFetchedEmployeeSalaryDetail Or forceFetch Or _alwaysFetchEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlists the collection in this entity's transaction so the read sees uncommitted
				' work in that transaction. The check keeps the collection from being added twice
				' on repeated calls.
				If Me.ParticipatesInTransaction AndAlso Not _employeeSalaryDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_employeeSalaryDetail)
				End If
				' With forceFetch False, fetched rows are merged into the current contents and
				' pending changes are kept. With forceFetch True, the collection is cleared first
				' and any unsaved changes in it are lost.
				_employeeSalaryDetail.SuppressClearInGetMulti=not forceFetch
				' A Nothing factory leaves the collection's current factory in place.
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The position of Me selects which many-to-one relation limits the result to rows
				' for this payment type. The Nothing arguments leave the other relations
				' unrestricted. Filter, when given, narrows the result further. Moving Me to
				' another position would filter on a different relation.
				_employeeSalaryDetail.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Filter)
				' Restored right away so later direct GetMulti calls on this collection clear it
				' as usual. If the fetch throws, this line and the flag below are skipped, so the
				' next call tries the fetch again.
				_employeeSalaryDetail.SuppressClearInGetMulti=False
				' Set only after a completed fetch. From here on, calls without forceFetch return
				' the stored collection.
				_alreadyFetchedEmployeeSalaryDetail = True
			End If
			' The same instance is returned on every call, so callers share one collection and see
			' each other's changes.
			Return _employeeSalaryDetail
		End Function

        ''' <summary>
        ''' Only stores settings for the next fetch; it does not query or reset the already-fetched
        ''' flag. After a first load, pass forceFetch True to apply new sort clauses or a new limit.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersEmployeeSalaryDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
            _employeeSalaryDetail.SortClauses=sortClauses
            _employeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

		''' <summary>Returns a new or stored related MiscellaneousPaymentCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="MiscellaneousPaymentCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <returns>a filled related MiscellaneousPaymentCollection.</returns>
		''' <remarks>Calls the overload with filter set to null</remarks>
		Public Function GetMultiMiscellaneousPayment(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
			' Passes the collection's own current factory, so the factory assignment in the full
			' overload changes nothing.
			Return GetMultiMiscellaneousPayment(forceFetch, _miscellaneousPayment.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related MiscellaneousPaymentCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="MiscellaneousPaymentCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <returns>a filled related MiscellaneousPaymentCollection.</returns>
		Public Function GetMultiMiscellaneousPayment(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
			' A Nothing filter restricts the rows only by this payment type.
			Return GetMultiMiscellaneousPayment(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related MiscellaneousPaymentCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="MiscellaneousPaymentCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related MiscellaneousPaymentCollection.</returns>
		Public Function GetMultiMiscellaneousPayment(forceFetch As Boolean, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
			' Keeps the collection's current factory and applies only the extra filter.
			Return GetMultiMiscellaneousPayment(forceFetch, _miscellaneousPayment.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Returns a new or stored related MiscellaneousPaymentCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="MiscellaneousPaymentCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related MiscellaneousPaymentCollection.</returns>
		Public Overridable Function GetMultiMiscellaneousPayment(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
			' Same load rule as the salary detail fetch: reload only if not yet loaded, forced, or
			' always-fetch; never during serialization or design mode.
			If( Not _alreadyFetchedMiscellaneousPayment Or forceFetch Or _alwaysFetchMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _miscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(_miscellaneousPayment)
				End If
				' Not forced means fetched rows merge into the current contents; forced means the
				' collection is cleared first.
				_miscellaneousPayment.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_miscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is in the sixth of seven related-entity positions here. That position is the
				' relation that ties a sundry payment to its payment type.
				_miscellaneousPayment.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Me, Filter)
				_miscellaneousPayment.SuppressClearInGetMulti=False
				_alreadyFetchedMiscellaneousPayment = True
			End If
			Return _miscellaneousPayment
		End Function

        ''' <summary>
        ''' Takes effect at the next fetch only; use forceFetch True after the first load.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersMiscellaneousPayment(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
            _miscellaneousPayment.SortClauses=sortClauses
            _miscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

		''' <summary>Returns a new or stored related MiscellaneousRevenueCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="MiscellaneousRevenueCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <returns>a filled related MiscellaneousRevenueCollection.</returns>
		''' <remarks>Calls the overload with filter set to null</remarks>
		Public Function GetMultiMiscellaneousRevenue(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
			' Reuses the collection's current factory and no extra filter.
			Return GetMultiMiscellaneousRevenue(forceFetch, _miscellaneousRevenue.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related MiscellaneousRevenueCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="MiscellaneousRevenueCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <returns>a filled related MiscellaneousRevenueCollection.</returns>
		Public Function GetMultiMiscellaneousRevenue(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
			Return GetMultiMiscellaneousRevenue(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related MiscellaneousRevenueCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="MiscellaneousRevenueCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related MiscellaneousRevenueCollection.</returns>
		Public Function GetMultiMiscellaneousRevenue(forceFetch As Boolean, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
			Return GetMultiMiscellaneousRevenue(forceFetch, _miscellaneousRevenue.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Returns a new or stored related MiscellaneousRevenueCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="MiscellaneousRevenueCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related MiscellaneousRevenueCollection.</returns>
		Public Overridable Function GetMultiMiscellaneousRevenue(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
			' Skips the query during serialization, deserialization and design mode, returning
			' what is stored.
			If( Not _alreadyFetchedMiscellaneousRevenue Or forceFetch Or _alwaysFetchMiscellaneousRevenue) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _miscellaneousRevenue.ParticipatesInTransaction Then
					Me.Transaction.Add(_miscellaneousRevenue)
				End If
				_miscellaneousRevenue.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_miscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is in the fifth of six related-entity positions, the relation from a sundry
				' revenue to its payment type.
				_miscellaneousRevenue.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Me, Filter)
				_miscellaneousRevenue.SuppressClearInGetMulti=False
				_alreadyFetchedMiscellaneousRevenue = True
			End If
			Return _miscellaneousRevenue
		End Function

        Public Overridable Sub SetCollectionParametersMiscellaneousRevenue(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
            _miscellaneousRevenue.SortClauses=sortClauses
            _miscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

		''' <summary>Returns a new or stored related PospaymentDetailCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="PospaymentDetailCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <returns>a filled related PospaymentDetailCollection.</returns>
		''' <remarks>Calls the overload with filter set to null</remarks>
		Public Function GetMultiPospaymentDetail(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection
			' Reuses the collection's current factory and no extra filter.
			Return GetMultiPospaymentDetail(forceFetch, _pospaymentDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related PospaymentDetailCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="PospaymentDetailCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <returns>a filled related PospaymentDetailCollection.</returns>
		Public Function GetMultiPospaymentDetail(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection
			Return GetMultiPospaymentDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related PospaymentDetailCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="PospaymentDetailCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related PospaymentDetailCollection.</returns>
		Public Function GetMultiPospaymentDetail(forceFetch As Boolean, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection
			Return GetMultiPospaymentDetail(forceFetch, _pospaymentDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Returns a new or stored related PospaymentDetailCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="PospaymentDetailCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related PospaymentDetailCollection.</returns>
		Public Overridable Function GetMultiPospaymentDetail(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PospaymentDetailCollection
			' Loads only when not yet loaded, forced, or always-fetch is set.
			If( Not _alreadyFetchedPospaymentDetail Or forceFetch Or _alwaysFetchPospaymentDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _pospaymentDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_pospaymentDetail)
				End If
				_pospaymentDetail.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_pospaymentDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is in the first of two related-entity positions here. Swapping it with the
				' Nothing would filter on the other relation.
				_pospaymentDetail.GetMultiManyToOne(Me, Nothing, Filter)
				_pospaymentDetail.SuppressClearInGetMulti=False
				_alreadyFetchedPospaymentDetail = True
			End If
			Return _pospaymentDetail
		End Function

        Public Overridable Sub SetCollectionParametersPospaymentDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
            _pospaymentDetail.SortClauses=sortClauses
            _pospaymentDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

		''' <summary>Returns a new or stored related VendorPaymentVoucherCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="VendorPaymentVoucherCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <returns>a filled related VendorPaymentVoucherCollection.</returns>
		''' <remarks>Calls the overload with filter set to null</remarks>
		Public Function GetMultiVendorPaymentVoucher(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			' Reuses the collection's current factory and no extra filter.
			Return GetMultiVendorPaymentVoucher(forceFetch, _vendorPaymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related VendorPaymentVoucherCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="VendorPaymentVoucherCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <returns>a filled related VendorPaymentVoucherCollection.</returns>
		Public Function GetMultiVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related VendorPaymentVoucherCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="VendorPaymentVoucherCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related VendorPaymentVoucherCollection.</returns>
		Public Function GetMultiVendorPaymentVoucher(forceFetch As Boolean, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, _vendorPaymentVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Returns a new or stored related VendorPaymentVoucherCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="VendorPaymentVoucherCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related VendorPaymentVoucherCollection.</returns>
		Public Overridable Function GetMultiVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			If( Not _alreadyFetchedVendorPaymentVoucher Or forceFetch Or _alwaysFetchVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _vendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_vendorPaymentVoucher)
				End If
				_vendorPaymentVoucher.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_vendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is in the fifth of six related-entity positions, the relation from a vendor
				' payment voucher to its payment type.
				_vendorPaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Me, Nothing, Filter)
				_vendorPaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedVendorPaymentVoucher = True
			End If
			Return _vendorPaymentVoucher
		End Function

        Public Overridable Sub SetCollectionParametersVendorPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
            _vendorPaymentVoucher.SortClauses=sortClauses
            _vendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

		''' <summary>Returns a new or stored related VendorReceiptVoucherCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="VendorReceiptVoucherCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <returns>a filled related VendorReceiptVoucherCollection.</returns>
		''' <remarks>Calls the overload with filter set to null</remarks>
		Public Function GetMultiVendorReceiptVoucher(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, _vendorReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related VendorReceiptVoucherCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="VendorReceiptVoucherCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <returns>a filled related VendorReceiptVoucherCollection.</returns>
		Public Function GetMultiVendorReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related VendorReceiptVoucherCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="VendorReceiptVoucherCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related VendorReceiptVoucherCollection.</returns>
		Public Function GetMultiVendorReceiptVoucher(forceFetch As Boolean, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, _vendorReceiptVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Returns a new or stored related VendorReceiptVoucherCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="VendorReceiptVoucherCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related VendorReceiptVoucherCollection.</returns>
		Public Overridable Function GetMultiVendorReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			If( Not _alreadyFetchedVendorReceiptVoucher Or forceFetch Or _alwaysFetchVendorReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _vendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_vendorReceiptVoucher)
				End If
				_vendorReceiptVoucher.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_vendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is in the fourth of five related-entity positions, the relation from a vendor
				' receipt voucher to its payment type.
				_vendorReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Filter)
				_vendorReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedVendorReceiptVoucher = True
			End If
			Return _vendorReceiptVoucher
		End Function

        Public Overridable Sub SetCollectionParametersVendorReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
            _vendorReceiptVoucher.SortClauses=sortClauses
            _vendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

		''' <summary>Returns a new or stored related WithdrawalCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="WithdrawalCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <returns>a filled related WithdrawalCollection.</returns>
		''' <remarks>Calls the overload with filter set to null</remarks>
		Public Function GetMultiWithdrawal(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
			Return GetMultiWithdrawal(forceFetch, _withdrawal.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related WithdrawalCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="WithdrawalCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <returns>a filled related WithdrawalCollection.</returns>
		Public Function GetMultiWithdrawal(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
			Return GetMultiWithdrawal(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Returns a new or stored related WithdrawalCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="WithdrawalCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related WithdrawalCollection.</returns>
		Public Function GetMultiWithdrawal(forceFetch As Boolean, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
			Return GetMultiWithdrawal(forceFetch, _withdrawal.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Returns a new or stored related WithdrawalCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="WithdrawalCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>a filled related WithdrawalCollection.</returns>
		Public Overridable Function GetMultiWithdrawal(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
			If( Not _alreadyFetchedWithdrawal Or forceFetch Or _alwaysFetchWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _withdrawal.ParticipatesInTransaction Then
					Me.Transaction.Add(_withdrawal)
				End If
				_withdrawal.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_withdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is in the fifth of five related-entity positions, the relation from a
				' withdrawal to its payment type.
				_withdrawal.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Me, Filter)
				_withdrawal.SuppressClearInGetMulti=False
				_alreadyFetchedWithdrawal = True
			End If
			Return _withdrawal
		End Function

        Public Overridable Sub SetCollectionParametersWithdrawal(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
            _withdrawal.SortClauses=sortClauses
            _withdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

		''' <summary>Returns a new or stored related AccountChequeCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="AccountChequeCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <returns>a filled related AccountChequeCollection.</returns>
        Public Function GetMultiAccountChequeCollectionViaWithdrawal(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
            ' Passes the collection's current factory. These cheque lookups take no caller filter;
            ' the only restriction is the payment type id built inside.
            Return GetMultiAccountChequeCollectionViaWithdrawal(forceFetch, _accountChequeCollectionViaWithdrawal.EntityFactoryToUse)
        End Function

		''' <summary>Returns a new or stored related AccountChequeCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="AccountChequeCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <returns>a filled related AccountChequeCollection.</returns>
        Overridable Function GetMultiAccountChequeCollectionViaWithdrawal(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
            ' Same load rule as the direct collections: reload only if not yet loaded, forced, or
            ' always-fetch, and never during serialization or design mode.
            If (Not _alreadyFetchedAccountChequeCollectionViaWithdrawal Or forceFetch Or _alwaysFetchAccountChequeCollectionViaWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaWithdrawal.ParticipatesInTransaction Then
                    Me.Transaction.Add(_accountChequeCollectionViaWithdrawal)
                End If
                ' The filter is built fresh on every fetch, so it always uses this entity's
                ' current IntPaymentTypeId.
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias "PaymentTypeEntity__" must match the alias the relations for
                ' "AccountChequeCollectionViaWithdrawal" give the payment type table. Otherwise
                ' the predicate refers to a table that is not in the query. DirectCast boxes the
                ' id as the predicate's Object value.
                filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, DirectCast(Me.IntPaymentTypeId, Object), "PaymentTypeEntity__"))
                _accountChequeCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _accountChequeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The string passed to GetRelationsForField must match the relation set's name
                ' exactly. The returned relations join cheques through withdrawals to the aliased
                ' payment type table.
                _accountChequeCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaWithdrawal"))
                ' Restored so later direct GetMulti calls on this collection clear it as usual.
                _accountChequeCollectionViaWithdrawal.SuppressClearInGetMulti = False
                _alreadyFetchedAccountChequeCollectionViaWithdrawal = True
            End If
            Return _accountChequeCollectionViaWithdrawal
        End Function

        ''' <summary>
        ''' Only stores settings; they apply at the next fetch, which after a first load needs
        ''' forceFetch True.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaWithdrawal(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
            _accountChequeCollectionViaWithdrawal.SortClauses = sortClauses
            _accountChequeCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

		''' <summary>Returns a new or stored related AccountChequeCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="AccountChequeCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <returns>a filled related AccountChequeCollection.</returns>
        Public Function GetMultiAccountChequeCollectionViaVendorPaymentVoucher(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
            ' Passes the collection's current factory; the only restriction is this payment type's
            ' id.
            Return GetMultiAccountChequeCollectionViaVendorPaymentVoucher(forceFetch, _accountChequeCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
        End Function

		''' <summary>Returns a new or stored related AccountChequeCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="AccountChequeCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <returns>a filled related AccountChequeCollection.</returns>
        Overridable Function GetMultiAccountChequeCollectionViaVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
            If (Not _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
                    Me.Transaction.Add(_accountChequeCollectionViaVendorPaymentVoucher)
                End If
                ' A new predicate on each call, so a changed IntPaymentTypeId is picked up on the
                ' next forced or first fetch.
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias must match the one used by the
                ' "AccountChequeCollectionViaVendorPaymentVoucher" relations for the payment type
                ' table.
                filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, DirectCast(Me.IntPaymentTypeId, Object), "PaymentTypeEntity__"))
                _accountChequeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _accountChequeCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The relations join cheques through vendor payment vouchers to the aliased
                ' payment type.
                _accountChequeCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaVendorPaymentVoucher"))
                _accountChequeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
                _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = True
            End If
            Return _accountChequeCollectionViaVendorPaymentVoucher
        End Function

        ''' <summary>
        ''' Stores sort and limit for the next fetch without querying.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaVendorPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
            _accountChequeCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
            _accountChequeCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

		''' <summary>Returns a new or stored related AccountChequeCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="AccountChequeCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <returns>a filled related AccountChequeCollection.</returns>
        Public Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
            ' Passes the collection's current factory; the only restriction is this payment type's
            ' id.
            Return GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(forceFetch, _accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
        End Function

		''' <summary>Returns a new or stored related AccountChequeCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="AccountChequeCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the related entities. If null, the appropriate Factory will be obtained automatically.</param>
		''' <returns>a filled related AccountChequeCollection.</returns>
        Overridable Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
            If (Not _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
                    Me.Transaction.Add(_accountChequeCollectionViaEmployeePaymentVoucher)
                End If
                ' Rebuilt each call so the current IntPaymentTypeId is used.
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias must match the one used by the
                ' "AccountChequeCollectionViaEmployeePaymentVoucher" relations for the payment
                ' type table.
                filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, DirectCast(Me.IntPaymentTypeId, Object), "PaymentTypeEntity__"))
                _accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    _accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The relations join cheques through employee payment vouchers to the aliased
                ' payment type.
                _accountChequeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"))
                _accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
                _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
            End If
            Return _accountChequeCollectionViaEmployeePaymentVoucher
        End Function

        ''' <summary>
        ''' Stores sort and limit for the next fetch without querying.
        ''' </summary>
        Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeePaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
            _accountChequeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
            _accountChequeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

		''' <summary>Returns a new or stored related AccountChequeCollection object. If the related Entity collection has to be filled or has to be refetched, a fetch is done using the <see cref="AccountChequeCollection.GetMulti">GetMulti</see> method.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently stored related Entity collection, otherwise it won't</param>
		''' <returns>a filled related AccountChequeCollection.</returns>
        Public Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
            ' Passes the collection's current factory, so the two-argument overload keeps the
            ' factory it already has.
            Return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(forceFetch, _accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function

#End Region


	End Class
End Namespace
