Option Strict On
Option Explicit On
Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses


Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses

	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase
#Region "Class Member Declarations"
#End Region

#Region "Custom Methods and Properties"



		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Fetches only when the set has not been loaded yet, when the caller forces it, or
			' when the always-fetch flag is set. While the entity is being serialized,
			' deserialized or used by a designer, no query runs and the collection is returned as
			' it stands, which may be empty. The plain Or evaluates all three flags, which costs
			' nothing here because they are simple fields.
			If (Not _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Enlists the collection in this entity's transaction so the fetch runs inside the
				' same transaction as the entity. The ParticipatesInTransaction check keeps the
				' collection from being added a second time on a later fetch.
				If MyBase.ParticipatesInTransaction AndAlso (Not _bankAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction) Then
					Transaction.Add(_bankAccountCollectionViaEmployeeReceiptVoucher)
				End If

				' The filter is rebuilt on each fetch, so it always uses the current value of
				' IntPaymentTypeId.
				Dim filterExpression As IPredicateExpression = New PredicateExpression()
				' The "PaymentTypeEntity__" alias ties this predicate to the payment type as it
				' appears in the relation path used below. This alias and the one in that path
				' must stay identical, or the filter will not apply to the joined payment type.
				filterExpression.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))

				' When forceFetch is False, the collection is not cleared before loading, so
				' entities already in it, including ones added in memory, are kept and the fetched
				' rows are added to them. When forceFetch is True, the collection is cleared first
				' and holds only the stored set.
				_bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch

				' Passing Nothing keeps the factory already on the collection. A non-null factory
				' replaces it and stays in effect for later fetches, because it is not reset
				' afterwards.
				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If


				' Loads the bank accounts reached from this payment type through employee receipt
				' vouchers. The field name string must match this relation's name exactly, or the
				' wrong relation path or none is used.
				_bankAccountCollectionViaEmployeeReceiptVoucher.GetMulti(filterExpression, GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"))

				' Restored to False so that a direct GetMulti on this collection elsewhere clears
				' it as usual. Only the non-forced fetch in this method keeps existing contents.
				_bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				' Set only after GetMulti returns. If the query throws, the flag stays False and
				' the next call tries again.
				_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
			End If
			' The same instance is returned on every call, whether fetched or not, so all callers
			' share it and see each other's changes. A forced fetch replaces the contents of the
			' instance they already hold.
			Return _bankAccountCollectionViaEmployeeReceiptVoucher
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiBankAccountCollectionViaEmployeeReceiptVoucher
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeeReceiptVoucher is requested or GetMultiBankAccountCollectionViaEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaEmployeeReceiptVoucher_1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._bankAccountCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' These settings do not run a query; they apply to the next fetch. After the first
			' load, that next fetch happens only with forceFetch or the always-fetch flag. Calling
			' this alone leaves the current contents unchanged.
			Me._bankAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaEmployeeReceiptVoucher_2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set. Convenience method. Uses the internally set filter specific to this property.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Function GetMultiBankAccountCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Passes the collection's own current factory, so the factory assignment in the full
			' overload leaves it as it is.
			Return GetMultiBankAccountCollectionViaMiscellaneousRevenue(forceFetch, _bankAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Same rules as the employee receipt voucher fetch: loads once per entity unless
			' forced or always-fetch is set, and skips the query during serialization,
			' deserialization and design mode.
			If (Not _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue Or forceFetch Or _alwaysFetchBankAccountCollectionViaMiscellaneousRevenue) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Enlists only once, and only while this entity is in a transaction.
				If MyBase.ParticipatesInTransaction AndAlso (Not _bankAccountCollectionViaMiscellaneousRevenue.ParticipatesInTransaction) Then
					Transaction.Add(_bankAccountCollectionViaMiscellaneousRevenue)
				End If

				Dim filterExpression As IPredicateExpression = New PredicateExpression()
				' Must keep the same alias as the relation path for this field.
				filterExpression.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))

				' A non-forced fetch adds to the current contents, and a forced fetch clears them
				' first.
				_bankAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If


				' Bank accounts reached through miscellaneous revenue rows for this payment type.
				_bankAccountCollectionViaMiscellaneousRevenue.GetMulti(filterExpression, GetRelationsForField("BankAccountCollectionViaMiscellaneousRevenue"))

				_bankAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
				' Stays False if GetMulti throws, so the fetch is retried on the next call.
				_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = True
			End If
			' Shared instance, returned even when no query ran.
			Return _bankAccountCollectionViaMiscellaneousRevenue
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiBankAccountCollectionViaMiscellaneousRevenue
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaMiscellaneousRevenue'. These settings will be taken into account
		''' when the property BankAccountCollectionViaMiscellaneousRevenue is requested or GetMultiBankAccountCollectionViaMiscellaneousRevenue is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaMiscellaneousRevenue_1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._bankAccountCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
			' Takes effect on the next fetch only; an already loaded set is not re-queried by this
			' call.
			Me._bankAccountCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaMiscellaneousRevenue_2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set. Convenience method. Uses the internally set filter specific to this property.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Function GetMultiBankAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Forwards the collection's own factory, which keeps the current factory in place.
			Return GetMultiBankAccountCollectionViaCustomerPaymentVoucher(forceFetch, _bankAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Same fetch rules as above, here for bank accounts linked through customer payment
			' vouchers.
			If (Not _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Avoids enlisting the collection in the transaction twice.
				If MyBase.ParticipatesInTransaction AndAlso (Not _bankAccountCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction) Then
					Transaction.Add(_bankAccountCollectionViaCustomerPaymentVoucher)
				End If

				Dim filterExpression As IPredicateExpression = New PredicateExpression()
				' Filters on this payment type's key under the alias the relation path expects.
				filterExpression.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))

				' Existing contents are kept unless forceFetch is True.
				_bankAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If


				' The field name must match this relation exactly.
				_bankAccountCollectionViaCustomerPaymentVoucher.GetMulti(filterExpression, GetRelationsForField("BankAccountCollectionViaCustomerPaymentVoucher"))

				_bankAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				' Marked fetched only after a successful GetMulti.
				_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = True
			End If
			Return _bankAccountCollectionViaCustomerPaymentVoucher
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiBankAccountCollectionViaCustomerPaymentVoucher
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaCustomerPaymentVoucher is requested or GetMultiBankAccountCollectionViaCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaCustomerPaymentVoucher_1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._bankAccountCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			' No query runs here; the limit and sort order apply when the set is next fetched.
			Me._bankAccountCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaCustomerPaymentVoucher_2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set. Convenience method. Uses the internally set filter specific to this property.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Forwards the collection's own factory, so the factory is not changed.
			Return GetMultiBankAccountCollectionViaEmployeePaymentVoucher(forceFetch, _bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Fetch rules as above, for bank accounts linked through employee payment vouchers.
			If (Not _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Joins the entity's transaction only if the collection is not already in one.
				If MyBase.ParticipatesInTransaction AndAlso (Not _bankAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction) Then
					Transaction.Add(_bankAccountCollectionViaEmployeePaymentVoucher)
				End If

				Dim filterExpression As IPredicateExpression = New PredicateExpression()
				' Same alias rule as in the other fetches.
				filterExpression.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))

				' Clearing before the load happens only on a forced fetch.
				_bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If


				' Relation name string must equal this collection's field name.
				_bankAccountCollectionViaEmployeePaymentVoucher.GetMulti(filterExpression, GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"))

				_bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				' Skipped if the query throws, leaving a retry possible.
				_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
			End If
			Return _bankAccountCollectionViaEmployeePaymentVoucher
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiBankAccountCollectionViaEmployeePaymentVoucher
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeePaymentVoucher is requested or GetMultiBankAccountCollectionViaEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaEmployeePaymentVoucher_1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._bankAccountCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' Affects only the next fetch; the current contents stay as they are.
			Me._bankAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaEmployeePaymentVoucher_2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set. Convenience method. Uses the internally set filter specific to this property.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Forwards the collection's own factory, so the factory is not changed.
			Return GetMultiBankAccountCollectionViaEmployeeSalaryDetail(forceFetch, _bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Fetch rules as above, for bank accounts linked through employee salary detail rows.
			If (Not _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Enlists once, only while this entity participates in a transaction.
				If MyBase.ParticipatesInTransaction AndAlso (Not _bankAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction) Then
					Transaction.Add(_bankAccountCollectionViaEmployeeSalaryDetail)
				End If

				Dim filterExpression As IPredicateExpression = New PredicateExpression()
				' The alias must match the one in the salary detail relation path.
				filterExpression.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))

				' Without forceFetch, fetched rows are added to what the collection already holds.
				_bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If


				' Field name string selects the salary detail relation path.
				_bankAccountCollectionViaEmployeeSalaryDetail.GetMulti(filterExpression, GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"))

				_bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				' Set only after a successful load.
				_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
			End If
			Return _bankAccountCollectionViaEmployeeSalaryDetail
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiBankAccountCollectionViaEmployeeSalaryDetail
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeeSalaryDetail is requested or GetMultiBankAccountCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaEmployeeSalaryDetail_1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._bankAccountCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			' No effect on already loaded contents until the set is fetched again.
			Me._bankAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaEmployeeSalaryDetail_2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set. Convenience method. Uses the internally set filter specific to this property.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Function GetMultiBankAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Forwards the collection's own factory, so the factory is not changed.
			Return GetMultiBankAccountCollectionViaCustomerReceiptVoucher(forceFetch, _bankAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Fetch rules as above, for bank accounts linked through customer receipt vouchers.
			If (Not _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Prevents a second enlistment on repeat fetches.
				If MyBase.ParticipatesInTransaction AndAlso (Not _bankAccountCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction) Then
					Transaction.Add(_bankAccountCollectionViaCustomerReceiptVoucher)
				End If

				Dim filterExpression As IPredicateExpression = New PredicateExpression()
				' Same alias rule as the other fetches.
				filterExpression.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))

				' Forced fetches clear; non-forced fetches keep existing entities.
				_bankAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If


				' Relation name must match this field exactly.
				_bankAccountCollectionViaCustomerReceiptVoucher.GetMulti(filterExpression, GetRelationsForField("BankAccountCollectionViaCustomerReceiptVoucher"))

				_bankAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				' Remains False after a failed query so a later call retries.
				_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = True
			End If
			Return _bankAccountCollectionViaCustomerReceiptVoucher
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiBankAccountCollectionViaCustomerReceiptVoucher
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaCustomerReceiptVoucher is requested or GetMultiBankAccountCollectionViaCustomerReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaCustomerReceiptVoucher_1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._bankAccountCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			' Applies to the next fetch only.
			Me._bankAccountCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaCustomerReceiptVoucher_2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set. Convenience method. Uses the internally set filter specific to this property.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Function GetMultiBankAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Forwards the collection's own factory, so the factory is not changed.
			Return GetMultiBankAccountCollectionViaVendorReceiptVoucher(forceFetch, _bankAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Fetch rules as above, for bank accounts linked through vendor receipt vouchers.
			If (Not _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Enlists only once per transaction.
				If MyBase.ParticipatesInTransaction AndAlso (Not _bankAccountCollectionViaVendorReceiptVoucher.ParticipatesInTransaction) Then
					Transaction.Add(_bankAccountCollectionViaVendorReceiptVoucher)
				End If

				Dim filterExpression As IPredicateExpression = New PredicateExpression()
				' Alias must match the vendor receipt voucher relation path.
				filterExpression.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))

				' Non-forced loads add to the current contents.
				_bankAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If


				' Field name string picks the vendor receipt voucher relation.
				_bankAccountCollectionViaVendorReceiptVoucher.GetMulti(filterExpression, GetRelationsForField("BankAccountCollectionViaVendorReceiptVoucher"))

				_bankAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = False
				' Marked fetched only when GetMulti completes.
				_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = True
			End If
			Return _bankAccountCollectionViaVendorReceiptVoucher
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiBankAccountCollectionViaVendorReceiptVoucher
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaVendorReceiptVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaVendorReceiptVoucher is requested or GetMultiBankAccountCollectionViaVendorReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaVendorReceiptVoucher_1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._bankAccountCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
			' Does not re-query; takes effect on the next fetch.
			Me._bankAccountCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaVendorReceiptVoucher_2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set. Convenience method. Uses the internally set filter specific to this property.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Function GetMultiBankAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Forwards the collection's own factory, so the factory is not changed.
			Return GetMultiBankAccountCollectionViaVendorPaymentVoucher(forceFetch, _bankAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Fetch rules as above, for bank accounts linked through vendor payment vouchers.
			If (Not _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Enlists once, only inside a transaction.
				If MyBase.ParticipatesInTransaction AndAlso (Not _bankAccountCollectionViaVendorPaymentVoucher.ParticipatesInTransaction) Then
					Transaction.Add(_bankAccountCollectionViaVendorPaymentVoucher)
				End If

				Dim filterExpression As IPredicateExpression = New PredicateExpression()
				' Same alias rule as the other fetches.
				filterExpression.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))

				' Only a forced fetch clears the collection before loading.
				_bankAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If


				' Relation name must equal this collection's field name.
				_bankAccountCollectionViaVendorPaymentVoucher.GetMulti(filterExpression, GetRelationsForField("BankAccountCollectionViaVendorPaymentVoucher"))

				_bankAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				' Skipped if the query throws.
				_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = True
			End If
			Return _bankAccountCollectionViaVendorPaymentVoucher
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiBankAccountCollectionViaVendorPaymentVoucher
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaVendorPaymentVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaVendorPaymentVoucher is requested or GetMultiBankAccountCollectionViaVendorPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaVendorPaymentVoucher_1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._bankAccountCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			' Settings are used when the set is next fetched.
			Me._bankAccountCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankAccountCollectionViaVendorPaymentVoucher_2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankDepositCollection'. Multiple calls to the db will be made to retrieve the entire related set. Convenience method. Uses the internally set filter specific to this property.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Function GetMultiBankDepositCollectionViaBankDepositDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection
			' Forwards the collection's own factory, so the factory is not changed.
			Return GetMultiBankDepositCollectionViaBankDepositDetail(forceFetch, _bankDepositCollectionViaBankDepositDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in multiple calls the related entity collection of type 'BankDepositCollection'. Multiple calls to the db will be made to retrieve the entire related set.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Overridable Function GetMultiBankDepositCollectionViaBankDepositDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection
			' Same fetch rules, but this returns bank deposits linked to this payment type through
			' bank deposit detail rows, not bank accounts.
			If (Not _alreadyFetchedBankDepositCollectionViaBankDepositDetail Or forceFetch Or _alwaysFetchBankDepositCollectionViaBankDepositDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Enlists the deposit collection once, only while the entity is in a transaction.
				If MyBase.ParticipatesInTransaction AndAlso (Not _bankDepositCollectionViaBankDepositDetail.ParticipatesInTransaction) Then
					Transaction.Add(_bankDepositCollectionViaBankDepositDetail)
				End If

				Dim filterExpression As IPredicateExpression = New PredicateExpression()
				' Filters on this payment type's key. The alias must match the deposit detail
				' relation path.
				filterExpression.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))

				' Deposits already in memory are kept unless forceFetch is True.
				_bankDepositCollectionViaBankDepositDetail.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_bankDepositCollectionViaBankDepositDetail.EntityFactoryToUse = entityFactoryToUse
				End If


				' Field name string selects the bank deposit detail relation.
				_bankDepositCollectionViaBankDepositDetail.GetMulti(filterExpression, GetRelationsForField("BankDepositCollectionViaBankDepositDetail"))

				_bankDepositCollectionViaBankDepositDetail.SuppressClearInGetMulti = False
				' Set only after a successful load, so a failed query is retried.
				_alreadyFetchedBankDepositCollectionViaBankDepositDetail = True
			End If
			Return _bankDepositCollectionViaBankDepositDetail
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiBankDepositCollectionViaBankDepositDetail
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Sets the collection parameters for the collection for 'BankDepositCollectionViaBankDepositDetail'. These settings will be taken into account
		''' when the property BankDepositCollectionViaBankDepositDetail is requested or GetMultiBankDepositCollectionViaBankDepositDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersBankDepositCollectionViaBankDepositDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankDepositCollectionViaBankDepositDetail_1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._bankDepositCollectionViaBankDepositDetail.SortClauses = sortClauses
			' Takes effect on the next fetch of the deposit set only.
			Me._bankDepositCollectionViaBankDepositDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersBankDepositCollectionViaBankDepositDetail_2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Retrieves in multiple calls the related entity collection of type 'CashAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set. Convenience method. Uses the internally set filter specific to this property.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Function GetMultiCashAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Forwards the collection's own factory, so the factory is not changed.
			Return GetMultiCashAccountCollectionViaWithdrawal(forceFetch, _cashAccountCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in multiple calls the related entity collection of type 'CashAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Same fetch rules, returning cash accounts linked to this payment type through
			' withdrawals.
			If (Not _alreadyFetchedCashAccountCollectionViaWithdrawal Or forceFetch Or _alwaysFetchCashAccountCollectionViaWithdrawal) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Enlists the cash account collection once, only inside a transaction.
				If MyBase.ParticipatesInTransaction AndAlso (Not _cashAccountCollectionViaWithdrawal.ParticipatesInTransaction) Then
					Transaction.Add(_cashAccountCollectionViaWithdrawal)
				End If

				Dim filterExpression As IPredicateExpression = New PredicateExpression()
				' Same alias rule as the bank account fetches.
				filterExpression.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))

				' Existing cash accounts are kept on a non-forced fetch.
				_cashAccountCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If


				' Field name string selects the withdrawal relation.
				_cashAccountCollectionViaWithdrawal.GetMulti(filterExpression, GetRelationsForField("CashAccountCollectionViaWithdrawal"))

				_cashAccountCollectionViaWithdrawal.SuppressClearInGetMulti = False
				' Left False if GetMulti throws.
				_alreadyFetchedCashAccountCollectionViaWithdrawal = True
			End If
			Return _cashAccountCollectionViaWithdrawal
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiCashAccountCollectionViaWithdrawal
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Sets the collection parameters for the collection for 'CashAccountCollectionViaWithdrawal'. These settings will be taken into account
		''' when the property CashAccountCollectionViaWithdrawal is requested or GetMultiCashAccountCollectionViaWithdrawal is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersCashAccountCollectionViaWithdrawal_1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._cashAccountCollectionViaWithdrawal.SortClauses = sortClauses
			' No query runs here; the limit and sort order apply on the next fetch.
			Me._cashAccountCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersCashAccountCollectionViaWithdrawal_2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Retrieves in multiple calls the related entity collection of type 'CashAccountCollection'. Multiple calls to the db will be made to retrieve the entire related set. Convenience method. Uses the internally set filter specific to this property.</summary>
		''' <param name="forceFetch">Flag to force going to the persistent storage for fetching the related set again, even if it was already fetched earlier. When false, usually already fetched data is used and no db-roundtrip is made.</param>
		''' <returns>Filled collection object with the fetched entity data.</returns>
		Public Function GetMultiCashAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			' Passes the cash account collection's current factory rather than Nothing.
			Return GetMultiCashAccountCollectionViaVendorPaymentVoucher(forceFetch, _cashAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function


#End Region
	End Class
End Namespace
