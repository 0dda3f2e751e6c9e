Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

#Region "Collection Property Implementation"
		''' <summary> Gets (lazily loads) the related collection of type 'EmployeeAdditionType'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiEmployeeAdditionType(forceFetch As Boolean, _
                                                     filter As IPredicateExpression) As CollectionClasses.EmployeeAdditionTypeCollection
			' Passing the collection's own factory leaves it unchanged. The full overload always
			' receives a factory from this path.
			Return GetMultiEmployeeAdditionType(forceFetch, _employeeAdditionType.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'EmployeeAdditionType'. If forceFetch is true, it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage. Filter can be used to filter the elements to retrieve.</summary>
		Public Overridable Function GetMultiEmployeeAdditionType(forceFetch as Boolean, _
                                                                 entityFactoryToUse as IEntityFactory, _
                                                                 filter as IPredicateExpression) As CollectionClasses.EmployeeAdditionTypeCollection
			' A fetch runs only when the collection was never loaded for this account, when
			' forceFetch is True, or when the always-fetch flag is set. Otherwise the cached
			' collection is returned as is, and the filter and factory arguments are ignored, so a
			' second call with a different filter and forceFetch False returns the first call's
			' rows. While the entity is being serialized, deserialized or used in a designer no
			' query is issued, and the collection comes back in whatever state it holds.
			If ( not _alreadyFetchedEmployeeAdditionType OrElse forceFetch OrElse _alwaysFetchEmployeeAdditionType) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not InDesignMode Then
				' Enlist the collection in this entity's transaction before fetching so the query
				' runs inside that transaction. The ParticipatesInTransaction check keeps the same
				' collection from being added twice on repeated calls.
				If MyBase.ParticipatesInTransaction AndAlso not _employeeAdditionType.ParticipatesInTransaction Then
					Transaction.Add(DirectCast(_employeeAdditionType, ITransactionalElement))
				End If
				' With forceFetch False the collection is not cleared first, so the fetched rows
				' are added to what it already holds, including unsaved changes. With forceFetch
				' True it is cleared and refilled from the database.
				_employeeAdditionType.SuppressClearInGetMulti=not forceFetch
				' Nothing keeps the factory the collection already has. A factory passed here
				' stays set on the collection for every later fetch, not only this one.
				If entityFactoryToUse IsNot Nothing Then
					_employeeAdditionType.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me limits the rows to those related to this account, and a filter that is not
				' Nothing is applied on top of that.
				_employeeAdditionType.GetMultiManyToOne(Me,  filter)
				' Reset right after the fetch so that later GetMulti calls made directly on this
				' shared collection clear it as usual. It must stay after GetMultiManyToOne, not
				' before it.
				_employeeAdditionType.SuppressClearInGetMulti=false
				' Set only after the fetch returns, so if GetMultiManyToOne throws the flag stays
				' False and the next call tries again.
				_alreadyFetchedEmployeeAdditionType = True
			End If
			' The same collection instance is returned on every call, so changes one caller makes
			' to it are seen by every other caller of this entity.
			Return _employeeAdditionType
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeeAdditionType'. These settings will be taken into account
		''' when the property EmployeeAdditionType is requested or GetMultiEmployeeAdditionType is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeAdditionType(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression)
			' These settings are stored on the collection and apply only to the next fetch. They
			' neither fetch nor re-sort what is already loaded. For example,
			' SetCollectionParametersEmployeeAdditionType(50, sort) followed by
			' GetMultiEmployeeAdditionType(True, filter) loads at most 50 rows in that order. A
			' later call with forceFetch False returns those same rows unless always-fetch is set.
			_employeeAdditionType.SortClauses=sortClauses
			_employeeAdditionType.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets (lazily loads) the related collection of type 'EmployeeDeductionType'.</summary>
		Public Function GetMultiEmployeeDeductionType(forceFetch as Boolean) As CollectionClasses.EmployeeDeductionTypeCollection
			' A Nothing filter loads every EmployeeDeductionType row related to this account,
			' subject only to the cap and sort set through
			' SetCollectionParametersEmployeeDeductionType.
			Return GetMultiEmployeeDeductionType(forceFetch, _employeeDeductionType.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'EmployeeDeductionType'.</summary>
		Public Function GetMultiEmployeeDeductionType(forceFetch as Boolean, entityFactoryToUse as IEntityFactory) As CollectionClasses.EmployeeDeductionTypeCollection
			' A Nothing factory passed here leaves the collection's current factory in place,
			' because the full overload only assigns non-Nothing factories.
			Return GetMultiEmployeeDeductionType(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'EmployeeDeductionType'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiEmployeeDeductionType(forceFetch as Boolean, filter as IPredicateExpression) As CollectionClasses.EmployeeDeductionTypeCollection
			Return GetMultiEmployeeDeductionType(forceFetch, _employeeDeductionType.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'EmployeeDeductionType'. If forceFetch is true, it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage. Filter can be used to filter the elements to retrieve.</summary>
		Public Overridable Function GetMultiEmployeeDeductionType(forceFetch as Boolean, entityFactoryToUse as IEntityFactory, filter as IPredicateExpression) As CollectionClasses.EmployeeDeductionTypeCollection
			' The same fetch rules apply as for EmployeeAdditionType. The cached collection is
			' returned unless it was never loaded, forceFetch is True or always-fetch is set, and
			' nothing is fetched during serialization, deserialization or design mode.
			If ( not _alreadyFetchedEmployeeDeductionType OrElse forceFetch OrElse _alwaysFetchEmployeeDeductionType) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso not _employeeDeductionType.ParticipatesInTransaction Then
					Transaction.Add(DirectCast(_employeeDeductionType, ITransactionalElement))
				End If
				' forceFetch False keeps the current contents and appends the fetched rows.
				' forceFetch True clears them first.
				_employeeDeductionType.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeDeductionType.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeDeductionType.GetMultiManyToOne(Me,  filter)
				' Reset after the fetch so direct GetMulti calls on this collection clear it as
				' normal.
				_employeeDeductionType.SuppressClearInGetMulti=false
				_alreadyFetchedEmployeeDeductionType = True
			End If
			Return _employeeDeductionType
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeeDeductionType'. These settings will be taken into account
		''' when the property EmployeeDeductionType is requested or GetMultiEmployeeDeductionType is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeDeductionType(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression)
			' Applies only to the next fetch of this collection. Rows already loaded are not
			' trimmed or re-sorted.
			_employeeDeductionType.SortClauses=sortClauses
			_employeeDeductionType.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets (lazily loads) the related collection of type 'EmployeePurpose'.</summary>
		Public Function GetMultiEmployeePurpose(forceFetch as Boolean) As CollectionClasses.EmployeePurposeCollection
			Return GetMultiEmployeePurpose(forceFetch, _employeePurpose.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'EmployeePurpose'.</summary>
		Public Function GetMultiEmployeePurpose(forceFetch as Boolean, entityFactoryToUse as IEntityFactory) As CollectionClasses.EmployeePurposeCollection
			Return GetMultiEmployeePurpose(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'EmployeePurpose'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiEmployeePurpose(forceFetch as Boolean, filter as IPredicateExpression) As CollectionClasses.EmployeePurposeCollection
			Return GetMultiEmployeePurpose(forceFetch, _employeePurpose.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'EmployeePurpose'. If forceFetch is true, it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage. Filter can be used to filter the elements to retrieve.</summary>
		Public Overridable Function GetMultiEmployeePurpose(forceFetch as Boolean, entityFactoryToUse as IEntityFactory, filter as IPredicateExpression) As CollectionClasses.EmployeePurposeCollection
			' The same fetch rules apply. After the first load, a different filter has no effect
			' without forceFetch or always-fetch.
			If ( not _alreadyFetchedEmployeePurpose OrElse forceFetch OrElse _alwaysFetchEmployeePurpose) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso not _employeePurpose.ParticipatesInTransaction Then
					Transaction.Add(DirectCast(_employeePurpose, ITransactionalElement))
				End If
				_employeePurpose.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeePurpose.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeePurpose.GetMultiManyToOne(Me,  filter)
				_employeePurpose.SuppressClearInGetMulti=false
				_alreadyFetchedEmployeePurpose = True
			End If
			Return _employeePurpose
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeePurpose'. These settings will be taken into account
		''' when the property EmployeePurpose is requested or GetMultiEmployeePurpose is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeePurpose(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression)
			' Stored for the next fetch only. It does not reload EmployeePurpose rows already
			' held.
			_employeePurpose.SortClauses=sortClauses
			_employeePurpose.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets (lazily loads) the related collection of type 'GeneralLedger'.</summary>
		Public Function GetMultiGeneralLedger(forceFetch as Boolean) As CollectionClasses.GeneralLedgerCollection
			Return GetMultiGeneralLedger(forceFetch, _generalLedger.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'GeneralLedger'.</summary>
		Public Function GetMultiGeneralLedger(forceFetch as Boolean, entityFactoryToUse as IEntityFactory) As CollectionClasses.GeneralLedgerCollection
			Return GetMultiGeneralLedger(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'GeneralLedger'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiGeneralLedger(forceFetch as Boolean, filter as IPredicateExpression) As CollectionClasses.GeneralLedgerCollection
			Return GetMultiGeneralLedger(forceFetch, _generalLedger.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'GeneralLedger'. If forceFetch is true, it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage. Filter can be used to filter the elements to retrieve.</summary>
		Public Overridable Function GetMultiGeneralLedger(forceFetch as Boolean, entityFactoryToUse as IEntityFactory, filter as IPredicateExpression) As CollectionClasses.GeneralLedgerCollection
			' The same fetch rules apply. Ledger entries already loaded are returned unchanged
			' unless forceFetch or always-fetch is set.
			If ( not _alreadyFetchedGeneralLedger OrElse forceFetch OrElse _alwaysFetchGeneralLedger) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso not _generalLedger.ParticipatesInTransaction Then
					Transaction.Add(DirectCast(_generalLedger, ITransactionalElement))
				End If
				_generalLedger.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_generalLedger.EntityFactoryToUse = entityFactoryToUse
				End If
				_generalLedger.GetMultiManyToOne(Me,  filter)
				_generalLedger.SuppressClearInGetMulti=false
				_alreadyFetchedGeneralLedger = True
			End If
			Return _generalLedger
		End Function

		''' <summary> Sets the collection parameters for the collection for 'GeneralLedger'. These settings will be taken into account
		''' when the property GeneralLedger is requested or GetMultiGeneralLedger is called.</summary>
		Public Overridable Sub SetCollectionParametersGeneralLedger(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression)
			' Stored for the next fetch only. SetCollectionParametersGeneralLedger(100, sort) then
			' GetMultiGeneralLedger(True) returns at most 100 entries.
			_generalLedger.SortClauses=sortClauses
			_generalLedger.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets (lazily loads) the related collection of type 'JournalDetail'.</summary>
		Public Function GetMultiJournalDetail(forceFetch as Boolean) As CollectionClasses.JournalDetailCollection
			Return GetMultiJournalDetail(forceFetch, _journalDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'JournalDetail'.</summary>
		Public Function GetMultiJournalDetail(forceFetch as Boolean, entityFactoryToUse as IEntityFactory) As CollectionClasses.JournalDetailCollection
			Return GetMultiJournalDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'JournalDetail'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiJournalDetail(forceFetch as Boolean, filter as IPredicateExpression) As CollectionClasses.JournalDetailCollection
			Return GetMultiJournalDetail(forceFetch, _journalDetail.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'JournalDetail'. If forceFetch is true, it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage. Filter can be used to filter the elements to retrieve.</summary>
		Public Overridable Function GetMultiJournalDetail(forceFetch as Boolean, entityFactoryToUse as IEntityFactory, filter as IPredicateExpression) As CollectionClasses.JournalDetailCollection
			' The same fetch rules apply. The cached JournalDetail collection is returned unless a
			' fetch is forced or never happened.
			If ( not _alreadyFetchedJournalDetail OrElse forceFetch OrElse _alwaysFetchJournalDetail) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso not _journalDetail.ParticipatesInTransaction Then
					Transaction.Add(DirectCast(_journalDetail, ITransactionalElement))
				End If
				_journalDetail.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_journalDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The Nothing before the filter fills the second related-entity position of
				' JournalDetail and is ignored by the ORM, so only this account and the filter
				' restrict the rows.
				_journalDetail.GetMultiManyToOne(Me, nothing, filter)
				_journalDetail.SuppressClearInGetMulti=false
				_alreadyFetchedJournalDetail = True
			End If
			Return _journalDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'JournalDetail'. These settings will be taken into account
		''' when the property JournalDetail is requested or GetMultiJournalDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersJournalDetail(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression)
			' Stored for the next fetch only. It does not reorder journal lines already loaded.
			_journalDetail.SortClauses=sortClauses
			_journalDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets (lazily loads) the related collection of type 'MiscellaneousExpense'.</summary>
		Public Function GetMultiMiscellaneousExpense(forceFetch as Boolean) As CollectionClasses.MiscellaneousExpenseCollection
			Return GetMultiMiscellaneousExpense(forceFetch, _miscellaneousExpense.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'MiscellaneousExpense'.</summary>
		Public Function GetMultiMiscellaneousExpense(forceFetch as Boolean, entityFactoryToUse as IEntityFactory) As CollectionClasses.MiscellaneousExpenseCollection
			Return GetMultiMiscellaneousExpense(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'MiscellaneousExpense'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiMiscellaneousExpense(forceFetch as Boolean, filter as IPredicateExpression) As CollectionClasses.MiscellaneousExpenseCollection
			Return GetMultiMiscellaneousExpense(forceFetch, _miscellaneousExpense.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'MiscellaneousExpense'. If forceFetch is true, it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage. Filter can be used to filter the elements to retrieve.</summary>
		Public Overridable Function GetMultiMiscellaneousExpense(forceFetch as Boolean, entityFactoryToUse as IEntityFactory, filter as IPredicateExpression) As CollectionClasses.MiscellaneousExpenseCollection
			' The same fetch rules apply. The filter is ignored once the collection has been
			' loaded, unless forceFetch or always-fetch is set.
			If ( not _alreadyFetchedMiscellaneousExpense OrElse forceFetch OrElse _alwaysFetchMiscellaneousExpense) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso not _miscellaneousExpense.ParticipatesInTransaction Then
					Transaction.Add(DirectCast(_miscellaneousExpense, ITransactionalElement))
				End If
				_miscellaneousExpense.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_miscellaneousExpense.EntityFactoryToUse = entityFactoryToUse
				End If
				_miscellaneousExpense.GetMultiManyToOne(Me,  filter)
				_miscellaneousExpense.SuppressClearInGetMulti=false
				_alreadyFetchedMiscellaneousExpense = True
			End If
			Return _miscellaneousExpense
		End Function

		''' <summary> Sets the collection parameters for the collection for 'MiscellaneousExpense'. These settings will be taken into account
		''' when the property MiscellaneousExpense is requested or GetMultiMiscellaneousExpense is called.</summary>
		Public Overridable Sub SetCollectionParametersMiscellaneousExpense(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression)
			' Stored for the next fetch only.
			_miscellaneousExpense.SortClauses=sortClauses
			_miscellaneousExpense.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets (lazily loads) the related collection of type 'MiscellaneousIncome'.</summary>
		Public Function GetMultiMiscellaneousIncome(forceFetch as Boolean) As CollectionClasses.MiscellaneousIncomeCollection
			Return GetMultiMiscellaneousIncome(forceFetch, _miscellaneousIncome.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'MiscellaneousIncome'.</summary>
		Public Function GetMultiMiscellaneousIncome(forceFetch as Boolean, entityFactoryToUse as IEntityFactory) As CollectionClasses.MiscellaneousIncomeCollection
			Return GetMultiMiscellaneousIncome(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'MiscellaneousIncome'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiMiscellaneousIncome(forceFetch as Boolean, filter as IPredicateExpression) As CollectionClasses.MiscellaneousIncomeCollection
			Return GetMultiMiscellaneousIncome(forceFetch, _miscellaneousIncome.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'MiscellaneousIncome'. If forceFetch is true, it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage. Filter can be used to filter the elements to retrieve.</summary>
		Public Overridable Function GetMultiMiscellaneousIncome(forceFetch as Boolean, entityFactoryToUse as IEntityFactory, filter as IPredicateExpression) As CollectionClasses.MiscellaneousIncomeCollection
			' The same fetch rules apply. No query runs during serialization, deserialization or
			' design mode.
			If ( not _alreadyFetchedMiscellaneousIncome OrElse forceFetch OrElse _alwaysFetchMiscellaneousIncome) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso not _miscellaneousIncome.ParticipatesInTransaction Then
					Transaction.Add(DirectCast(_miscellaneousIncome, ITransactionalElement))
				End If
				_miscellaneousIncome.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_miscellaneousIncome.EntityFactoryToUse = entityFactoryToUse
				End If
				_miscellaneousIncome.GetMultiManyToOne(Me,  filter)
				_miscellaneousIncome.SuppressClearInGetMulti=false
				_alreadyFetchedMiscellaneousIncome = True
			End If
			Return _miscellaneousIncome
		End Function

		''' <summary> Sets the collection parameters for the collection for 'MiscellaneousIncome'. These settings will be taken into account
		''' when the property MiscellaneousIncome is requested or GetMultiMiscellaneousIncome is called.</summary>
		Public Overridable Sub SetCollectionParametersMiscellaneousIncome(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression)
			' Stored for the next fetch only.
			_miscellaneousIncome.SortClauses=sortClauses
			_miscellaneousIncome.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets (lazily loads) the related collection of type 'PaymentVoucher'.</summary>
		Public Function GetMultiPaymentVoucher(forceFetch as Boolean) As CollectionClasses.PaymentVoucherCollection
			Return GetMultiPaymentVoucher(forceFetch, _paymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'PaymentVoucher'.</summary>
		Public Function GetMultiPaymentVoucher(forceFetch as Boolean, entityFactoryToUse as IEntityFactory) As CollectionClasses.PaymentVoucherCollection
			Return GetMultiPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'PaymentVoucher'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiPaymentVoucher(forceFetch as Boolean, filter as IPredicateExpression) As CollectionClasses.PaymentVoucherCollection
			Return GetMultiPaymentVoucher(forceFetch, _paymentVoucher.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'PaymentVoucher'. If forceFetch is true, it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage. Filter can be used to filter the elements to retrieve.</summary>
		Public Overridable Function GetMultiPaymentVoucher(forceFetch as Boolean, entityFactoryToUse as IEntityFactory, filter as IPredicateExpression) As CollectionClasses.PaymentVoucherCollection
			' The same fetch rules apply. The transaction enlistment below happens only when a
			' fetch actually runs.
			If ( not _alreadyFetchedPaymentVoucher OrElse forceFetch OrElse _alwaysFetchPaymentVoucher) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso not _paymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(DirectCast(_paymentVoucher, ITransactionalElement))
				End If
				_paymentVoucher.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_paymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Both Nothing arguments fill the other related-entity positions of PaymentVoucher
				' and are ignored, so the fetch is limited by this account and the filter alone.
				_paymentVoucher.GetMultiManyToOne(Me, nothing, nothing,  filter)
				_paymentVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedPaymentVoucher = True
			End If
			Return _paymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentVoucher'. These settings will be taken into account
		''' when the property PaymentVoucher is requested or GetMultiPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentVoucher(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression)
			' Stored for the next fetch only. Vouchers already loaded keep their order and count.
			_paymentVoucher.SortClauses=sortClauses
			_paymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets (lazily loads) the related collection of type 'PaymentVoucherDetail'.</summary>
		Public Function GetMultiPaymentVoucherDetail(forceFetch as Boolean) As CollectionClasses.PaymentVoucherDetailCollection
			Return GetMultiPaymentVoucherDetail(forceFetch, _paymentVoucherDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'PaymentVoucherDetail'.</summary>
		Public Function GetMultiPaymentVoucherDetail(forceFetch as Boolean, entityFactoryToUse as IEntityFactory) As CollectionClasses.PaymentVoucherDetailCollection
			Return GetMultiPaymentVoucherDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'PaymentVoucherDetail'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiPaymentVoucherDetail(forceFetch as Boolean, filter as IPredicateExpression) As CollectionClasses.PaymentVoucherDetailCollection
			Return GetMultiPaymentVoucherDetail(forceFetch, _paymentVoucherDetail.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'PaymentVoucherDetail'. If forceFetch is true, it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage. Filter can be used to filter the elements to retrieve.</summary>
		Public Overridable Function GetMultiPaymentVoucherDetail(forceFetch as Boolean, entityFactoryToUse as IEntityFactory, filter as IPredicateExpression) As CollectionClasses.PaymentVoucherDetailCollection
			' The same fetch rules apply. The cached PaymentVoucherDetail collection is returned
			' unless a fetch is forced or never happened.
			If ( not _alreadyFetchedPaymentVoucherDetail OrElse forceFetch OrElse _alwaysFetchPaymentVoucherDetail) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso not _paymentVoucherDetail.ParticipatesInTransaction Then
					Transaction.Add(DirectCast(_paymentVoucherDetail, ITransactionalElement))
				End If
				_paymentVoucherDetail.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_paymentVoucherDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The Nothing fills the other related-entity position of PaymentVoucherDetail and
				' is ignored, so only this account and the filter restrict the rows.
				_paymentVoucherDetail.GetMultiManyToOne(Me, nothing,  filter)
				_paymentVoucherDetail.SuppressClearInGetMulti=false
				_alreadyFetchedPaymentVoucherDetail = True
			End If
			Return _paymentVoucherDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentVoucherDetail'. These settings will be taken into account
		''' when the property PaymentVoucherDetail is requested or GetMultiPaymentVoucherDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentVoucherDetail(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression)
			' Stored for the next fetch only.
			_paymentVoucherDetail.SortClauses=sortClauses
			_paymentVoucherDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets (lazily loads) the related collection of type 'PurchaseCostType'.</summary>
		Public Function GetMultiPurchaseCostType(forceFetch as Boolean) As CollectionClasses.PurchaseCostTypeCollection
			Return GetMultiPurchaseCostType(forceFetch, _purchaseCostType.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'PurchaseCostType'.</summary>
		Public Function GetMultiPurchaseCostType(forceFetch as Boolean, entityFactoryToUse as IEntityFactory) As CollectionClasses.PurchaseCostTypeCollection
			Return GetMultiPurchaseCostType(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'PurchaseCostType'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiPurchaseCostType(forceFetch as Boolean, filter as IPredicateExpression) As CollectionClasses.PurchaseCostTypeCollection
			Return GetMultiPurchaseCostType(forceFetch, _purchaseCostType.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'PurchaseCostType'. If forceFetch is true, it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage. Filter can be used to filter the elements to retrieve.</summary>
		Public Overridable Function GetMultiPurchaseCostType(forceFetch as Boolean, entityFactoryToUse as IEntityFactory, filter as IPredicateExpression) As CollectionClasses.PurchaseCostTypeCollection
			' The same fetch rules apply. The filter is ignored once the collection has been
			' loaded, unless forceFetch or always-fetch is set.
			If ( not _alreadyFetchedPurchaseCostType OrElse forceFetch OrElse _alwaysFetchPurchaseCostType) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso not _purchaseCostType.ParticipatesInTransaction Then
					Transaction.Add(DirectCast(_purchaseCostType, ITransactionalElement))
				End If
				_purchaseCostType.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_purchaseCostType.EntityFactoryToUse = entityFactoryToUse
				End If
				_purchaseCostType.GetMultiManyToOne(Me,  filter)
				_purchaseCostType.SuppressClearInGetMulti=false
				_alreadyFetchedPurchaseCostType = True
			End If
			Return _purchaseCostType
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PurchaseCostType'. These settings will be taken into account
		''' when the property PurchaseCostType is requested or GetMultiPurchaseCostType is called.</summary>
		Public Overridable Sub SetCollectionParametersPurchaseCostType(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression)
			' Stored for the next fetch only.
			_purchaseCostType.SortClauses=sortClauses
			_purchaseCostType.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets (lazily loads) the related collection of type 'ReceiptVoucher'.</summary>
		Public Function GetMultiReceiptVoucher(forceFetch as Boolean) As CollectionClasses.ReceiptVoucherCollection
			Return GetMultiReceiptVoucher(forceFetch, _receiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'ReceiptVoucher'.</summary>
		Public Function GetMultiReceiptVoucher(forceFetch as Boolean, entityFactoryToUse as IEntityFactory) As CollectionClasses.ReceiptVoucherCollection
			Return GetMultiReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'ReceiptVoucher'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiReceiptVoucher(forceFetch as Boolean, filter as IPredicateExpression) As CollectionClasses.ReceiptVoucherCollection
			Return GetMultiReceiptVoucher(forceFetch, _receiptVoucher.EntityFactoryToUse, filter)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'ReceiptVoucher'. If forceFetch is true, it will discard any changes currently in the in-memory collection and refetch the collection from the persistent storage. Filter can be used to filter the elements to retrieve.</summary>
		Public Overridable Function GetMultiReceiptVoucher(forceFetch as Boolean, entityFactoryToUse as IEntityFactory, filter as IPredicateExpression) As CollectionClasses.ReceiptVoucherCollection
			' The same fetch rules apply. The cached ReceiptVoucher collection is returned unless
			' a fetch is forced or never happened.
			If ( not _alreadyFetchedReceiptVoucher OrElse forceFetch OrElse _alwaysFetchReceiptVoucher) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso not _receiptVoucher.ParticipatesInTransaction Then
					Transaction.Add(DirectCast(_receiptVoucher, ITransactionalElement))
				End If
				_receiptVoucher.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_receiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Both Nothing arguments fill the other related-entity positions of ReceiptVoucher
				' and are ignored, so only this account and the filter restrict the rows.
				_receiptVoucher.GetMultiManyToOne(Me, nothing, nothing,  filter)
				_receiptVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedReceiptVoucher = True
			End If
			Return _receiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'ReceiptVoucher'. These settings will be taken into account
		''' when the property ReceiptVoucher is requested or GetMultiReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersReceiptVoucher(maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression)
			' Stored for the next fetch only.
			_receiptVoucher.SortClauses=sortClauses
			_receiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Gets (lazily loads) the related collection of type 'ReceiptVoucherDetail'.</summary>
		Public Function GetMultiReceiptVoucherDetail(forceFetch as Boolean) As CollectionClasses.ReceiptVoucherDetailCollection
			' Passing the collection's own factory and a Nothing filter loads every
			' ReceiptVoucherDetail row related to this account on the first or a forced fetch.
			Return GetMultiReceiptVoucherDetail(forceFetch, _receiptVoucherDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'ReceiptVoucherDetail'.</summary>
		Public Function GetMultiReceiptVoucherDetail(forceFetch as Boolean, entityFactoryToUse as IEntityFactory) As CollectionClasses.ReceiptVoucherDetailCollection
			' A Nothing filter loads every related row, subject only to the stored cap and sort.
			Return GetMultiReceiptVoucherDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Gets (lazily loads) the related collection of type 'ReceiptVoucherDetail'. Filter can be used to filter the elements to retrieve.</summary>
		Public Function GetMultiReceiptVoucherDetail(forceFetch as Boolean, filter as IPredicateExpression) As CollectionClasses.ReceiptVoucherDetailCollection
			' Passing the collection's own factory leaves it unchanged. The filter is used only
			' when a fetch actually runs.
			Return GetMultiReceiptVoucherDetail(forceFetch, _receiptVoucherDetail.EntityFactoryToUse, filter)
		End Function

#End Region 

	End Class
End Namespace
