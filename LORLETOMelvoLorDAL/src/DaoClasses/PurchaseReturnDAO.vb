Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' DAO class for the Entity: PurchaseReturn
	''' </summary>
    Public Class PurchaseReturnDAO
        Inherits DaoBase
        ''' <summary> CTor </summary>
        Public Sub New()
            ' Default wiring for this DAO: the shared inheritance info, the Access query engine,
            ' no inheritance hierarchy, and the factory that builds PurchaseReturnEntity objects.
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine, InheritanceHierarchyType.None, "PurchaseReturnEntity", new PurchaseReturnEntityFactory())
        End Sub
        
        ''' <summary> CTor, using custom info provider object and custom DQE object </summary>
        Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
            ' Lets code inside the assembly swap in another query engine, inheritance provider or
            ' factory; every argument goes to the base class unchanged.
            MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
        End Sub
        #Region "Generated Routines"
        
		''' <summary>Fills the passed in collection with the entity objects found in the persistent data store which are related to the passed in entity instances. If a filter is specified, it will
		''' be used for producing the resultset to return. The filter can reject entities which are related to the passed in entities, so a predicate expression should be passed in which is
		''' targeted on a relation between the entities passed in and the entities desired.</summary>
		''' <param name="containingTransaction">The transaction object to use for retrieving this data or Nothing</param>
		''' <param name="collectionToFill">IEntityCollection instance to fill with the data.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When the limit passed in has been reached, no more items will be retrieved.
		''' A value less than 1 means: no limit.</param>
		''' <param name="sortClauses">The sort clauses, to state the sort order of the returned elements. If sorting is not required, pass Nothing.</param>		
		''' <param name="entityFactoryToUse">The entityFactory to use to produce new entity objects. If not specified (null) the DAO will resort to using the default entity factory.</param>
		''' <param name="Filter">The filter predicate (WHERE clause code) to apply to the action</param>
		''' <param name="currencyInstance">IEntity instance of type 'Currency' which is used as a filter on the objects to retrieve</param>
		''' <param name="vendorInstance">IEntity instance of type 'Vendor' which is used as a filter on the objects to retrieve</param>
		''' <param name="warehouseInstance">IEntity instance of type 'Warehouse' which is used as a filter on the objects to retrieve</param>
		''' <param name="pageNumber">The page number to retrieve. If the page number is higher than the last page, the last page will be retrieved.</param>
		''' <param name="pageSize">The page size of the page to retrieve. If a page size less than 0 is passed in, the value 10 will be used instead.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>When paging is specified, sorting should be specified as well in the sortClauses to obtain a well-defined order on the resultset to page through.</remarks>
		Public Overloads Function [GetMulti](ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This sets instance state, not a local. The factory stays on this DAO after the call
			' returns, so later calls on the same instance see it until another GetMulti assigns
			' it again. Passing Nothing stores Nothing.
			Me.EntityFactoryToUse = entityFactoryToUse
			' These field objects only supply the PurchaseReturn columns that the foreign key
			' predicates compare against. No field list is passed on to the fetch.
			Dim fieldsToReturn As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnEntity)
			' Each instance passed as Nothing adds no condition. With all three Nothing the bucket
			' is empty, and only Filter, if given, decides which rows match.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fieldsToReturn)
			if Filter IsNot Nothing
				' Filter is joined with AND, so it can only narrow the foreign key match, never
				' widen it. For example, a vendorInstance plus a Filter on another column returns
				' only that vendor's returns that also pass the Filter.
				bucket.AddWithAnd(Filter)
			End If
			' The row limit, sort and paging values pass through unchanged and are not checked
			' here.
			return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, bucket, nothing, nothing, nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a DataTable the set of DataRows which is the result of the passed in parameters. Does not perform a 'select *' but only selects the fields specified in the
		''' FieldIndex enum values passed in.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When the limit passed in has been reached, no more items will be retrieved.
		''' A value less than 1 means: no limit.</param>		
		''' <param name="sortClauses">The sort clauses, to state the sort order of the returned elements. If sorting is not required, pass Nothing.</param>
		''' <param name="selectFilter">The filter predicate to use for filtering out entity rows which should not be selected</param>
		''' <param name="relations">The relations which are specified for navigating</param>
		''' <param name="pageNumber">The page number to retrieve. If the page number is higher than the last page, the last page will be retrieved.</param>
		''' <param name="pageSize">The page size of the page to retrieve. If a page size less than 0 is passed in, the value 10 will be used instead.</param>
		''' <returns>A filled DataTable instance, with table name 'PurchaseReturnEntity'</returns>
		''' <remarks>When paging is specified, sorting should be specified as well in the sortClauses to obtain a well-defined order on the resultset to page through.</remarks>
		Public Overridable Function [GetMultiAsDataTable](ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This is a thin pass-through. Unlike GetMulti it builds no foreign key filter and
			' sets no factory, so selectFilter and relations alone decide the rows.
			return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End function

		''' <summary>Fills the passed in collection with the entity objects found in the persistent data store which are related to the passed in entity instances. If a filter is specified, it will
		''' be used for producing the resultset to return. The filter can reject entities which are related to the passed in entities, so a predicate expression should be passed in which is
		''' targeted on a relation between the entities passed in and the entities desired.</summary>
		''' <param name="containingTransaction">The transaction object to use for retrieving this data or Nothing</param>
		''' <param name="collectionToFill">IEntityCollection instance to fill with the data.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When the limit passed in has been reached, no more items will be retrieved.
		''' A value less than 1 means: no limit.</param>
		''' <param name="sortClauses">The sort clauses, to state the sort order of the returned elements. If sorting is not required, pass Nothing.</param>		
		''' <param name="entityFactoryToUse">The entityFactory to use to produce new entity objects. If not specified (null) the DAO will resort to using the default entity factory.</param>
		''' <param name="inventoryItemInstance">IEntity instance which will act as an entity filter on the products to retrieve</param>
		''' <param name="pageNumber">The page number to retrieve. If the page number is higher than the last page, the last page will be retrieved.</param>
		''' <param name="pageSize">The page size of the page to retrieve. If a page size less than 0 is passed in, the value 10 will be used instead.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>When paging is specified, sorting should be specified as well in the sortClauses to obtain a well-defined order on the resultset to page through.</remarks>
		Public Function [GetMultiUsingInventoryItemCollectionViaPurchaseReturnDetail](ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnEntity)
			dim relations As RelationCollection = new RelationCollection()
			' Joins each return to its detail lines and aliases the detail side
			' "PurchaseReturnDetail_". The next relation starts from that same alias, so the two
			' strings must stay identical for InventoryItem to be joined through these detail
			' rows.
			relations.Add(PurchaseReturnEntityBase.Relations.PurchaseReturnDetailEntityUsingStrPurchaseReturnId, "PurchaseReturnDetail_")
			' Joins detail to InventoryItem on StrProductId. The InventoryItem end gets no alias,
			' so the predicate below can use the item's own field without one.
			relations.Add(PurchaseReturnDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "PurchaseReturnDetail_", string.Empty, JoinHint.None)

			dim filter As IPredicateExpression = new PredicateExpression()
			' This predicate takes no explicit value, so it compares against the value currently
			' held in the item's StrProductId field. inventoryItemInstance is dereferenced without
			' a check, so Nothing raises NullReferenceException here before any query runs.
			filter.Add(new FieldCompareValuePredicate(inventoryItemInstance.Fields(CInt(InventoryItemFieldIndex.StrProductId)), ComparisonOperator.Equal))

			' Returns purchase returns that have at least one detail line for the given product,
			' fetched through the two joins above.
			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Fills the passed in collection with the entity objects found in the persistent data store which are related to the passed in entity instances. If a filter is specified, it will
		''' be used for producing the resultset to return. The filter can reject entities which are related to the passed in entities, so a predicate expression should be passed in which is
		''' targeted on a relation between the entities passed in and the entities desired.</summary>
		''' <param name="containingTransaction">The transaction object to use for retrieving this data or Nothing</param>
		''' <param name="collectionToFill">IEntityCollection instance to fill with the data.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When the limit passed in has been reached, no more items will be retrieved.
		''' A value less than 1 means: no limit.</param>
		''' <param name="sortClauses">The sort clauses, to state the sort order of the returned elements. If sorting is not required, pass Nothing.</param>		
		''' <param name="entityFactoryToUse">The entityFactory to use to produce new entity objects. If not specified (null) the DAO will resort to using the default entity factory.</param>
		''' <param name="inventoryItemInstance">IEntity instance which will act as an entity filter on the products to retrieve</param>
		''' <param name="prefetchPathToUse">The path definition which is containing the related elements to fetch/prefetch as well. When Nothing is used, no related elements are fetched.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function [GetMultiUsingInventoryItemCollectionViaPurchaseReturnDetail](ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnEntity)
			' This overload fetches related data through prefetchPathToUse instead of paging. Its
			' join and filter repeat the paged overload, so keep both in step when changing
			' either.
			dim relations As RelationCollection = new RelationCollection()
			relations.Add(PurchaseReturnEntityBase.Relations.PurchaseReturnDetailEntityUsingStrPurchaseReturnId, "PurchaseReturnDetail_")
			relations.Add(PurchaseReturnDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "PurchaseReturnDetail_", string.Empty, JoinHint.None)

			dim filter As IPredicateExpression = new PredicateExpression()
			' The same precondition applies: inventoryItemInstance must not be Nothing, and its
			' current StrProductId value is what gets matched.
			filter.Add(new FieldCompareValuePredicate(inventoryItemInstance.Fields(CInt(InventoryItemFieldIndex.StrProductId)), ComparisonOperator.Equal))

			return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


		#End Region
		
		#Region "Custom DAO code"
		
		''' <summary>Deletes entities from the persistent storage, using the values of the fields of the passed in Entity objects passed in to determine which entities are targeted for deletion.</summary>
		''' <param name="containingTransaction">The transaction object to use for deleting this data</param>
		''' <param name="currencyInstance">IEntity instance of type 'Currency' which is used as a filter to find the objects to delete</param>
		''' <param name="vendorInstance">IEntity instance of type 'Vendor' which is used as a filter to find the objects to delete</param>
		''' <param name="warehouseInstance">IEntity instance of type 'Warehouse' which is used as a filter to find the objects to delete</param>
		''' <returns>amount of rows deleted</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnEntity)
			' Rows to delete are chosen only by the foreign key predicates. With all three
			' instances Nothing the bucket is empty, and nothing in this method narrows the
			' delete.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fieldsToReturn)
			return MyBase.DeleteMulti(containingTransaction, bucket)
		End Function
		
		''' <summary>Updates entities in persistent storage, using the values of the fields of the passed in Entity objects passed in to determine which entities are targeted for update. 
		''' Uses the field values of the entityWithNewValues to update the entities in the persistent storage</summary>
		''' <param name="containingTransaction">The transaction object to use for updating this data</param>
		''' <param name="entityWithNewValues">The entity with a fields collection which functions as the container for the new values, the fields marked as changed will be updated</param>
		''' <param name="currencyInstance">IEntity instance of type 'Currency' which is used as a filter to find the objects to update</param>
		''' <param name="vendorInstance">IEntity instance of type 'Vendor' which is used as a filter to find the objects to update</param>
		''' <param name="warehouseInstance">IEntity instance of type 'Warehouse' which is used as a filter to find the objects to update</param>
		''' <returns>amount of rows updated</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			' This is the same field source as in DeleteMulti, written with the imported short
			' names.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseReturnEntity)
			' As with DeleteMulti, Nothing for all three instances leaves the bucket empty, so
			' nothing here narrows which rows are updated. Only fields marked as changed in
			' entityWithNewValues are written.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, warehouseInstance, fieldsToReturn)
			return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, bucket)
		End Function

		''' <summary>Hook in which a DAO implementation class method can determine which connection is to be used. If a ITransaction object is passed in, is is checked if the
		''' Transaction has a connection associated. If so, this connection object is used, otherwise a new connection object is created and returned with the string specified in the appsettings
		''' file. When no Transaction object is passed in, an new connection object is created and returned.</summary>
		''' <param name="transactionToUse">the transaction to use as it was passed in on the call by the user</param>
		''' <returns>a correctly initialized IDbConnection object.</returns>
		protected overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
			' Connection choice is delegated to DbUtils, the same helper the detail DAO uses.
			' Taking the connection from the transaction lets this DAO's commands run inside it.
			return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>Hook in which a DAO implementation class method can supply the dataadapter to use when reading data.</summary>
		''' <returns>a correctly initialized DbDataAdapter object.</returns>
		protected overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			' The adapter also comes from DbUtils, the same helper that supplies the connection.
			return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates a new filter clause using the passed in related entity, using this entity's mapped relation. The field which is in the relation
		''' which represents the relation to entityForFilter is compared with the value passed in. So, if the FieldIndex passed in represents a primary key,
		''' the FK which is related to it will be compared with the value passed in. </summary>
		''' <param name="currencyInstance">IEntity instance of type 'Currency' which is used as a filter to find the objects to delete</param>
		''' <param name="vendorInstance">IEntity instance of type 'Vendor' which is used as a filter to find the objects to delete</param>
		''' <param name="warehouseInstance">IEntity instance of type 'Warehouse' which is used as a filter to find the objects to delete</param>
		''' <returns>ready to use predicate expression</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' Add joins conditions with AND. Passing a currency and a vendor selects rows where
			' StrCurrencyId equals the currency's id and StrVendorId equals the vendor's id, never
			' rows matching only one of them.
			Dim bucket As IPredicateExpression = new PredicateExpression()
			if currencyInstance IsNot Nothing
				' CType requires a CurrencyEntity here; any other IEntity type throws
				' InvalidCastException.
				bucket.Add(new FieldCompareValuePredicate(fieldsToReturn(CInt(PurchaseReturnFieldIndex.StrCurrencyId)), ComparisonOperator.Equal, CType(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If
			if vendorInstance IsNot Nothing
				' Any IEntity other than a VendorEntity throws InvalidCastException at this cast.
				bucket.Add(new FieldCompareValuePredicate(fieldsToReturn(CInt(PurchaseReturnFieldIndex.StrVendorId)), ComparisonOperator.Equal, CType(vendorInstance, VendorEntity).StrVendorId))
			End If
			if warehouseInstance IsNot Nothing
				' Any IEntity other than a WarehouseEntity throws InvalidCastException at this
				' cast.
				bucket.Add(new FieldCompareValuePredicate(fieldsToReturn(CInt(PurchaseReturnFieldIndex.StrWarehouseId)), ComparisonOperator.Equal, CType(warehouseInstance, WarehouseEntity).StrWarehouseId))
			End If
			' Callers receive this same expression object and may append to it with AddWithAnd.
			return bucket
		End Function
		
		#End Region
		
	End Class
End Namespace
