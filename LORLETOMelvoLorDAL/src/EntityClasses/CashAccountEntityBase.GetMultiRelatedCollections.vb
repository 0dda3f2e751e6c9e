Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses

	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

#Region "Collection Property Declarations"

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'CustomerServiceSaleEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'CustomerServiceSaleEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'CustomerServiceSaleEntity'. The EntityFactory instance will also be used to produce entities of type 'CustomerServiceSale' in the collection </param>
		''' <returns>An instance of the CustomerServiceSaleCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerServiceSaleCollection
			' Nothing as filter loads every sale of this cash account, within any limit and sort
			' set through SetCollectionParametersCustomerServiceSale.
			Return GetMultiCustomerServiceSale(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean, ByVal Filter as IPredicateExpression) As CustomerServiceSaleCollection
			' Passing the collection's current factory keeps whatever factory an earlier call
			' installed.
			Return GetMultiCustomerServiceSale(forceFetch, _customerServiceSale.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'CustomerServiceSaleEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'CustomerServiceSaleEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'CustomerServiceSaleEntity'. The EntityFactory instance will also be used to produce entities of type 'CustomerServiceSale' in the collection </param>
		''' <returns>An instance of the CustomerServiceSaleCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Overridable Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter as IPredicateExpression) As CustomerServiceSaleCollection
			' A fetch happens on first use, when forceFetch is true, or when always-fetch is on.
			' While serializing, deserializing or in design mode there is never database access,
			' and the current contents are returned as they are, which may be an unfetched, empty
			' collection.
			If ( Not _alreadyFetchedCustomerServiceSale Or forceFetch Or _alwaysFetchCustomerServiceSale) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then

              ' Enlisting before the fetch makes the read run inside this entity's transaction.
              ' The ParticipatesInTransaction check stops the same collection from being added
              ' again on repeated calls.
              If ParticipatesInTransaction AndAlso Not _customerServiceSale.ParticipatesInTransaction Then
                  Transaction.Add(_customerServiceSale)
              End If
			  ' if new set (related entity (set) doesn't have an PK) or read only, we always refetch anyway, otherwise not. ' 
			  _customerServiceSale.SuppressClearInGetMulti = Not forceFetch

			  ' Nothing keeps the factory the collection already has. The filter-only overload
			  ' passes the collection's own factory, so on that path this assignment changes
			  ' nothing.
			  if entityFactoryToUse IsNot Nothing Then
			    _customerServiceSale.EntityFactoryToUse = entityFactoryToUse
			  End If
              ' Me fills the first of three related-entity slots, the one that limits the sales to
              ' this cash account. The Nothing slots add no restriction. Filter is combined with
              ' that restriction and never replaces it, so a Nothing filter loads all sales of
              ' this account. The slot order follows the collection's GetMultiManyToOne signature;
              ' moving Me to another slot would filter on a different relation.
              _customerServiceSale.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
			  ' With forceFetch false, the flag set above stops the collection from being cleared
			  ' before the fetch, so the entities already loaded stay in it. Resetting it here
			  ' restores the default, so any other GetMulti on this shared collection clears it
			  ' first.
			  _customerServiceSale.SuppressClearInGetMulti=false
              ' This is set only after the fetch returns, so a fetch that throws leaves it false
              ' and the next call fetches again. Once it is true, later calls without forceFetch
              ' or always-fetch return the cached rows even when they pass a different Filter or
              ' factory, and that Filter is ignored.
              _alreadyFetchedCustomerServiceSale = True
        End If
			' The same collection instance is returned on every call, so all callers share it
			' together with its sort, limit, factory and transaction settings.
			Return _customerServiceSale
		End Function

			''' <summary>
		''' Sets the collection parameters for the collection for 'CustomerServiceSale'. These settings will be taken into account
		''' when the property CustomerServiceSale is requested or GetMultiCustomerServiceSale is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCustomerServiceSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_customerServiceSale.SortClauses=sortClauses
			' These values stay on the shared collection and apply to every later fetch, including
			' fetches made through the CustomerServiceSale property, until they are set again.
			' Setting them does not refetch. If the collection was already fetched, call
			' GetMultiCustomerServiceSale with forceFetch true for a new sort or limit to take
			' effect.
			_customerServiceSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'EmployeePaymentVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'EmployeePaymentVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <returns>An instance of the EmployeePaymentVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean) As EmployeePaymentVoucherCollection
			' Loads with the collection's current factory and no extra filter, so all payment
			' vouchers of this cash account are loaded.
			Return GetMultiEmployeePaymentVoucher(forceFetch, _employeePaymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'EmployeePaymentVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'EmployeePaymentVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'EmployeePaymentVoucherEntity'. The EntityFactory instance will also be used to produce entities of type 'EmployeePaymentVoucher' in the collection </param>
		''' <returns>An instance of the EmployeePaymentVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeePaymentVoucherCollection
			' Nothing as filter means only the cash account restriction applies.
			Return GetMultiEmployeePaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter as IPredicateExpression) As EmployeePaymentVoucherCollection
			Return GetMultiEmployeePaymentVoucher(forceFetch, _employeePaymentVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'EmployeePaymentVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'EmployeePaymentVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'EmployeePaymentVoucherEntity'. The EntityFactory instance will also be used to produce entities of type 'EmployeePaymentVoucher' in the collection </param>
		''' <returns>An instance of the EmployeePaymentVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Overridable Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter as IPredicateExpression) As EmployeePaymentVoucherCollection
			' Same gate as GetMultiCustomerServiceSale: fetch on first use, on forceFetch or with
			' always-fetch, and never while serializing, deserializing or in design mode.
			If ( Not _alreadyFetchedEmployeePaymentVoucher Or forceFetch Or _alwaysFetchEmployeePaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then

              ' This enlists the collection once, before the read, so the read runs in this
              ' entity's transaction.
              If ParticipatesInTransaction AndAlso Not _employeePaymentVoucher.ParticipatesInTransaction Then
                  Transaction.Add(_employeePaymentVoucher)
              End If
			  ' if new set (related entity (set) doesn't have an PK) or read only, we always refetch anyway, otherwise not. ' 
			  _employeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch

			  ' Nothing keeps the current factory. Both shorter overloads pass the collection's
			  ' own factory when none is given.
			  if entityFactoryToUse IsNot Nothing Then
			    _employeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
			  End If
              ' Here Me fills the third of seven related-entity slots. The slot that stands for
              ' this cash account differs per collection type and must follow that collection's
              ' GetMultiManyToOne signature. Filter is added to the cash account restriction.
              _employeePaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Nothing, Nothing, Filter)
			  ' This restores clearing for later GetMulti calls on this shared collection, since
			  ' forceFetch false left the loaded vouchers in place.
			  _employeePaymentVoucher.SuppressClearInGetMulti=false
              ' This is set only after a successful fetch. From then on, a different Filter has no
              ' effect without forceFetch.
              _alreadyFetchedEmployeePaymentVoucher = True
        End If
			Return _employeePaymentVoucher
		End Function

			''' <summary>
		''' Sets the collection parameters for the collection for 'EmployeePaymentVoucher'. These settings will be taken into account
		''' when the property EmployeePaymentVoucher is requested or GetMultiEmployeePaymentVoucher is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_employeePaymentVoucher.SortClauses=sortClauses
			' Sort and limit persist on the collection and only affect the next fetch. Use
			' forceFetch true if the vouchers were already loaded.
			_employeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'EmployeeReceiptVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'EmployeeReceiptVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <returns>An instance of the EmployeeReceiptVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As EmployeeReceiptVoucherCollection
			' Uses the collection's current factory and no filter.
			Return GetMultiEmployeeReceiptVoucher(forceFetch, _employeeReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'EmployeeReceiptVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'EmployeeReceiptVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'EmployeeReceiptVoucherEntity'. The EntityFactory instance will also be used to produce entities of type 'EmployeeReceiptVoucher' in the collection </param>
		''' <returns>An instance of the EmployeeReceiptVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeReceiptVoucherCollection
			' Nothing as filter loads all receipt vouchers of this cash account.
			Return GetMultiEmployeeReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter as IPredicateExpression) As EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, _employeeReceiptVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'EmployeeReceiptVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'EmployeeReceiptVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'EmployeeReceiptVoucherEntity'. The EntityFactory instance will also be used to produce entities of type 'EmployeeReceiptVoucher' in the collection </param>
		''' <returns>An instance of the EmployeeReceiptVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Overridable Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter as IPredicateExpression) As EmployeeReceiptVoucherCollection
			' A fetch happens only when not yet fetched, when forceFetch is true or when
			' always-fetch is on. It is skipped entirely during serialization, deserialization and
			' design mode.
			If ( Not _alreadyFetchedEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchEmployeeReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then

              ' Adding the collection to the transaction before reading keeps the read in the same
              ' transaction. The check prevents adding it twice.
              If ParticipatesInTransaction AndAlso Not _employeeReceiptVoucher.ParticipatesInTransaction Then
                  Transaction.Add(_employeeReceiptVoucher)
              End If
			  ' if new set (related entity (set) doesn't have an PK) or read only, we always refetch anyway, otherwise not. ' 
			  _employeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch

			  ' A Nothing factory leaves the collection's existing factory in use.
			  if entityFactoryToUse IsNot Nothing Then
			    _employeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
			  End If
              ' Me fills the third of seven slots, matching this collection's GetMultiManyToOne
              ' signature. The other slots are left unrestricted.
              _employeeReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Nothing, Nothing, Filter)
			  ' This turns clearing back on for other GetMulti calls on this collection.
			  _employeeReceiptVoucher.SuppressClearInGetMulti=false
              ' Once set, later calls without forceFetch return these receipt vouchers even if a
              ' different Filter is passed.
              _alreadyFetchedEmployeeReceiptVoucher = True
        End If
			Return _employeeReceiptVoucher
		End Function

			''' <summary>
		''' Sets the collection parameters for the collection for 'EmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property EmployeeReceiptVoucher is requested or GetMultiEmployeeReceiptVoucher is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_employeeReceiptVoucher.SortClauses=sortClauses
			' Applies to the next fetch only. Existing contents keep their old order and size
			' until forceFetch refetches them.
			_employeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'EmployeeSalaryDetailEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'EmployeeSalaryDetailEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <returns>An instance of the EmployeeSalaryDetailCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean) As EmployeeSalaryDetailCollection
			' Loads all salary details of this cash account with the current factory.
			Return GetMultiEmployeeSalaryDetail(forceFetch, _employeeSalaryDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'EmployeeSalaryDetailEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'EmployeeSalaryDetailEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'EmployeeSalaryDetailEntity'. The EntityFactory instance will also be used to produce entities of type 'EmployeeSalaryDetail' in the collection </param>
		''' <returns>An instance of the EmployeeSalaryDetailCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeSalaryDetailCollection
			' Nothing as filter leaves only the cash account restriction.
			Return GetMultiEmployeeSalaryDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal Filter as IPredicateExpression) As EmployeeSalaryDetailCollection
			Return GetMultiEmployeeSalaryDetail(forceFetch, _employeeSalaryDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'EmployeeSalaryDetailEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'EmployeeSalaryDetailEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'EmployeeSalaryDetailEntity'. The EntityFactory instance will also be used to produce entities of type 'EmployeeSalaryDetail' in the collection </param>
		''' <returns>An instance of the EmployeeSalaryDetailCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Overridable Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter as IPredicateExpression) As EmployeeSalaryDetailCollection
			' This is the same fetch gate as the other collections; the cached collection is
			' returned untouched whenever it is false.
			If ( Not _alreadyFetchedEmployeeSalaryDetail Or forceFetch Or _alwaysFetchEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then

              ' Enlists the salary detail collection once, before it reads.
              If ParticipatesInTransaction AndAlso Not _employeeSalaryDetail.ParticipatesInTransaction Then
                  Transaction.Add(_employeeSalaryDetail)
              End If
			  ' if new set (related entity (set) doesn't have an PK) or read only, we always refetch anyway, otherwise not. ' 
			  _employeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch

			  ' Without a factory the collection keeps the one it has.
			  if entityFactoryToUse IsNot Nothing Then
			    _employeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
			  End If
              ' Me fills the third of seven slots of this collection's GetMultiManyToOne. Filter
              ' narrows the rows further and never widens them.
              _employeeSalaryDetail.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Nothing, Nothing, Filter)
			  ' This resets the flag, because leaving it set would keep later GetMulti calls on
			  ' this shared collection from clearing it.
			  _employeeSalaryDetail.SuppressClearInGetMulti=false
              ' After this, a changed Filter is ignored unless forceFetch or always-fetch is set.
              _alreadyFetchedEmployeeSalaryDetail = True
        End If
			Return _employeeSalaryDetail
		End Function

			''' <summary>
		''' Sets the collection parameters for the collection for 'EmployeeSalaryDetail'. These settings will be taken into account
		''' when the property EmployeeSalaryDetail is requested or GetMultiEmployeeSalaryDetail is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_employeeSalaryDetail.SortClauses=sortClauses
			' The sort and limit are kept for all later fetches of this collection and do not
			' trigger one themselves.
			_employeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'MiscellaneousPaymentEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'MiscellaneousPaymentEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <returns>An instance of the MiscellaneousPaymentCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean) As MiscellaneousPaymentCollection
			' All miscellaneous payments of this cash account, with the current factory.
			Return GetMultiMiscellaneousPayment(forceFetch, _miscellaneousPayment.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'MiscellaneousPaymentEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'MiscellaneousPaymentEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'MiscellaneousPaymentEntity'. The EntityFactory instance will also be used to produce entities of type 'MiscellaneousPayment' in the collection </param>
		''' <returns>An instance of the MiscellaneousPaymentCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As MiscellaneousPaymentCollection
			' Nothing as filter means no restriction beyond this cash account.
			Return GetMultiMiscellaneousPayment(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal Filter as IPredicateExpression) As MiscellaneousPaymentCollection
			Return GetMultiMiscellaneousPayment(forceFetch, _miscellaneousPayment.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'MiscellaneousPaymentEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'MiscellaneousPaymentEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'MiscellaneousPaymentEntity'. The EntityFactory instance will also be used to produce entities of type 'MiscellaneousPayment' in the collection </param>
		''' <returns>An instance of the MiscellaneousPaymentCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Overridable Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter as IPredicateExpression) As MiscellaneousPaymentCollection
			' The fetch is skipped while serializing, deserializing or in design mode, and when
			' the collection is already loaded without forceFetch or always-fetch.
			If ( Not _alreadyFetchedMiscellaneousPayment Or forceFetch Or _alwaysFetchMiscellaneousPayment) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then

              ' This runs the read in this entity's transaction, and the check means the
              ' collection is added only once.
              If ParticipatesInTransaction AndAlso Not _miscellaneousPayment.ParticipatesInTransaction Then
                  Transaction.Add(_miscellaneousPayment)
              End If
			  ' if new set (related entity (set) doesn't have an PK) or read only, we always refetch anyway, otherwise not. ' 
			  _miscellaneousPayment.SuppressClearInGetMulti = Not forceFetch

			  ' Nothing keeps the existing factory.
			  if entityFactoryToUse IsNot Nothing Then
			    _miscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
			  End If
              ' Me fills the third of six slots here, one fewer than for the employee vouchers,
              ' matching this collection's GetMultiManyToOne signature.
              _miscellaneousPayment.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Nothing, Filter)
			  ' This restores default clearing after a non-forced fetch kept the loaded payments
			  ' in place.
			  _miscellaneousPayment.SuppressClearInGetMulti=false
              ' Later calls return the cached payments and ignore a new Filter unless forceFetch
              ' is true.
              _alreadyFetchedMiscellaneousPayment = True
        End If
			Return _miscellaneousPayment
		End Function

			''' <summary>
		''' Sets the collection parameters for the collection for 'MiscellaneousPayment'. These settings will be taken into account
		''' when the property MiscellaneousPayment is requested or GetMultiMiscellaneousPayment is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_miscellaneousPayment.SortClauses=sortClauses
			' The new sort and limit take effect at the next fetch; use forceFetch true if the
			' payments are already loaded.
			_miscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'MiscellaneousRevenueEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'MiscellaneousRevenueEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <returns>An instance of the MiscellaneousRevenueCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean) As MiscellaneousRevenueCollection
			' Loads all miscellaneous revenues of this cash account with the current factory.
			Return GetMultiMiscellaneousRevenue(forceFetch, _miscellaneousRevenue.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'MiscellaneousRevenueEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'MiscellaneousRevenueEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'MiscellaneousRevenueEntity'. The EntityFactory instance will also be used to produce entities of type 'MiscellaneousRevenue' in the collection </param>
		''' <returns>An instance of the MiscellaneousRevenueCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As MiscellaneousRevenueCollection
			' Nothing as filter: only the cash account restriction applies.
			Return GetMultiMiscellaneousRevenue(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal Filter as IPredicateExpression) As MiscellaneousRevenueCollection
			Return GetMultiMiscellaneousRevenue(forceFetch, _miscellaneousRevenue.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'MiscellaneousRevenueEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'MiscellaneousRevenueEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'MiscellaneousRevenueEntity'. The EntityFactory instance will also be used to produce entities of type 'MiscellaneousRevenue' in the collection </param>
		''' <returns>An instance of the MiscellaneousRevenueCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Overridable Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter as IPredicateExpression) As MiscellaneousRevenueCollection
			' Same gate as the other collections: no database access during serialization,
			' deserialization or design mode.
			If ( Not _alreadyFetchedMiscellaneousRevenue Or forceFetch Or _alwaysFetchMiscellaneousRevenue) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then

              ' Enlisting happens before the fetch and only once per collection.
              If ParticipatesInTransaction AndAlso Not _miscellaneousRevenue.ParticipatesInTransaction Then
                  Transaction.Add(_miscellaneousRevenue)
              End If
			  ' if new set (related entity (set) doesn't have an PK) or read only, we always refetch anyway, otherwise not. ' 
			  _miscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch

			  ' A Nothing factory leaves the current one in place.
			  if entityFactoryToUse IsNot Nothing Then
			    _miscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
			  End If
              ' Me fills the third of five slots in this collection's GetMultiManyToOne. A wrong
              ' slot would match revenues through a different relation.
              _miscellaneousRevenue.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Filter)
			  ' Clearing is turned back on for later GetMulti calls on this shared collection.
			  _miscellaneousRevenue.SuppressClearInGetMulti=false
              ' The cached revenues are returned from now on, whatever Filter a later non-forced
              ' call passes.
              _alreadyFetchedMiscellaneousRevenue = True
        End If
			Return _miscellaneousRevenue
		End Function

			''' <summary>
		''' Sets the collection parameters for the collection for 'MiscellaneousRevenue'. These settings will be taken into account
		''' when the property MiscellaneousRevenue is requested or GetMultiMiscellaneousRevenue is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_miscellaneousRevenue.SortClauses=sortClauses
			' These values persist and apply only to later fetches.
			_miscellaneousRevenue.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'VendorPaymentVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'VendorPaymentVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <returns>An instance of the VendorPaymentVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean) As VendorPaymentVoucherCollection
			' All vendor payment vouchers of this cash account, with the current factory.
			Return GetMultiVendorPaymentVoucher(forceFetch, _vendorPaymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'VendorPaymentVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'VendorPaymentVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'VendorPaymentVoucherEntity'. The EntityFactory instance will also be used to produce entities of type 'VendorPaymentVoucher' in the collection </param>
		''' <returns>An instance of the VendorPaymentVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorPaymentVoucherCollection
			' Nothing as filter leaves only the cash account restriction.
			Return GetMultiVendorPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter as IPredicateExpression) As VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, _vendorPaymentVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'VendorPaymentVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'VendorPaymentVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'VendorPaymentVoucherEntity'. The EntityFactory instance will also be used to produce entities of type 'VendorPaymentVoucher' in the collection </param>
		''' <returns>An instance of the VendorPaymentVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Overridable Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter as IPredicateExpression) As VendorPaymentVoucherCollection
			' A fetch happens only on first use, on forceFetch or with always-fetch, and never
			' during serialization, deserialization or design mode.
			If ( Not _alreadyFetchedVendorPaymentVoucher Or forceFetch Or _alwaysFetchVendorPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then

              ' The collection joins this entity's transaction once, before the read.
              If ParticipatesInTransaction AndAlso Not _vendorPaymentVoucher.ParticipatesInTransaction Then
                  Transaction.Add(_vendorPaymentVoucher)
              End If
			  ' if new set (related entity (set) doesn't have an PK) or read only, we always refetch anyway, otherwise not. ' 
			  _vendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch

			  ' Nothing keeps the collection's factory.
			  if entityFactoryToUse IsNot Nothing Then
			    _vendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
			  End If
              ' Me fills the fourth of six slots, not the third as for the vendor receipt
              ' vouchers. The position follows this collection's GetMultiManyToOne signature.
              _vendorPaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Nothing, Filter)
			  ' Restores clearing so other GetMulti calls on this collection start empty.
			  _vendorPaymentVoucher.SuppressClearInGetMulti=false
              ' After the first fetch, a different Filter has no effect without forceFetch.
              _alreadyFetchedVendorPaymentVoucher = True
        End If
			Return _vendorPaymentVoucher
		End Function

			''' <summary>
		''' Sets the collection parameters for the collection for 'VendorPaymentVoucher'. These settings will be taken into account
		''' when the property VendorPaymentVoucher is requested or GetMultiVendorPaymentVoucher is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_vendorPaymentVoucher.SortClauses=sortClauses
			' Only the next fetch uses the new sort and limit.
			_vendorPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'VendorReceiptVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'VendorReceiptVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <returns>An instance of the VendorReceiptVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean) As VendorReceiptVoucherCollection
			' Loads all vendor receipt vouchers of this cash account with the current factory.
			Return GetMultiVendorReceiptVoucher(forceFetch, _vendorReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'VendorReceiptVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'VendorReceiptVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'VendorReceiptVoucherEntity'. The EntityFactory instance will also be used to produce entities of type 'VendorReceiptVoucher' in the collection </param>
		''' <returns>An instance of the VendorReceiptVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorReceiptVoucherCollection
			' Nothing as filter means no extra restriction.
			Return GetMultiVendorReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter as IPredicateExpression) As VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, _vendorReceiptVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'VendorReceiptVoucherEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'VendorReceiptVoucherEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'VendorReceiptVoucherEntity'. The EntityFactory instance will also be used to produce entities of type 'VendorReceiptVoucher' in the collection </param>
		''' <returns>An instance of the VendorReceiptVoucherCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Overridable Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter as IPredicateExpression) As VendorReceiptVoucherCollection
			' This is the same fetch gate as the other collections.
			If ( Not _alreadyFetchedVendorReceiptVoucher Or forceFetch Or _alwaysFetchVendorReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then

              ' Enlists once, before reading.
              If ParticipatesInTransaction AndAlso Not _vendorReceiptVoucher.ParticipatesInTransaction Then
                  Transaction.Add(_vendorReceiptVoucher)
              End If
			  ' if new set (related entity (set) doesn't have an PK) or read only, we always refetch anyway, otherwise not. ' 
			  _vendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch

			  ' Nothing leaves the factory unchanged.
			  if entityFactoryToUse IsNot Nothing Then
			    _vendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
			  End If
              ' Me fills the third of five slots here, while the vendor payment vouchers use the
              ' fourth of six.
              _vendorReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Filter)
			  ' This resets the flag that kept the loaded receipts from being cleared.
			  _vendorReceiptVoucher.SuppressClearInGetMulti=false
              ' Cached receipts are returned on later non-forced calls, and their Filter is
              ' ignored.
              _alreadyFetchedVendorReceiptVoucher = True
        End If
			Return _vendorReceiptVoucher
		End Function

			''' <summary>
		''' Sets the collection parameters for the collection for 'VendorReceiptVoucher'. These settings will be taken into account
		''' when the property VendorReceiptVoucher is requested or GetMultiVendorReceiptVoucher is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_vendorReceiptVoucher.SortClauses=sortClauses
			' These settings persist on the shared collection and do not refetch.
			_vendorReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'WithdrawalEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'WithdrawalEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <returns>An instance of the WithdrawalCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiWithdrawal(ByVal forceFetch As Boolean) As WithdrawalCollection
			' Loads all withdrawals of this cash account with the current factory.
			Return GetMultiWithdrawal(forceFetch, _withdrawal.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'WithdrawalEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'WithdrawalEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'WithdrawalEntity'. The EntityFactory instance will also be used to produce entities of type 'Withdrawal' in the collection </param>
		''' <returns>An instance of the WithdrawalCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As WithdrawalCollection
			' Nothing as filter leaves only the cash account restriction.
			Return GetMultiWithdrawal(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiWithdrawal(ByVal forceFetch As Boolean, ByVal Filter as IPredicateExpression) As WithdrawalCollection
			Return GetMultiWithdrawal(forceFetch, _withdrawal.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'WithdrawalEntity'
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the currently loaded related entities of type: 'WithdrawalEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'WithdrawalEntity'. The EntityFactory instance will also be used to produce entities of type 'Withdrawal' in the collection </param>
		''' <returns>An instance of the WithdrawalCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches
		''' values in the current entity's properties. If it already points to these entities, it will not reload these entities.</remarks>
		''' <remarks>If forceFetch is false, and  the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned
		''' could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Overridable Function GetMultiWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter as IPredicateExpression) As WithdrawalCollection
			' No database access happens while serializing, deserializing or in design mode, or
			' when the collection is already loaded and neither forceFetch nor always-fetch is
			' set.
			If ( Not _alreadyFetchedWithdrawal Or forceFetch Or _alwaysFetchWithdrawal) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then

              ' This adds the collection to the transaction only if it is not in it yet, before
              ' the read.
              If ParticipatesInTransaction AndAlso Not _withdrawal.ParticipatesInTransaction Then
                  Transaction.Add(_withdrawal)
              End If
			  ' if new set (related entity (set) doesn't have an PK) or read only, we always refetch anyway, otherwise not. ' 
			  _withdrawal.SuppressClearInGetMulti = Not forceFetch

			  ' A Nothing factory keeps the existing one.
			  if entityFactoryToUse IsNot Nothing Then
			    _withdrawal.EntityFactoryToUse = entityFactoryToUse
			  End If
              ' Me fills the third of five slots in this collection's GetMultiManyToOne, the slot
              ' that links each withdrawal to this cash account.
              _withdrawal.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Filter)
			  ' This restores default clearing for other GetMulti calls on this collection.
			  _withdrawal.SuppressClearInGetMulti=false
              ' From here on, the cached withdrawals are returned and a new Filter is ignored
              ' unless forceFetch is true.
              _alreadyFetchedWithdrawal = True
        End If
			Return _withdrawal
		End Function

			''' <summary>
		''' Sets the collection parameters for the collection for 'Withdrawal'. These settings will be taken into account
		''' when the property Withdrawal is requested or GetMultiWithdrawal is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the collection parameters 
			_withdrawal.SortClauses=sortClauses
			' The sort and limit apply at the next fetch. The loaded withdrawals keep their old
			' order until then.
			_withdrawal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


#End Region
		
		
#Region "Custom Collection Property Declarations"

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'AccountChequeEntity' using a relation of type 'Withdrawal.WithdrawalClearingAccount', via Lookup: Withdrawal.WithdrawalCodeId -- WithdrawalEntity3:WithdrawalEntity2:CashAccount -- via lookup --> AccountChequeEntity. Also known as 'reversed' relation
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the cached set of of 'AccountChequeEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <returns>An instance of the AccountChequeCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches values in the current entity's properties. If it already points to these entities, it will not reload these entities. If forceFetch is false, and the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Function GetMultiAccountChequeCollectionViaWithdrawal(ByVal forceFetch As Boolean) As AccountChequeCollection
			' Passing the collection's own factory means only forceFetch changes the outcome of
			' this overload.
			Return GetMultiAccountChequeCollectionViaWithdrawal(forceFetch, _accountChequeCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Gets (or creates, if not yet present) the collection of related entities of type 'AccountChequeEntity' using a relation of type 'Withdrawal.WithdrawalClearingAccount', via Lookup: Withdrawal.WithdrawalCodeId -- WithdrawalEntity3:WithdrawalEntity2:CashAccount -- via lookup --> AccountChequeEntity. Also known as 'reversed' relation
		''' </summary>
		''' <param name="forceFetch">if true,it will discard any changes currently in the cached set of of 'AccountChequeEntity', effectively overriding them. If false and a fetch has already been performed for now or a subset thereof, no fetch is issued.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if a fetch has to be done for any related entities of this entity having to do with 'AccountChequeEntity'. The EntityFactory instance will also be used to produce entities of type 'AccountCheque' in the collection </param>
		''' <returns>An instance of the AccountChequeCollection collection type. </returns>
		''' <remarks>Will set the properties on the collection returned so it will point to the related entities that matches values in the current entity's properties. If it already points to these entities, it will not reload these entities. If forceFetch is false, and the collection was retrieved before (GetMulti with forceFetch is false), the entities in the collection returned could be out of sync with data in the current entity. Use forceFetch = true to refetch the collection.</remarks>
		Public Overridable Function GetMultiAccountChequeCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
		If (Not _alreadyFetchedAccountChequeCollectionViaWithdrawal Or forceFetch Or _alwaysFetchAccountChequeCollectionViaWithdrawal) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then

			' Enlisting before the join fetch keeps the cheque read in this entity's transaction,
			' and the check adds the collection only once.
			If ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaWithdrawal.ParticipatesInTransaction Then
				Transaction.Add(_accountChequeCollectionViaWithdrawal)
			End If
			' using a Predicate to be able to filter on properties in related entities (so not the properties of the PK entity (set))
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The alias "CashAccountEntity__" must match the alias given to the cash account
			' entity in the relations returned by
			' GetRelationsForField("AccountChequeCollectionViaWithdrawal"). With any other alias
			' the predicate would point at an entity that is not part of the join. The compare
			' value is read from Me.StrCashAccountId at call time, so changing that key and
			' calling again without forceFetch still returns the cheques found for the earlier
			' key.
			filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
			' if new set (related entity (set) doesn't have an PK) or read only, we always refetch anyway, otherwise not. ' 
			_accountChequeCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch

			 ' Nothing keeps the factory the cheque collection already has.
			 if entityFactoryToUse IsNot Nothing Then
			  _accountChequeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
			 End If
			' The cheques are reached through Withdrawal rows rather than a direct foreign key, so
			' this uses a plain GetMulti with an explicit relation set and the predicate built
			' above instead of GetMultiManyToOne. Unlike the direct collections, this method takes
			' no caller filter. Sorting and limits come only from
			' SetCollectionParametersAccountChequeCollectionViaWithdrawal.
			_accountChequeCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaWithdrawal"))
			 ' This restores clearing for other GetMulti calls on this shared collection.
			 _accountChequeCollectionViaWithdrawal.SuppressClearInGetMulti=false
			' This is set only after the fetch returns. From then on, a changed StrCashAccountId
			' is not picked up without forceFetch or always-fetch.
			_alreadyFetchedAccountChequeCollectionViaWithdrawal = True
		End If
		' The same cheque collection instance is returned on every call and is shared by all
		' callers.
		Return _accountChequeCollectionViaWithdrawal
    End Function

		''' <summary>
		''' Sets the collection parameters for the collection 'AccountChequeCollectionViaWithdrawal'. These settings will be 
		''' taken into account when the property AccountChequeCollectionViaWithdrawal is requested or  GetMultiAccountChequeCollectionViaWithdrawal is called.
		''' </summary>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaWithdrawal(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' Sort clauses are kept on the collection and used by every later cheque fetch, and
			' setting them does not trigger a fetch.
			_accountChequeCollectionViaWithdrawal.SortClauses = sortClauses
			' The limit applies to the next fetch. Call with forceFetch true if the cheques are
			' already loaded.
			_accountChequeCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

#End Region

	End Class

End Namespace
