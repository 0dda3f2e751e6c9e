Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of VendorEntity instances</summary>
	<Serializable()> _
	Public Class VendorCollection
		Inherits EntityCollectionBase(Of VendorEntity)

		''' <summary>CTor. Creates a new, empty collection</summary>
		Public Sub New()
			' The factory decides the concrete type of entities this collection creates, so a
			' plain collection always builds VendorEntity instances.
			MyBase.New(New VendorEntityFactory())
		End Sub

		''' <summary>CTor. Creates a new, empty collection</summary>
		''' <param name="initialContents">Starting contents of the collection</param>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of VendorEntity))
			' Sets the factory before adding anything, so the starting contents land in an empty
			' collection that already knows how to create Vendor entities.
			MyBase.New(New VendorEntityFactory())
			' The passed list is added entry by entry; an empty list leaves the collection empty.
			AddRange(initialContents)
		End Sub

		''' <summary>CTor. Creates a new, empty collection using the passed in IEntityFactory instance. This constructor is required for derived collection classes.</summary>
		''' <param name="entityFactoryToUse">the IEntityFactory instance to use when creating new entity instances for this collection.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' Derived collections pass their own factory here so the entities they create are of
			' the derived type, not plain VendorEntity.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>Private CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Serialization reaches this constructor by its signature, so it must keep this exact
			' parameter list and chain to the base to restore the stored state.
			MyBase.New(info, context)
		End Sub

		#Region "Class Property Declarations"

		#End Region


	#Region "Custom Collection Code"
	
		''' <summary> Retrieves in this collection all Vendor entities required by 1:n relations between Account and Vendor and Currency and Vendor using a recursive ManyToOne strategy</summary>
		''' <param name="accountInstance"></param>
		''' <param name="currencyInstance"></param>
		''' <returns>true if succeeded, false otherwise
		''' </returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal currencyInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, so values set on
			' the collection beforehand shape this fetch; 0 and 0 request no paging.
			Return GetMultiManyToOne(accountInstance,currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function
		
		''' <summary> Retrieves in this collection all Vendor entities required by 1:n relations between Account and Vendor and Currency and Vendor using a recursive ManyToOne strategy, using the filter specified</summary>
		''' <param name="accountInstance"></param>
		''' <param name="currencyInstance"></param>
		''' <param name="Filter">Extra filter to limit the amount of returned entities</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Same defaults as the overload above, with only the extra filter added.
			Return GetMultiManyToOne(accountInstance,currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities required by 1:n relations between Account and Vendor and Currency and Vendor using a recursive ManyToOne strategy, using the filter and limitations specified</summary>
		''' <param name="accountInstance"></param>
		''' <param name="currencyInstance"></param>
		''' <param name="maxNumberOfItemsToReturn">Maximum total of items to collect. Can be used to break the stress of the query execution up into smaller chunks. Specify a value &lt; 0 to get all items (same as calling the other overloads)</param>
		''' <param name="sortClauses">Sort specifiers to sort the return Vendor entities on</param>
		''' <param name="Filter">Extra filter to limit the amount of returned entities</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Page number and size of 0 mark the fetch as unpaged, as in the other overloads that
			' do not take paging arguments.
			Return GetMultiManyToOne(accountInstance,currencyInstance,maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
				

		''' <summary> Retrieves in this collection all Vendor entities required by 1:n relations between Account and Vendor and Currency and Vendor using a recursive ManyToOne strategy, using the filter and limitations specified</summary>
		''' <param name="accountInstance"></param>
		''' <param name="currencyInstance"></param>
		''' <param name="maxNumberOfItemsToReturn">Maximum total of items to collect. Can be used to break the stress of the query execution up into smaller chunks. Specify a value &lt; 0 to get all items (same as calling the other overloads)</param>
		''' <param name="sortClauses">Sort specifiers to sort the return Vendor entities on</param>
		''' <param name="Filter">Extra filter to limit the amount of returned entities</param>
		''' <param name="pageNumber">Page number to retrieve (one-based).</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		    ' Applies up to two ManyToOne filters, one per related instance; a Nothing instance
		    ' adds no filter for its side.
		    Dim dao As VendorDAO

			' Records whether at least one related instance was given; the name is kept as it
			' stands even though no fetch has run yet.
			Dim didSomeFetch As Boolean = False
			' A non-Nothing account instance is enough to take the relation-based path below.
			didSomeFetch = didSomeFetch Or Not (accountInstance Is Nothing)
			' Same for the currency instance; either one alone selects the relation-based path.
			didSomeFetch = didSomeFetch Or Not (currencyInstance Is Nothing)

			' With both instances Nothing there is no relation to filter on, so the fetch falls
			' back to the plain GetMulti that uses only the extra filter.
			If Not didSomeFetch Then
				' Passes Nothing for relations and keeps the caller's paging; this path does not
				' run the explicit Clear below itself.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			Else
	            ' Clearing is skipped when SuppressClearInGetMulti is set, so the fetched vendors
	            ' are then placed alongside whatever the collection already holds.
	            If (Not Me.SuppressClearInGetMulti) Then
    	            ' Runs before the DAO is even created, so if the fetch throws, the collection
    	            ' has already lost its previous contents.
    	            Me.Clear()
        	    End If
            
				' A fresh DAO is created on every call; no DAO instance is kept on the collection
				' between fetches.
				dao = DAOFactory.CreateVendorDAO()
	            ' Me.Transaction ties the read to the collection's current transaction, Me is the
	            ' destination that receives the rows, and EntityFactoryToUse decides the entity
	            ' type created for each row.
	            Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, currencyInstance, pageNumber, pageSize)
			End If
		End Function

		''' <summary> Deletes in the database all entities of type Vendor using a recursive ManyToOne strategy, directly by using a single dedicated query.</summary>
		''' <param name="accountInstance">Instance of Account to use as a filter for deleting</param>
		''' <param name="currencyInstance">Instance of Currency to use as a filter for deleting</param>
		''' <returns></returns>
		Public Function DeleteMultiManyToOne(ByVal accountInstance As IEntity, ByVal currencyInstance As IEntity) As Integer
			' This works only in the database; the collection's current contents are neither
			' consulted nor changed, so they may still hold vendors that were just deleted.
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()

			' The Integer returned is whatever the DAO reports for the delete; the call runs
			' inside the collection's transaction when one is set.
			Return dao.DeleteMulti(Me.Transaction, accountInstance,currencyInstance)
		End Function
		
		
		''' <summary> Updates in the database all entities of type Vendor using a recursive ManyToOne strategy, directly in the persistent storage. The entity parameter is used to update the values of the selected entities to. The values in the entity which are marked as changed are used for the update. Please note that this will cause concurrent inserts to have a predicate which will not evaluate to true, thus effectively invisible for this update query. </summary>
		''' <param name="entityWithNewValues">Entity instance holding the new values to update to</param>
		''' <param name="currencyInstance">Instance to filter on for relation currency.vendor</param>
		''' <param name="accountInstance">Instance to filter on for relation account.vendor</param>
		''' <returns></returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As VendorEntity, ByVal accountInstance As IEntity, ByVal currencyInstance As IEntity) As Integer
			' Like the delete, this leaves the in-memory collection as it is; entities already
			' loaded keep their old values until fetched again.
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()

			' The DAO takes the new-values entity before the transaction and then account before
			' currency, so the argument order here must follow the DAO signature rather than the
			' parameter list above.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountInstance, currencyInstance)
		End Function

#End Region

#Region "M>M Collection Aware Fetches"
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AccountCheque entities by means of a the many-to-many relation VendorPaymentVoucher, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity) As Boolean
			' Uses the collection's current MaxNumberOfItemsToReturn and SortClauses rather than
			' fixed values, so settings made on the collection beforehand apply; page 0 and size 0
			' request no paging.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AccountCheque entities by means of a the many-to-many relation VendorPaymentVoucher, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept, and 0 for page number and size makes this an
			' unpaged fetch.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AccountCheque entities by means of a the many-to-many relation VendorPaymentVoucher, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Without SuppressClearInGetMulti the old contents are dropped first; with it, the
			' vendors found through VendorPaymentVoucher are placed alongside what is already
			' loaded.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' The DAO is created after the clear, so a failure here leaves an already emptied
			' collection.
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Membership is decided by VendorPaymentVoucher rows that link a vendor to the given
			' AccountCheque; the page number is one-based.
			Return dao.GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AccountCheque entities by means of a the many-to-many relation VendorPaymentVoucher, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This chain carries a prefetch path but no paging arguments; no overload of this
			' fetch combines paging with a prefetch path.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AccountCheque entities by means of a the many-to-many relation VendorPaymentVoucher</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same clear rule as the paged overload, applied before the prefetch fetch.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Each fetched vendor also gets the related entities named by the prefetch path; a
			' Nothing path fetches vendors only.
			Return dao.GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AssetStatus entities by means of a the many-to-many relation Asset, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As IEntity) As Boolean
			' Uses the collection's own limit and sort settings and requests no paging.
			Return GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AssetStatus entities by means of a the many-to-many relation Asset, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Fixes page number and size at 0 so the fetch is not paged.
			Return GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AssetStatus entities by means of a the many-to-many relation Asset, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Skipped under SuppressClearInGetMulti, in which case vendors found through Asset are
			' added to the current contents.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Vendors are picked through Asset rows that link them to the given AssetStatus; the
			' caller's paging is passed on unchanged.
			Return dao.GetMultiUsingAssetStatusCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetStatusInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AssetStatus entities by means of a the many-to-many relation Asset, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain: it takes the collection's limit and sort and has no paging
			' arguments.
			Return GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AssetStatus entities by means of a the many-to-many relation Asset</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Related entities named by the prefetch path are loaded together with the vendors.
			Return dao.GetMultiUsingAssetStatusCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetStatusInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AssetType entities by means of a the many-to-many relation Asset, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses; page 0 and size
			' 0 mean no paging.
			Return GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AssetType entities by means of a the many-to-many relation Asset, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller controls limit and sort; paging stays off.
			Return GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AssetType entities by means of a the many-to-many relation Asset, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing first keeps a repeated call from mixing vendors of two AssetType instances,
			' unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Membership comes from Asset rows that link a vendor to the given AssetType, the same
			' link entity as the AssetStatus, Location and Manufacturer fetches.
			Return dao.GetMultiUsingAssetTypeCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AssetType entities by means of a the many-to-many relation Asset, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which cannot page.
			Return GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with AssetType entities by means of a the many-to-many relation Asset</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Runs inside the collection's transaction when one is set, with the prefetch path
			' applied to each fetched vendor.
			Return dao.GetMultiUsingAssetTypeCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetTypeInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Bank entities by means of a the many-to-many relation VendorReceiptVoucher, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort; page 0 and size 0 request an unpaged
			' fetch.
			Return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Bank entities by means of a the many-to-many relation VendorReceiptVoucher, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Limit and sort come from the caller, paging is turned off.
			Return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Bank entities by means of a the many-to-many relation VendorReceiptVoucher, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Skipped under SuppressClearInGetMulti, which makes repeated calls accumulate
			' vendors.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Goes through VendorReceiptVoucher; the sibling Bank fetch below goes through
			' VendorPaymentVoucher, so the two can return different vendors for the same Bank.
			Return dao.GetMultiUsingBankCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Bank entities by means of a the many-to-many relation VendorReceiptVoucher, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain with the collection's limit and sort; it takes no paging arguments.
			Return GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Bank entities by means of a the many-to-many relation VendorReceiptVoucher</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaVendorReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Each vendor arrives with the related entities named by the prefetch path.
			Return dao.GetMultiUsingBankCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Bank entities by means of a the many-to-many relation VendorPaymentVoucher, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, with no paging.
			Return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Bank entities by means of a the many-to-many relation VendorPaymentVoucher, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept; paging is off.
			Return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Bank entities by means of a the many-to-many relation VendorPaymentVoucher, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear happens before the DAO is created, so a failed fetch leaves the collection
			' empty unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Here Bank is reached through VendorPaymentVoucher rows, not through
			' VendorReceiptVoucher as in the overload set above.
			Return dao.GetMultiUsingBankCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Bank entities by means of a the many-to-many relation VendorPaymentVoucher, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which has no paging.
			Return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Bank entities by means of a the many-to-many relation VendorPaymentVoucher</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' The prefetch path is applied to every vendor the DAO fetches.
			Return dao.GetMultiUsingBankCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with BankAccount entities by means of a the many-to-many relation VendorPaymentVoucher, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort and requests no paging.
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with BankAccount entities by means of a the many-to-many relation VendorPaymentVoucher, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Page number and size are fixed at 0, meaning no paging.
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with BankAccount entities by means of a the many-to-many relation VendorPaymentVoucher, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' With SuppressClearInGetMulti set, vendors found for this BankAccount are added to
			' what the collection already holds.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Membership is decided by VendorPaymentVoucher rows that link a vendor to the given
			' BankAccount; the page number is one-based.
			Return dao.GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with BankAccount entities by means of a the many-to-many relation VendorPaymentVoucher, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain using the collection's own limit and sort.
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with BankAccount entities by means of a the many-to-many relation VendorPaymentVoucher</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Runs inside the collection's transaction when one is set, with the prefetch path
			' applied.
			Return dao.GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with BankAccount entities by means of a the many-to-many relation VendorReceiptVoucher, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses; page 0 and size
			' 0 mean unpaged.
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with BankAccount entities by means of a the many-to-many relation VendorReceiptVoucher, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller supplies limit and sort; paging stays off.
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with BankAccount entities by means of a the many-to-many relation VendorReceiptVoucher, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Cleared first unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Goes through VendorReceiptVoucher; the BankAccount fetch above uses
			' VendorPaymentVoucher, so the results can differ for the same account.
			Return dao.GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with BankAccount entities by means of a the many-to-many relation VendorReceiptVoucher, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which takes no paging arguments.
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with BankAccount entities by means of a the many-to-many relation VendorReceiptVoucher</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Related entities named by the prefetch path are fetched with each vendor.
			Return dao.GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CashAccount entities by means of a the many-to-many relation VendorReceiptVoucher, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort and requests no paging.
			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CashAccount entities by means of a the many-to-many relation VendorReceiptVoucher, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Limit and sort from the caller, no paging.
			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CashAccount entities by means of a the many-to-many relation VendorReceiptVoucher, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Skipped under SuppressClearInGetMulti, so results then accumulate across calls.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Vendors are selected through VendorReceiptVoucher rows that link them to the given
			' CashAccount.
			Return dao.GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CashAccount entities by means of a the many-to-many relation VendorReceiptVoucher, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain with the collection's own limit and sort.
			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CashAccount entities by means of a the many-to-many relation VendorReceiptVoucher</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Each fetched vendor gets the entities named by the prefetch path.
			Return dao.GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CashAccount entities by means of a the many-to-many relation VendorPaymentVoucher, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses; page 0 and size
			' 0 request no paging.
			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CashAccount entities by means of a the many-to-many relation VendorPaymentVoucher, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort apply; paging is off.
			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CashAccount entities by means of a the many-to-many relation VendorPaymentVoucher, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing before the DAO call means an exception leaves the collection empty unless
			' SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Here CashAccount is reached through VendorPaymentVoucher rows, not through
			' VendorReceiptVoucher as in the overload set above.
			Return dao.GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CashAccount entities by means of a the many-to-many relation VendorPaymentVoucher, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which cannot page.
			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CashAccount entities by means of a the many-to-many relation VendorPaymentVoucher</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Runs inside the collection's transaction when one is set, with the prefetch path
			' applied.
			Return dao.GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CreditMemoPurpose entities by means of a the many-to-many relation VendorCreditMemo, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaVendorCreditMemo(ByVal creditMemoPurposeInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort, with no paging.
			Return GetMultiManyToManyUsingCreditMemoPurposeCollectionViaVendorCreditMemo(creditMemoPurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CreditMemoPurpose entities by means of a the many-to-many relation VendorCreditMemo, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaVendorCreditMemo(ByVal creditMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Page number and size are fixed at 0.
			Return GetMultiManyToManyUsingCreditMemoPurposeCollectionViaVendorCreditMemo(creditMemoPurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CreditMemoPurpose entities by means of a the many-to-many relation VendorCreditMemo, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaVendorCreditMemo(ByVal creditMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' With SuppressClearInGetMulti set, vendors found for this CreditMemoPurpose are added
			' to the current contents.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Membership is decided by VendorCreditMemo rows that link a vendor to the given
			' CreditMemoPurpose; the page number is one-based.
			Return dao.GetMultiUsingCreditMemoPurposeCollectionViaVendorCreditMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, creditMemoPurposeInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CreditMemoPurpose entities by means of a the many-to-many relation VendorCreditMemo, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaVendorCreditMemo(ByVal creditMemoPurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain with the collection's own limit and sort.
			Return GetMultiManyToManyUsingCreditMemoPurposeCollectionViaVendorCreditMemo(creditMemoPurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with CreditMemoPurpose entities by means of a the many-to-many relation VendorCreditMemo</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaVendorCreditMemo(ByVal creditMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' The prefetch path is applied to every vendor returned.
			Return dao.GetMultiUsingCreditMemoPurposeCollectionViaVendorCreditMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, creditMemoPurposeInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseReturn, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(ByVal currencyInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses; page 0 and size
			' 0 mean unpaged.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseReturn, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Limit and sort come from the caller; paging stays off.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseReturn, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Cleared first unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Unlike GetMultiManyToOne, which filters on Vendor's own Currency relation, this
			' reaches Currency through PurchaseReturn rows.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseReturn(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseReturn, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which has no paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseReturn</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseReturn(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Related entities named by the prefetch path are fetched with each vendor.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseReturn(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation ServicePurchase, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaServicePurchase(ByVal currencyInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort and requests no paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaServicePurchase(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation ServicePurchase, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaServicePurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept; page 0 and size 0 turn paging off.
			Return GetMultiManyToManyUsingCurrencyCollectionViaServicePurchase(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation ServicePurchase, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaServicePurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Skipped under SuppressClearInGetMulti, in which case vendors accumulate across
			' calls.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Currency is reached here through ServicePurchase rows; each Currency overload set
			' uses its own link entity, so they can return different vendors.
			Return dao.GetMultiUsingCurrencyCollectionViaServicePurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation ServicePurchase, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaServicePurchase(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain using the collection's own limit and sort.
			Return GetMultiManyToManyUsingCurrencyCollectionViaServicePurchase(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation ServicePurchase</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaServicePurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Runs inside the collection's transaction when one is set, with the prefetch path
			' applied.
			Return dao.GetMultiUsingCurrencyCollectionViaServicePurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation Purchase, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchase(ByVal currencyInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, with no paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchase(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation Purchase, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Limit and sort from the caller, paging fixed off.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchase(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation Purchase, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing before the DAO call means a failed fetch leaves the collection empty unless
			' SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Vendors are picked through Purchase rows that reference the given Currency; the page
			' number is one-based.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation Purchase, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchase(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which takes no paging arguments.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchase(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation Purchase</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Each fetched vendor also gets the entities named by the prefetch path.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseCost, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort; page 0 and size 0 request no paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseCost, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller controls limit and sort; paging stays off.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseCost, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' With SuppressClearInGetMulti set, these vendors are added to what is already loaded.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Currency is reached here through PurchaseCost rows, not through Purchase as in the
			' overload set above.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseCost(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseCost, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain with the collection's own limit and sort.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseCost</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' The prefetch path is applied to every vendor returned.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseCost(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation AssetPurchase, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(ByVal currencyInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, with no paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation AssetPurchase, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Page number and size are fixed at 0.
			Return GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation AssetPurchase, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Cleared first unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Membership comes from AssetPurchase rows that link a vendor to the given Currency.
			Return dao.GetMultiUsingCurrencyCollectionViaAssetPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation AssetPurchase, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which cannot page.
			Return GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation AssetPurchase</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaAssetPurchase(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Runs inside the collection's transaction when one is set, with the prefetch path
			' applied.
			Return dao.GetMultiUsingCurrencyCollectionViaAssetPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseOrder, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(ByVal currencyInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort and requests no paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseOrder, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort apply; paging is off.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseOrder, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Skipped under SuppressClearInGetMulti, so results then accumulate across calls.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Currency is reached through PurchaseOrder rows here; the page number is one-based.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseOrder(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseOrder, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain using the collection's own limit and sort.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Currency entities by means of a the many-to-many relation PurchaseOrder</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseOrder(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Each vendor arrives with the related entities named by the prefetch path.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseOrder(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with DebitMemoPurpose entities by means of a the many-to-many relation VendorDebitMemo, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaVendorDebitMemo(ByVal debitMemoPurposeInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses; page 0 and size
			' 0 mean unpaged.
			Return GetMultiManyToManyUsingDebitMemoPurposeCollectionViaVendorDebitMemo(debitMemoPurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with DebitMemoPurpose entities by means of a the many-to-many relation VendorDebitMemo, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaVendorDebitMemo(ByVal debitMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Limit and sort from the caller; paging stays off.
			Return GetMultiManyToManyUsingDebitMemoPurposeCollectionViaVendorDebitMemo(debitMemoPurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with DebitMemoPurpose entities by means of a the many-to-many relation VendorDebitMemo, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaVendorDebitMemo(ByVal debitMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing before the DAO call means an exception leaves the collection empty unless
			' SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Membership is decided by VendorDebitMemo rows that link a vendor to the given
			' DebitMemoPurpose.
			Return dao.GetMultiUsingDebitMemoPurposeCollectionViaVendorDebitMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, debitMemoPurposeInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with DebitMemoPurpose entities by means of a the many-to-many relation VendorDebitMemo, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaVendorDebitMemo(ByVal debitMemoPurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which has no paging.
			Return GetMultiManyToManyUsingDebitMemoPurposeCollectionViaVendorDebitMemo(debitMemoPurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with DebitMemoPurpose entities by means of a the many-to-many relation VendorDebitMemo</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaVendorDebitMemo(ByVal debitMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' The prefetch path is applied to every vendor the DAO fetches.
			Return dao.GetMultiUsingDebitMemoPurposeCollectionViaVendorDebitMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, debitMemoPurposeInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Location entities by means of a the many-to-many relation Asset, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort, with no paging.
			Return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Location entities by means of a the many-to-many relation Asset, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Page number and size are fixed at 0.
			Return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Location entities by means of a the many-to-many relation Asset, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' With SuppressClearInGetMulti set, vendors found for this Location are added to the
			' current contents.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Goes through Asset rows, the same link entity as the AssetStatus, AssetType and
			' Manufacturer fetches, filtered on the given Location.
			Return dao.GetMultiUsingLocationCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, locationInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Location entities by means of a the many-to-many relation Asset, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain with the collection's own limit and sort.
			Return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Location entities by means of a the many-to-many relation Asset</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Runs inside the collection's transaction when one is set, with the prefetch path
			' applied.
			Return dao.GetMultiUsingLocationCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, locationInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Manufacturer entities by means of a the many-to-many relation Asset, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses; page 0 and size
			' 0 request no paging.
			Return GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Manufacturer entities by means of a the many-to-many relation Asset, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept; paging is off.
			Return GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Manufacturer entities by means of a the many-to-many relation Asset, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Cleared first unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Vendors are selected through Asset rows that link them to the given Manufacturer;
			' the page number is one-based.
			Return dao.GetMultiUsingManufacturerCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, manufacturerInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Manufacturer entities by means of a the many-to-many relation Asset, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which takes no paging arguments.
			Return GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Manufacturer entities by means of a the many-to-many relation Asset</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Related entities named by the prefetch path are fetched with each vendor.
			Return dao.GetMultiUsingManufacturerCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, manufacturerInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PaymentType entities by means of a the many-to-many relation VendorReceiptVoucher, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort and requests no paging.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PaymentType entities by means of a the many-to-many relation VendorReceiptVoucher, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Limit and sort from the caller, paging fixed off.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PaymentType entities by means of a the many-to-many relation VendorReceiptVoucher, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Skipped under SuppressClearInGetMulti, in which case vendors accumulate across
			' calls.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' PaymentType is reached here through VendorReceiptVoucher rows; the overload set
			' below uses VendorPaymentVoucher instead.
			Return dao.GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PaymentType entities by means of a the many-to-many relation VendorReceiptVoucher, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain using the collection's own limit and sort.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PaymentType entities by means of a the many-to-many relation VendorReceiptVoucher</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' The prefetch path is applied to every vendor returned.
			Return dao.GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PaymentType entities by means of a the many-to-many relation VendorPaymentVoucher, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, with no paging.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PaymentType entities by means of a the many-to-many relation VendorPaymentVoucher, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller controls limit and sort; paging stays off.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PaymentType entities by means of a the many-to-many relation VendorPaymentVoucher, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing before the DAO call means a failed fetch leaves the collection empty unless
			' SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Membership is decided by VendorPaymentVoucher rows that link a vendor to the given
			' PaymentType.
			Return dao.GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PaymentType entities by means of a the many-to-many relation VendorPaymentVoucher, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which cannot page.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PaymentType entities by means of a the many-to-many relation VendorPaymentVoucher</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Runs inside the collection's transaction when one is set, with the prefetch path
			' applied.
			Return dao.GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Purchase entities by means of a the many-to-many relation PurchaseCost, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(ByVal purchaseInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort; page 0 and size 0 request no paging.
			Return GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Purchase entities by means of a the many-to-many relation PurchaseCost, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(ByVal purchaseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Page number and size are fixed at 0.
			Return GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Purchase entities by means of a the many-to-many relation PurchaseCost, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(ByVal purchaseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' With SuppressClearInGetMulti set, these vendors are added to what is already loaded.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Vendors are picked through PurchaseCost rows that reference the given Purchase; the
			' page number is one-based.
			Return dao.GetMultiUsingPurchaseCollectionViaPurchaseCost(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, purchaseInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Purchase entities by means of a the many-to-many relation PurchaseCost, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(ByVal purchaseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain with the collection's own limit and sort.
			Return GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Purchase entities by means of a the many-to-many relation PurchaseCost</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(ByVal purchaseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Each fetched vendor gets the entities named by the prefetch path.
			Return dao.GetMultiUsingPurchaseCollectionViaPurchaseCost(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, purchaseInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PurchaseCostType entities by means of a the many-to-many relation PurchaseCost, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal purchaseCostTypeInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, with no paging.
			Return GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PurchaseCostType entities by means of a the many-to-many relation PurchaseCost, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal purchaseCostTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Limit and sort come from the caller; paging is off.
			Return GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PurchaseCostType entities by means of a the many-to-many relation PurchaseCost, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal purchaseCostTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Cleared first unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Goes through PurchaseCost, the same link entity as the Purchase fetch above,
			' filtered on the given PurchaseCostType instead.
			Return dao.GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, purchaseCostTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PurchaseCostType entities by means of a the many-to-many relation PurchaseCost, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal purchaseCostTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which has no paging.
			Return GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with PurchaseCostType entities by means of a the many-to-many relation PurchaseCost</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal purchaseCostTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' The prefetch path is applied to every vendor the DAO fetches.
			Return dao.GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, purchaseCostTypeInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation PurchaseOrder, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(ByVal warehouseInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort and requests no paging.
			Return GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation PurchaseOrder, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort apply; paging stays off.
			Return GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation PurchaseOrder, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Skipped under SuppressClearInGetMulti, so results then accumulate across calls.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Warehouse is reached here through PurchaseOrder rows; each Warehouse overload set
			' uses its own link entity, so they can return different vendors.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchaseOrder(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation PurchaseOrder, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain using the collection's own limit and sort.
			Return GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation PurchaseOrder</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Runs inside the collection's transaction when one is set, with the prefetch path
			' applied.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchaseOrder(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation PurchaseReturn, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(ByVal warehouseInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses; page 0 and size
			' 0 mean unpaged.
			Return GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation PurchaseReturn, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Limit and sort from the caller, paging fixed off.
			Return GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation PurchaseReturn, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing before the DAO call means an exception leaves the collection empty unless
			' SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Vendors are selected through PurchaseReturn rows that reference the given Warehouse.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchaseReturn(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation PurchaseReturn, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which takes no paging arguments.
			Return GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation PurchaseReturn</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Related entities named by the prefetch path are fetched with each vendor.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchaseReturn(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation Purchase, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchase(ByVal warehouseInstance As IEntity) As Boolean
			' Uses the collection's current limit and sort, with no paging.
			Return GetMultiManyToManyUsingWarehouseCollectionViaPurchase(warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation Purchase, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Page number and size are fixed at 0.
			Return GetMultiManyToManyUsingWarehouseCollectionViaPurchase(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation Purchase, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' With SuppressClearInGetMulti set, vendors found for this Warehouse are added to the
			' current contents.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Warehouse is reached through Purchase rows here; the page number is one-based.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation Purchase, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchase(ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch chain with the collection's own limit and sort.
			Return GetMultiManyToManyUsingWarehouseCollectionViaPurchase(warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation Purchase</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' The prefetch path is applied to every vendor returned.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
		End Function
	
		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation AssetPurchase, using no sorting, limit or page limits, and no prefetches </summary>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(ByVal warehouseInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses; page 0 and size
			' 0 request no paging.
			Return GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation AssetPurchase, using no page limits, and no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller controls limit and sort; paging is off.
			Return GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation AssetPurchase, using no prefetches </summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="pageNumber">Pagenumber of the to be retrieved page. 1 will retrieve the first page.</param>
		''' <param name="pageSize">The size of the page.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Cleared first unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Membership comes from AssetPurchase rows that link a vendor to the given Warehouse.
			Return dao.GetMultiUsingWarehouseCollectionViaAssetPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation AssetPurchase, using no page limits</summary>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the prefetch overload, which cannot page.
			Return GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in this collection all Vendor entities which have a M:N (peer) relation with Warehouse entities by means of a the many-to-many relation AssetPurchase</summary>
		''' <param name="sortClauses">Sort clauses</param>
		''' <param name="prefetchPathToUse">If specified, the elements in the resultset will have the related elements as specified in the prefetch path fetched.</param>
		''' <returns>true if the query succeeded. If the amount of entities returned is 0, the query will also succeed. To verify if the parent entity which was passed has children, use the count property on this collection.</returns>
		Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Runs inside the collection's transaction when one is set, with the prefetch path
			' applied.
			Return dao.GetMultiUsingWarehouseCollectionViaAssetPurchase(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in this Collection object a recordset consisting of all fields of the Entities of the type of this collection stored in the persistent storage, ready for forward-only reading.</summary>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of Entities to retrieve.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset to return.</param>
		''' <returns>Recordset to read from, filled with all Entities resulting out of the requested query.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' This method is Shared, so the no-relations, unpaged call here has no access to a
			' collection's transaction, limit or sort settings.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this Collection object a recordset consisting of all fields of the Entities of the type of this collection stored in the persistent storage, ready for forward-only reading.</summary>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of Entities to retrieve.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset to return.</param>
		''' <param name="relations">The relations collection containing the sorting, grouping and extra filters to execute the filter on.</param>
		''' <returns>Recordset to read from, filled with all Entities resulting out of the requested query.</returns>
		''' <remarks>When a groupByClause is specified, min, max, sum, count and average aggregate functions specified on fields result in aliases on those fields. You can obtain the alias using the GetAlias Function of the IEntityFieldCore interface, on the field.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Keeps the caller's relations and fixes page number and size at 0 for an unpaged
			' table.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves in this Collection object a recordset consisting of all fields of the Entities of the type of this collection stored in the persistent storage, ready for forward-only reading.</summary> 
		''' <param name="maxNumberOfItemsToReturn">Maximum number of Entities to retrieve.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset to return.</param>
		''' <param name="relations">The relations collection containing the sorting, grouping and extra filters to execute the filter on.</param>
		''' <param name="pageSize">Pagesize of the resultset parts (pages) to return.</param>
		''' <param name="pageNumber">Page number to return, starts at 1</param>
		''' <returns>Recordset to read from, filled with all Entities resulting out of the requested query.</returns>
		''' <remarks>When a groupByClause is specified, min, max, sum, count and average aggregate functions specified on fields result in aliases on those fields. You can obtain the alias using the GetAlias Function of the IEntityFieldCore interface, on the field.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' A Shared method has no collection instance, so no transaction is passed and the
			' query runs outside any transaction a collection holds.
			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' The DAO expects the limit and sort before the filter, while this method takes the
			' filter first, so the arguments are reordered on purpose.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Returns a scalar value based on the function to execute on the given Field Index, using the current filter, group by and having clause</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate on.</param>
		''' <param name="aggregateToApply">The aggregate to apply.</param> 
		''' <returns>a single scalar value</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Nothing for expression, filter, relations and group-by means the aggregate runs over
			' the field alone, against every Vendor row.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns a scalar value based on the function to execute on the given Field Index, using the current filter, group by and having clause</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate on.</param>
		''' <param name="expressionToExecute">Expression to execute. If Null, a simple field gets selected with the aggregate as function</param> 
		''' <param name="aggregateToApply">The aggregate to apply.</param> 
		''' <returns>a single scalar value</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' Keeps the caller's expression and leaves filter, relations and group-by as Nothing.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns a scalar value based on the function to execute on the given Field Index, using the current filter, group by and having clause</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate on.</param>
		''' <param name="expressionToExecute">Expression to execute. If Null, a simple field gets selected with the aggregate as function</param> 
		''' <param name="aggregateToApply">The aggregate to apply.</param> 
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <returns>a single scalar value</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' Passes Nothing for relations and group-by.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Returns a scalar value based on the function to execute on the given Field Index, using the current filter, group by and having clause</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate on.</param>
		''' <param name="expressionToExecute">Expression to execute. If Null, a simple field gets selected with the aggregate as function</param> 
		''' <param name="aggregateToApply">The aggregate to apply.</param> 
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="groupByClause">Group by clause to group the resultset</param>
		''' <returns>a single scalar value</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' The DAO overload takes relations before group-by, so Nothing fills the relations
			' slot between filter and group-by.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Returns a scalar value based on the function to execute on the given Field Index, using the current filter, group by and having clause</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate on.</param>
		''' <param name="expressionToExecute">Expression to execute. If Null, a simple field gets selected with the aggregate as function</param> 
		''' <param name="aggregateToApply">The aggregate to apply.</param> 
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="relations">Set of relations to specify more complex target sets to aggregate on</param>
		''' <param name="groupByClause">Group by clause to group the resultset</param>
		''' <returns>a single scalar value</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As VendorFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A one-field set, so the query yields a single column holding the aggregated value.
			Dim fields As IEntityFields = New EntityFields(1)
			' The field is created from the index alone, so any expression or aggregate it already
			' carries comes with it.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A field's built-in expression is kept when the caller passes Nothing; a caller's
			' expression always replaces it.
			If CType(fields(0), IEntityFieldCore).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				' Reached only when the field has no expression or the caller supplied one, so a
				' built-in expression is never overwritten by Nothing.
				CType(fields(0), IEntityFieldCore).ExpressionToApply = expressionToExecute
			End If
			' Same rule for the aggregate: if the field already carries Count and the caller
			' passes None, Count stays; if the caller passes Sum, Sum replaces it.
			If (CType(fields(0), IEntityFieldCore).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
				' Reached only when the field has no aggregate or the caller gave one other than
				' None.
				CType(fields(0), IEntityFieldCore).AggregateFunctionToApply = aggregateToApply
			End If

			Dim dao As VendorDAO = DAOFactory.CreateVendorDAO()
			' Runs in the collection's transaction when one is set; the result comes back as
			' Object, so callers cast it to the type they expect.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>
		''' CreateDAOInstance() Override from EntityCollectionBase. Creates a new DAO instance so code which is in 
		''' EntityCollectionBase doesn't have to know how to create a specific DAO instance. 
		''' </summary>
		''' <returns>DAO instance to use for fetch logic in SelectMulti, SelectMultiWithMetaData and GetDbCount where a filter is specified</returns>
		Protected Overrides Function CreateDAOInstance() as IDao
			' The base class calls this whenever it needs a DAO, so it must return a Vendor DAO
			' for base fetch and count logic to target the right table.
			Return DAOFactory.CreateVendorDAO()
		End Function

		''' <summary>
		''' CreateTransaction() Override from EntityCollectionBase. Creates a new Transaction object.
		''' </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation as System.Data.IsolationLevel, ByVal name as String) as ITransaction
			' The base class uses this to start transactions with the requested isolation level
			' and name.
			Return New Transaction(levelOfIsolation, name)
		End Function

#End Region
		
		#Region "Included code"

		#End Region
	End Class
End Namespace
