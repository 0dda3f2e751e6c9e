Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' DAO class for the Entity: PurchaseReturnDetail
	''' </summary>
    Public Class PurchaseReturnDetailDAO
        Inherits DaoBase
        ''' <summary> CTor </summary>
        Public Sub New()
            ' Default wiring for PurchaseReturnDetailEntity: the shared inheritance info, the
            ' Access query engine, no inheritance hierarchy, and its own entity factory.
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine, InheritanceHierarchyType.None, "PurchaseReturnDetailEntity", new PurchaseReturnDetailEntityFactory())
        End Sub
        
        ''' <summary> CTor, using custom info provider object and custom DQE object </summary>
        Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
            ' Lets code inside the assembly supply another query engine, inheritance provider or
            ' factory; the arguments pass to the base unchanged.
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
		''' <param name="inventoryItemInstance">IEntity instance of type 'InventoryItem' which is used as a filter on the objects to retrieve</param>
		''' <param name="purchaseReturnInstance">IEntity instance of type 'PurchaseReturn' which is used as a filter on the objects to retrieve</param>
		''' <param name="pageNumber">The page number to retrieve. If the page number is higher than the last page, the last page will be retrieved.</param>
		''' <param name="pageSize">The page size of the page to retrieve. If a page size less than 0 is passed in, the value 10 will be used instead.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>When paging is specified, sorting should be specified as well in the sortClauses to obtain a well-defined order on the resultset to page through.</remarks>
		Public Overloads Function [GetMulti](ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal inventoryItemInstance As IEntity, ByVal purchaseReturnInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This sets instance state. The factory remains on this DAO for later calls on the
			' same instance until another GetMulti assigns it, and Nothing is stored as given.
			Me.EntityFactoryToUse = entityFactoryToUse
			' The field objects only supply the detail columns used by the foreign key predicates.
			Dim fieldsToReturn As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnDetailEntity)
			' An instance passed as Nothing adds no condition. With both Nothing only Filter, if
			' given, narrows the rows.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(inventoryItemInstance, purchaseReturnInstance, fieldsToReturn)
			if Filter IsNot Nothing
				' Filter is ANDed onto the foreign key match, so it narrows, never widens, the
				' lines of a given return or product.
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
		''' <returns>A filled DataTable instance, with table name 'PurchaseReturnDetailEntity'</returns>
		''' <remarks>When paging is specified, sorting should be specified as well in the sortClauses to obtain a well-defined order on the resultset to page through.</remarks>
		Public Overridable Function [GetMultiAsDataTable](ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Builds no foreign key filter and sets no factory; selectFilter and relations alone
			' decide the rows.
			return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End function

		#End Region
		
		#Region "Custom DAO code"
		
		''' <summary>Deletes entities from the persistent storage, using the values of the fields of the passed in Entity objects passed in to determine which entities are targeted for deletion.</summary>
		''' <param name="containingTransaction">The transaction object to use for deleting this data</param>
		''' <param name="inventoryItemInstance">IEntity instance of type 'InventoryItem' which is used as a filter to find the objects to delete</param>
		''' <param name="purchaseReturnInstance">IEntity instance of type 'PurchaseReturn' which is used as a filter to find the objects to delete</param>
		''' <returns>amount of rows deleted</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal inventoryItemInstance As IEntity, ByVal purchaseReturnInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PurchaseReturnDetailEntity)
			' With both instances Nothing the bucket is empty and nothing here narrows the delete.
			' Passing only purchaseReturnInstance targets every detail line of that return.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(inventoryItemInstance, purchaseReturnInstance, fieldsToReturn)
			return MyBase.DeleteMulti(containingTransaction, bucket)
		End Function
		
		''' <summary>Updates entities in persistent storage, using the values of the fields of the passed in Entity objects passed in to determine which entities are targeted for update. 
		''' Uses the field values of the entityWithNewValues to update the entities in the persistent storage</summary>
		''' <param name="containingTransaction">The transaction object to use for updating this data</param>
		''' <param name="entityWithNewValues">The entity with a fields collection which functions as the container for the new values, the fields marked as changed will be updated</param>
		''' <param name="inventoryItemInstance">IEntity instance of type 'InventoryItem' which is used as a filter to find the objects to update</param>
		''' <param name="purchaseReturnInstance">IEntity instance of type 'PurchaseReturn' which is used as a filter to find the objects to update</param>
		''' <returns>amount of rows updated</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal inventoryItemInstance As IEntity, ByVal purchaseReturnInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseReturnDetailEntity)
			' With both instances Nothing nothing here narrows the update. Only fields marked as
			' changed in entityWithNewValues are written.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(inventoryItemInstance, purchaseReturnInstance, fieldsToReturn)
			return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, bucket)
		End Function

		''' <summary>Hook in which a DAO implementation class method can determine which connection is to be used. If a ITransaction object is passed in, is is checked if the
		''' Transaction has a connection associated. If so, this connection object is used, otherwise a new connection object is created and returned with the string specified in the appsettings
		''' file. When no Transaction object is passed in, an new connection object is created and returned.</summary>
		''' <param name="transactionToUse">the transaction to use as it was passed in on the call by the user</param>
		''' <returns>a correctly initialized IDbConnection object.</returns>
		protected overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
			' Uses the same DbUtils rule as PurchaseReturnDAO, so a transaction's connection is
			' shared by both DAOs' commands.
			return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>Hook in which a DAO implementation class method can supply the dataadapter to use when reading data.</summary>
		''' <returns>a correctly initialized DbDataAdapter object.</returns>
		protected overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			' The adapter comes from DbUtils, the helper that also supplies the connection.
			return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates a new filter clause using the passed in related entity, using this entity's mapped relation. The field which is in the relation
		''' which represents the relation to entityForFilter is compared with the value passed in. So, if the FieldIndex passed in represents a primary key,
		''' the FK which is related to it will be compared with the value passed in. </summary>
		''' <param name="inventoryItemInstance">IEntity instance of type 'InventoryItem' which is used as a filter to find the objects to delete</param>
		''' <param name="purchaseReturnInstance">IEntity instance of type 'PurchaseReturn' which is used as a filter to find the objects to delete</param>
		''' <returns>ready to use predicate expression</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal inventoryItemInstance As IEntity, ByVal purchaseReturnInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' Add joins conditions with AND. Passing both instances selects only that product's
			' lines on that return.
			Dim bucket As IPredicateExpression = new PredicateExpression()
			if inventoryItemInstance IsNot Nothing
				' Any IEntity other than an InventoryItemEntity throws InvalidCastException at
				' this cast.
				bucket.Add(new FieldCompareValuePredicate(fieldsToReturn(CInt(PurchaseReturnDetailFieldIndex.StrProductId)), ComparisonOperator.Equal, CType(inventoryItemInstance, InventoryItemEntity).StrProductId))
			End If
			if purchaseReturnInstance IsNot Nothing
				' Any IEntity other than a PurchaseReturnEntity throws InvalidCastException at
				' this cast.
				bucket.Add(new FieldCompareValuePredicate(fieldsToReturn(CInt(PurchaseReturnDetailFieldIndex.StrPurchaseReturnId)), ComparisonOperator.Equal, CType(purchaseReturnInstance, PurchaseReturnEntity).StrPurchaseReturnId))
			End If
			return bucket
		End Function
		
		#End Region
		
	End Class
End Namespace
