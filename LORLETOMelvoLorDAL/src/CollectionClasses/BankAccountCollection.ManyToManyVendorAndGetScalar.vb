Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace CollectionClasses
Partial Public Class BankAccountCollection
	Inherits EntityCollectionBase(Of BankAccountEntity)

	' __LLBLGENPRO_USER_CODE_REGION_START GlobalMembers	

	' __LLBLGENPRO_USER_CODE_REGION_END 	

#Region " Class Member Declarations "
#End Region

#Region "Class Property Declarations"

#End Region

#Region "Class Constructors"

#End Region

#Region "Class Methods"


	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the PaymentTypeCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="paymentTypeInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, CustomerReceiptVoucher, PaymentType via Objects</remarks>
	Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
		' Page number and page size of 0 ask LLBLGen for no paging, so this returns every match up
		' to maxNumberOfItemsToReturn.
		Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the PaymentTypeCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="paymentTypeInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <param name="pageNumber">The page number to retrieve</param>
	''' <param name="pageSize">The page size of the page to retrieve</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, CustomerReceiptVoucher, PaymentType via Objects</remarks>
	Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Results are appended to whatever the collection already holds when
		' SuppressClearInGetMulti is set. Otherwise earlier entities are dropped before the fetch,
		' even if the fetch then fails.
		If (Not SuppressClearInGetMulti) Then
			Me.Clear()
		End If
		' A fresh DAO is created on every call. The transaction and entity factory come from the
		' collection, not from the DAO.
		Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher1
		' __LLBLGENPRO_USER_CODE_REGION_END
		Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the PaymentTypeCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="paymentTypeInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="prefetchPathToUse">The path to prefetch. If left null, the DefaultPrefetchPathToUse property is used in the called methods.</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, CustomerReceiptVoucher, PaymentType via Objects</remarks>
	Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		' The collection's MaxNumberOfItemsToReturn and SortClauses properties are used here, not
		' values from the caller, so changing those properties changes what this overload fetches.
		Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the PaymentTypeCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="paymentTypeInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <param name="prefetchPathToUse">The path to prefetch. If left null, the DefaultPrefetchPathToUse property is used in the called methods.</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, CustomerReceiptVoucher, PaymentType via Objects</remarks>
	Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		' Same clearing rule as the paged overload. This prefetch variant is Overridable, so an
		' override also changes the two-argument prefetch overload that delegates here, but not
		' the paged variants.
		If (Not SuppressClearInGetMulti) Then
			Me.Clear()
		End If
		' A fresh DAO is created on every call. The prefetch path is passed through as given, so
		' Nothing defers to the DefaultPrefetchPathToUse property.
		Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher2
		' __LLBLGENPRO_USER_CODE_REGION_END
		Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the VendorCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="vendorInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, Vendor, VendorPaymentVoucher via Objects</remarks>
	Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity) As Boolean
		' The collection's MaxNumberOfItemsToReturn and SortClauses properties are used, and the
		' 0, 0 page arguments mean no paging.
		Return GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the VendorCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="vendorInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, Vendor, VendorPaymentVoucher via Objects</remarks>
	Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
		' The caller's limit and sort are kept, and the 0, 0 page arguments turn paging off.
		Return GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the VendorCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="vendorInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <param name="pageNumber">The page number to retrieve</param>
	''' <param name="pageSize">The page size of the page to retrieve</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, Vendor, VendorPaymentVoucher via Objects</remarks>
	Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		If (Not SuppressClearInGetMulti) Then
			Me.Clear()
		End If
		' A fresh DAO is created on every call. The Transaction and EntityFactoryToUse properties
		' of this collection decide the connection and the entity type created.
		Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher1
		' __LLBLGENPRO_USER_CODE_REGION_END
		Return dao.GetMultiUsingVendorCollectionViaVendorPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, pageNumber, pageSize)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the VendorCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="vendorInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="prefetchPathToUse">The path to prefetch. If left null, the DefaultPrefetchPathToUse property is used in the called methods.</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, Vendor, VendorPaymentVoucher via Objects</remarks>
	Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		' This goes to the Overridable prefetch variant, using the collection's limit and sort
		' properties with no paging.
		Return GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the VendorCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="vendorInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <param name="prefetchPathToUse">The path to prefetch. If left null, the DefaultPrefetchPathToUse property is used in the called methods.</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, Vendor, VendorPaymentVoucher via Objects</remarks>
	Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		' Same clearing rule. This variant is Overridable, so an override also receives every call
		' from the two-argument prefetch overload for VendorPaymentVoucher.
		If (Not SuppressClearInGetMulti) Then
			Me.Clear()
		End If
		' A fresh DAO is created on every call. The prefetch path goes to the DAO unchanged.
		Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher2
		' __LLBLGENPRO_USER_CODE_REGION_END
		Return dao.GetMultiUsingVendorCollectionViaVendorPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, prefetchPathToUse)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the VendorCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="vendorInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, Vendor, VendorReceiptVoucher via Objects</remarks>
	Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity) As Boolean
		' The collection's MaxNumberOfItemsToReturn and SortClauses properties are used, and the
		' 0, 0 page arguments mean no paging.
		Return GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the VendorCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="vendorInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, Vendor, VendorReceiptVoucher via Objects</remarks>
	Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
		' The caller's limit and sort are kept, and the 0, 0 page arguments turn paging off.
		Return GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the VendorCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="vendorInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <param name="pageNumber">The page number to retrieve</param>
	''' <param name="pageSize">The page size of the page to retrieve</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, Vendor, VendorReceiptVoucher via Objects</remarks>
	Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		If (Not SuppressClearInGetMulti) Then
			Me.Clear()
		End If
		' A fresh DAO is created on every call. The Transaction and EntityFactoryToUse properties
		' of this collection decide the connection and the entity type created.
		Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher1
		' __LLBLGENPRO_USER_CODE_REGION_END
		Return dao.GetMultiUsingVendorCollectionViaVendorReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, pageNumber, pageSize)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the VendorCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="vendorInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="prefetchPathToUse">The path to prefetch. If left null, the DefaultPrefetchPathToUse property is used in the called methods.</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, Vendor, VendorReceiptVoucher via Objects</remarks>
	Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		' This goes to the Overridable prefetch variant, using the collection's limit and sort
		' properties with no paging.
		Return GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)

	End Function

	''' <summary> Retrieves in this BankAccountCollection all BankAccountEntity objects which are related via a many-to-many relation set to the VendorCollection.
	''' <br/><br/>This method will overwrite any existing BankAccountEntity objects in this BankAccountCollection!
	''' </summary>
	''' <param name="vendorInstance">Collection instance which should be used as a filter in the many-to-many relation</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <param name="prefetchPathToUse">The path to prefetch. If left null, the DefaultPrefetchPathToUse property is used in the called methods.</param>
	''' <returns>True if succeeded, false otherwise.</returns>
	''' <remarks>relations for tables:BankAccount, Vendor, VendorReceiptVoucher via Objects</remarks>
	Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
		' Same clearing rule. This variant is Overridable, so an override also receives every call
		' from the two-argument prefetch overload for VendorReceiptVoucher.
		If (Not SuppressClearInGetMulti) Then
			Me.Clear()
		End If
		' A fresh DAO is created on every call. The prefetch path goes to the DAO unchanged.
		Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' __LLBLGENPRO_USER_CODE_REGION_START GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher2
		' __LLBLGENPRO_USER_CODE_REGION_END
		Return dao.GetMultiUsingVendorCollectionViaVendorReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, prefetchPathToUse)

	End Function

	''' <summary> Creates a new a new datatable based on the table associated with this entity collection. Retrieves in this BankAccountCollection
	''' all BankAccountEntity objects which fit also in the current DataTable instance. It uses the first instance of DataTable object
	''' as a template for the query to execute.
	''' </summary>
	''' <param name="selectFilter">The filter to apply on the query</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <returns>The DataTable object loaded with the resultset of the query</returns>
	''' <remarks>Use this method to "fill" a datatable for external use.</remarks>
	Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
		' No extra relations are applied and 0, 0 turns paging off, so the filter may only
		' reference BankAccount fields.
		Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)

	End Function

	''' <summary> Creates a new a new datatable based on the table associated with this entity collection. Retrieves in this BankAccountCollection
	''' all BankAccountEntity objects which fit also in the current DataTable instance. It uses the first instance of DataTable object
	''' as a template for the query to execute.
	''' </summary>
	''' <param name="selectFilter">The filter to apply on the query</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <param name="relations">Specific relations for this request</param>
	''' <returns>The DataTable object loaded with the resultset of the query</returns>
	''' <remarks>Use this method to "fill" a datatable for external use.</remarks>
	Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
		' The 0, 0 page arguments turn paging off. Relations are needed whenever selectFilter
		' names fields of other entities.
		Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)

	End Function

	''' <summary> Creates a new a new datatable based on the table associated with this entity collection. Retrieves in this BankAccountCollection
	''' all BankAccountEntity objects which fit also in the current DataTable instance. It uses the first instance of DataTable object
	''' as a template for the query to execute.
	''' </summary>
	''' <param name="selectFilter">The filter to apply on the query</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Extra sorting clauses which can be applied by the caller. Supply with null to not use an extra sort.</param>
	''' <param name="relations">Specific relations for this request</param>
	''' <param name="pageNumber">The page number to retrieve</param>
	''' <param name="pageSize">The page size of the page to retrieve</param>
	''' <returns>The DataTable object loaded with the resultset of the query</returns>
	''' <remarks>Use this method to "fill" a datatable for external use.</remarks>
	Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
		' This method is Shared, so no collection Transaction is available and none is handed to
		' the DAO. The DataTable is filled outside any transaction a caller may have open on a
		' collection.
		Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' The DAO takes the filter third, after the sort clauses, unlike this method's own
		' parameter order. Keep that in mind when editing the call.
		Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)

	End Function

	''' <summary>Retrieves a scalar result value based on the given field, aggregate and filter. This is a utility method.</summary>
	''' <param name="fieldIndex">Field to execute the aggregate on</param>
	''' <param name="aggregateToApply">Aggregate to apply</param>
	''' <returns>Scalar value</returns>
	Public Function GetScalar(ByVal fieldIndex As BankAccountFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
		' With no expression, filter, relations or group-by, the aggregate runs over every
		' BankAccount row. The field's own expression and aggregate defaults still apply when
		' aggregateToApply is None.
		Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)

	End Function

	''' <summary>Retrieves a scalar result value based on the given field, expression, aggregate and filter. This is a utility method.</summary>
	''' <param name="fieldIndex">Field to execute the aggregate on</param>
	''' <param name="aggregateToApply">Aggregate to apply</param>
	''' <param name="expressionToExecute">Expression to execute.</param>
	''' <returns>Scalar value</returns>
	Public Function GetScalar(ByVal fieldIndex As BankAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
		' Filter, relations and group-by stay Nothing, so the result covers all BankAccount rows.
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)

	End Function

	''' <summary>Retrieves a scalar result value based on the given field, expression, aggregate and filter. This is a utility method.</summary>
	''' <param name="fieldIndex">Field to execute the aggregate on</param>
	''' <param name="aggregateToApply">Aggregate to apply</param>
	''' <param name="expressionToExecute">Expression to execute.</param>
	''' <param name="filter">Predicate to filter the entities to load.</param>
	''' <returns>Scalar value</returns>
	Public Function GetScalar(ByVal fieldIndex As BankAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate) As Object
		' The relations slot receives Nothing, so the filter may only reference BankAccount
		' fields.
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, Nothing)

	End Function

	''' <summary>Retrieves a scalar result value based on the given field, expression, aggregate and filter. This is a utility method.</summary>
	''' <param name="fieldIndex">Field to execute the aggregate on</param>
	''' <param name="aggregateToApply">Aggregate to apply</param>
	''' <param name="expressionToExecute">Expression to execute.</param>
	''' <param name="filter">Predicate to filter the entities to load.</param>
	''' <param name="groupByClause">Group by clauses to group the retrieved resultset</param>
	''' <returns>Scalar value</returns>
	Public Function GetScalar(ByVal fieldIndex As BankAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
		' The full overload takes relations before groupByClause, so Nothing goes in the fifth
		' position and the group-by goes last.
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, groupByClause)

	End Function

	''' <summary>Retrieves a scalar result value based on the given field, expression, aggregate and filter. This is a utility method.</summary>
	''' <param name="fieldIndex">Field to execute the aggregate on</param>
	''' <param name="aggregateToApply">Aggregate to apply</param>
	''' <param name="expressionToExecute">Expression to execute.</param>
	''' <param name="filter">Predicate to filter the entities to load.</param>
	''' <param name="groupByClause">Group by clauses to group the retrieved resultset</param>
	''' <param name="relations">Relations collection to apply additionally.</param>
	''' <returns>Scalar value</returns>
	Public Overridable Function GetScalar(ByVal fieldIndex As BankAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
		' The projection holds exactly one field, so the query returns a single column and the DAO
		' reduces it to one scalar. With a group-by clause that yields several rows, only one
		' value comes back through this method.
		Dim fields As EntityFields = New EntityFields(1)
		fields(0) = EntityFieldFactory.Create(fieldIndex)
		' The caller's expression replaces the field's own only when the field has none or the
		' caller passes one. Passing Nothing therefore keeps any expression the factory already
		' attached to the field rather than clearing it.
		If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then fields(0).ExpressionToApply = expressionToExecute
		' The aggregate follows the same rule. AggregateFunction.None from the caller keeps a
		' default the field already carries, and any other value always wins. For example, a field
		' created with Sum and called with None still sums, but called with Max it takes the
		' maximum.
		If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then fields(0).AggregateFunctionToApply = aggregateToApply

		' __LLBLGENPRO_USER_CODE_REGION_START GetScalar
		' __LLBLGENPRO_USER_CODE_REGION_END
		Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
		' The collection's own Transaction is passed, so the scalar query sees uncommitted changes
		' made in that transaction. Without one, it runs on its own connection.
		Return dao.GetScalar(fields, Transaction, filter, relations, groupByClause)

	End Function


	''' <summary>
	''' The base collection obtains its DAO through this for the operations it performs itself. It
	''' must return a BankAccount DAO so entity and table match.
	''' </summary>
	Protected Overrides Function CreateDAOInstance() As IDao
		Return DAOFactory.CreateBankAccountDAO()
	End Function

	''' <summary>
	''' The base collection calls this when it starts a transaction of its own. The isolation level
	''' and name are passed to the new Transaction unchanged.
	''' </summary>
	Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
		Return New Transaction(levelOfIsolation, name)
	End Function

#End Region

End Class
End Namespace
