Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving <see cref="AssetEntity"/> objects.</summary>	
	<Serializable()> _
	Public Class AssetCollection 
		Inherits EntityCollectionBase(Of AssetEntity)
	
		#Region "Class Member Declarations"
		#End Region
	
		''' <summary>CTor. Creates a new empty collection.</summary>
		Public Sub New()
			' The AssetEntityFactory becomes EntityFactoryToUse, which every fetch in this class
			' passes to the DAO.
			MyBase.New(New AssetEntityFactory())
		End Sub

		''' <summary>CTor. Creates a new collection and adds the items in the initialContents vector to the new collection.</summary>
		''' <param name="initialContents">Contents to fill the new collection with</param>
		Public Sub New(initialContents As IList(Of AssetEntity))
			MyBase.New(New AssetEntityFactory())
			' The factory is set up by the base constructor before the initial items are added.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Creates a new empty collection using the passed in IEntityFactory instance</summary>
		''' <param name="entityFactoryToUse">The factory to use.</param>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' The given factory replaces AssetEntityFactory for every fetch, because all fetches
			' pass EntityFactoryToUse.
			MyBase.New(entityFactoryToUse)
		End Sub
		
#If Not CF Then
		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			' This constructor is only compiled when CF is not defined. It restores the state that
			' the base class serialized.
			MyBase.New(info, context)
		End Sub
#End If

		#Region "Custom Collection Code"
		
		'Place any custom collection code here
		#End Region
		
		#Region "Overrides of EntityCollectionBase"

		#Region "GetMultiManyToOne"

		''' <summary>Gets a filtered collection of AssetEntity objects, related to this entity type by means of a many-to-one relation, specialized in the Asset, filtering on the criteria as specified with this method.
		''' </summary>
		''' <param name="assetStatusInstance">Instance to fetch the related entity from.</param>
		''' <param name="assetTypeInstance">Instance to fetch the related entity from.</param>
		''' <param name="locationInstance">Instance to fetch the related entity from.</param>
		''' <param name="manufacturerInstance">Instance to fetch the related entity from.</param>
		''' <param name="vendorInstance">Instance to fetch the related entity from.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToOne(assetStatusInstance As IEntity, assetTypeInstance As IEntity, locationInstance As IEntity, manufacturerInstance As IEntity, vendorInstance As IEntity) As Boolean
			' The collection's own MaxNumberOfItemsToReturn and SortClauses are used. No extra
			' filter is applied. A page number and size of 0 request no paging.
			Return GetMultiManyToOne(assetStatusInstance, assetTypeInstance, locationInstance, manufacturerInstance, vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, DirectCast(Nothing, IPredicateExpression), 0, 0)
		End Function		

		''' <summary>Gets a filtered collection of AssetEntity objects, related to this entity type by means of a many-to-one relation, specialized in the Asset, filtering on the criteria as specified with this method.
		''' </summary>
		''' <param name="assetStatusInstance">Instance to fetch the related entity from.</param>
		''' <param name="assetTypeInstance">Instance to fetch the related entity from.</param>
		''' <param name="locationInstance">Instance to fetch the related entity from.</param>
		''' <param name="manufacturerInstance">Instance to fetch the related entity from.</param>
		''' <param name="vendorInstance">Instance to fetch the related entity from.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToOne(assetStatusInstance As IEntity, assetTypeInstance As IEntity, locationInstance As IEntity, manufacturerInstance As IEntity, vendorInstance As IEntity, Filter As IPredicateExpression) As Boolean
			' The extra filter is combined with the related instances. Limit and sort come from
			' the collection's properties, and no paging is used.
			Return GetMultiManyToOne(assetStatusInstance, assetTypeInstance, locationInstance, manufacturerInstance, vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function		

		''' <summary>Gets a filtered collection of AssetEntity objects, related to this entity type by means of a many-to-one relation, specialized in the Asset, filtering on the criteria as specified with this method.
		''' </summary>
		''' <param name="assetStatusInstance">Instance to fetch the related entity from.</param>
		''' <param name="assetTypeInstance">Instance to fetch the related entity from.</param>
		''' <param name="locationInstance">Instance to fetch the related entity from.</param>
		''' <param name="manufacturerInstance">Instance to fetch the related entity from.</param>
		''' <param name="vendorInstance">Instance to fetch the related entity from.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToOne(assetStatusInstance As IEntity, assetTypeInstance As IEntity, locationInstance As IEntity, manufacturerInstance As IEntity, vendorInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
			' A page number and size of 0 mean the whole result up to the item limit is fetched.
			Return GetMultiManyToOne(assetStatusInstance, assetTypeInstance, locationInstance, manufacturerInstance, vendorInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function		

		''' <summary>Gets a filtered collection of AssetEntity objects, related to this entity type by means of a many-to-one relation, specialized in the Asset, filtering on the criteria as specified with this method.
		''' </summary>
		''' <param name="assetStatusInstance">Instance to fetch the related entity from.</param>
		''' <param name="assetTypeInstance">Instance to fetch the related entity from.</param>
		''' <param name="locationInstance">Instance to fetch the related entity from.</param>
		''' <param name="manufacturerInstance">Instance to fetch the related entity from.</param>
		''' <param name="vendorInstance">Instance to fetch the related entity from.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>'''<param name="pageNumber">Page number to retrieve.</param>'''<param name="pageSize">Page size of the result page.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Only fields which are defined as inheritance info fields are fetched to be used as inheritance info: the other fields are set to the default value.</remarks>
		Public Overridable Overloads Function GetMultiManyToOne(assetStatusInstance As IEntity, assetTypeInstance As IEntity, locationInstance As IEntity, manufacturerInstance As IEntity, vendorInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' A single non-Nothing instance is enough to take the relation-based DAO fetch. For
			' example, passing only locationInstance sends the other four to the DAO as Nothing.
			' Only when all five are Nothing does the call fall back to a plain filtered fetch.
			Dim useAsRelatedObjectAsInstance As Boolean = False
			useAsRelatedObjectAsInstance = useAsRelatedObjectAsInstance Or (Not (assetStatusInstance Is Nothing))
			useAsRelatedObjectAsInstance = useAsRelatedObjectAsInstance Or (Not (assetTypeInstance Is Nothing))
			useAsRelatedObjectAsInstance = useAsRelatedObjectAsInstance Or (Not (locationInstance Is Nothing))
			useAsRelatedObjectAsInstance = useAsRelatedObjectAsInstance Or (Not (manufacturerInstance Is Nothing))
			useAsRelatedObjectAsInstance = useAsRelatedObjectAsInstance Or (Not (vendorInstance Is Nothing))
			If Not useAsRelatedObjectAsInstance Then
				' With no related instance, the fetch goes through the collection's own GetMulti,
				' using the same filter, limit, sort and paging and no relations. The Clear below
				' is then skipped here and left to that call. The cast gives Nothing a type so
				' that overload resolution picks the overload that takes relations.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, DirectCast(Nothing, IRelationCollection), pageNumber, pageSize)
			End If
			' When SuppressClearInGetMulti is set, fetched entities are added to the current
			' contents instead of replacing them.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			' A new DAO is created for every call, so the collection holds no DAO state between
			' calls.
			Dim dao As AssetDAO = DAOFactory.CreateAssetDAO()
			' Me is passed so the DAO fills this collection directly. MyBase.Transaction makes the
			' fetch take part in the collection's transaction when one is set. EntityFactoryToUse
			' decides which entity class each row becomes.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, assetStatusInstance, assetTypeInstance, locationInstance, manufacturerInstance, vendorInstance, pageNumber, pageSize)
		End Function		

		''' <summary>
		''' This deletes rows in the database through the DAO and returns the count it reports. The
		''' in-memory contents of this collection are neither read nor cleared. All five instances
		''' go to the DAO as given, including Nothing values; how they shape the delete is decided
		''' there.
		''' </summary>
		Public Function DeleteMultiManyToOne(assetStatusInstance As IEntity, assetTypeInstance As IEntity, locationInstance As IEntity, manufacturerInstance As IEntity, vendorInstance As IEntity) As Integer
			Dim dao As AssetDAO = DAOFactory.CreateAssetDAO()
			Return dao.DeleteMulti(MyBase.Transaction, assetStatusInstance, assetTypeInstance, locationInstance, manufacturerInstance, vendorInstance)
		End Function
		
		''' <summary>
		''' This updates matching rows in the database with the values from entityWithNewValues and
		''' returns the count the DAO reports. Entities already in this collection are not refreshed
		''' by this call. The related instances reach the DAO exactly as passed.
		''' </summary>
		Public Function UpdateMultiManyToOne(entityWithNewValues As AssetEntity, assetStatusInstance As IEntity, assetTypeInstance As IEntity, locationInstance As IEntity, manufacturerInstance As IEntity, vendorInstance As IEntity) As Integer
			Dim dao As AssetDAO = DAOFactory.CreateAssetDAO()
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, assetStatusInstance, assetTypeInstance, locationInstance, manufacturerInstance, vendorInstance)
		End Function
		#End Region

		#Region "GetMultiManyToManyUsingAssetPurchaseCollectionViaAssetPurchaseDetail"
		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'AssetPurchaseCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="assetPurchaseInstance">Instance of an entity which is the starting point of the relation</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingAssetPurchaseCollectionViaAssetPurchaseDetail(assetPurchaseInstance As IEntity) As Boolean
			' The defaults come from the collection's item limit and sort clauses, with no paging.
			Return GetMultiManyToManyUsingAssetPurchaseCollectionViaAssetPurchaseDetail(assetPurchaseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'AssetPurchaseCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="assetPurchaseInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingAssetPurchaseCollectionViaAssetPurchaseDetail(assetPurchaseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			' A page number and size of 0 mean no paging.
			Return GetMultiManyToManyUsingAssetPurchaseCollectionViaAssetPurchaseDetail(assetPurchaseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'AssetPurchaseCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="assetPurchaseInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>'''<param name="pageNumber">Page number to retrieve.</param>'''<param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingAssetPurchaseCollectionViaAssetPurchaseDetail(assetPurchaseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Each paged and prefetch variant clears the collection itself before fetching, unless
			' clearing is suppressed. No overload here takes both paging and a prefetch path.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As AssetDAO = DAOFactory.CreateAssetDAO()

			' Results for assets linked to the given asset purchase through the detail rows are
			' loaded into this collection. They are paged when a page number and size are given.
			Return dao.GetMultiUsingAssetPurchaseCollectionViaAssetPurchaseDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, assetPurchaseInstance, pageNumber, pageSize)

		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'AssetPurchaseCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="assetPurchaseInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="prefetchPathToUse">The path of entities to eagerly fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingAssetPurchaseCollectionViaAssetPurchaseDetail(assetPurchaseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch overloads have no paging. They use the collection's current item limit
			' and sort clauses.
			Return GetMultiManyToManyUsingAssetPurchaseCollectionViaAssetPurchaseDetail(assetPurchaseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'AssetPurchaseCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="assetPurchaseInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>'''<param name="prefetchPathToUse">The path of entities to eagerly fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overridable Overloads Function GetMultiManyToManyUsingAssetPurchaseCollectionViaAssetPurchaseDetail(assetPurchaseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As AssetDAO = DAOFactory.CreateAssetDAO()
			' Besides the assets, the entities named in prefetchPathToUse are loaded in the same
			' call.
			Return dao.GetMultiUsingAssetPurchaseCollectionViaAssetPurchaseDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, assetPurchaseInstance, prefetchPathToUse)
		End Function
		#End Region
		
		#Region "GetMultiManyToManyUsingAssetWasteCollectionViaAssetWasteDetail"
		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'AssetWasteCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="assetWasteInstance">Instance of an entity which is the starting point of the relation</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingAssetWasteCollectionViaAssetWasteDetail(assetWasteInstance As IEntity) As Boolean
			' The defaults come from the collection's item limit and sort clauses, with no paging.
			Return GetMultiManyToManyUsingAssetWasteCollectionViaAssetWasteDetail(assetWasteInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'AssetWasteCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="assetWasteInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingAssetWasteCollectionViaAssetWasteDetail(assetWasteInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			' A page number and size of 0 mean no paging.
			Return GetMultiManyToManyUsingAssetWasteCollectionViaAssetWasteDetail(assetWasteInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'AssetWasteCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="assetWasteInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>'''<param name="pageNumber">Page number to retrieve.</param>'''<param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingAssetWasteCollectionViaAssetWasteDetail(assetWasteInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As AssetDAO = DAOFactory.CreateAssetDAO()

			' This works like the asset purchase variant, but links through the waste detail rows
			' to the given asset waste instance.
			Return dao.GetMultiUsingAssetWasteCollectionViaAssetWasteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, assetWasteInstance, pageNumber, pageSize)

		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'AssetWasteCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="assetWasteInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="prefetchPathToUse">The path of entities to eagerly fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingAssetWasteCollectionViaAssetWasteDetail(assetWasteInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' The item limit and sort clauses come from the collection's properties.
			Return GetMultiManyToManyUsingAssetWasteCollectionViaAssetWasteDetail(assetWasteInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'AssetWasteCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="assetWasteInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>'''<param name="prefetchPathToUse">The path of entities to eagerly fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overridable Overloads Function GetMultiManyToManyUsingAssetWasteCollectionViaAssetWasteDetail(assetWasteInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As AssetDAO = DAOFactory.CreateAssetDAO()
			' Prefetched entities along prefetchPathToUse are loaded with the assets linked to the
			' given asset waste.
			Return dao.GetMultiUsingAssetWasteCollectionViaAssetWasteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, assetWasteInstance, prefetchPathToUse)
		End Function
		#End Region
		
		#Region "GetMultiManyToManyUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail"
		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'CustomerAssetSaleCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="customerAssetSaleInstance">Instance of an entity which is the starting point of the relation</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(customerAssetSaleInstance As IEntity) As Boolean
			' The defaults come from the collection's item limit and sort clauses, with no paging.
			Return GetMultiManyToManyUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(customerAssetSaleInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'CustomerAssetSaleCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="customerAssetSaleInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(customerAssetSaleInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			' A page number and size of 0 mean no paging.
			Return GetMultiManyToManyUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(customerAssetSaleInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'CustomerAssetSaleCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="customerAssetSaleInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>'''<param name="pageNumber">Page number to retrieve.</param>'''<param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(customerAssetSaleInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As AssetDAO = DAOFactory.CreateAssetDAO()

			' This works like the asset purchase variant, but links through the customer asset
			' sale detail rows.
			Return dao.GetMultiUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerAssetSaleInstance, pageNumber, pageSize)

		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'CustomerAssetSaleCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="customerAssetSaleInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="prefetchPathToUse">The path of entities to eagerly fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMultiManyToManyUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(customerAssetSaleInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' The item limit and sort clauses come from the collection's properties.
			Return GetMultiManyToManyUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(customerAssetSaleInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Gets a collection of <see cref="AssetEntity">AssetEntity</see> instances using a relation of type 'm:m', specialized in the Asset, returning the related entities of the type 'CustomerAssetSaleCollection' using the relation which is specified using the fieldIndex parameter.</summary>
		''' <param name="customerAssetSaleInstance">Instance of an entity which is the starting point of the relation</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>'''<param name="prefetchPathToUse">The path of entities to eagerly fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overridable Overloads Function GetMultiManyToManyUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(customerAssetSaleInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As AssetDAO = DAOFactory.CreateAssetDAO()
			' Prefetched entities along prefetchPathToUse are loaded with the assets linked to the
			' given customer asset sale.
			Return dao.GetMultiUsingCustomerAssetSaleCollectionViaCustomerAssetSaleDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerAssetSaleInstance, prefetchPathToUse)
		End Function
		#End Region
		
		''' <summary>Gets a datatable with the specified fields for the entities in this collection, specified by the filter passed in.</summary>
		''' <param name="selectFilter">Predicate to filter the entities with.</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>
		''' <returns>A datatable filled with the requested fields of the requested entities within this collection</returns>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
			' No relations and no paging are used.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets a datatable with the specified fields for the entities in this collection, specified by the filter passed in as well as the join information specified</summary>
		''' <param name="selectFilter">Predicate to filter the entities with.</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>''' <param name="relations">The join information to use.</param>
		''' <returns>A datatable filled with the requested fields of the requested entities within this collection</returns>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
			' A page number and size of 0 mean no paging.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Gets a datatable with the specified fields for the entities in this collection, specified by the filter passed in as well as the join information specified</summary>
		''' <param name="selectFilter">Predicate to filter the entities with.</param>''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>'''<param name="sortClauses">Sort clauses to sort the resultset.</param>''' <param name="relations">The join information to use.</param>''' <param name="pageNumber">Page number to retrieve.</param>'''<param name="pageSize">Page size of the result page.</param>
		''' <returns>A datatable filled with the requested fields of the requested entities within this collection.<br/><b>Be aware:</b> all entities which are selected will be returned. Not only the fields requested for population!</returns>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate,  maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			Dim dao As AssetDAO = DAOFactory.CreateAssetDAO()
			' The filter is passed after the sort clauses here, which is the reverse of this
			' method's parameter order. Keep that order when editing the call. As a Shared method
			' it has no collection and so no transaction to pass. The query therefore runs outside
			' any transaction held by an instance.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		#End Region

		''' <summary>Determines the value of the aggregate specified by execution of the static method GetDbAggregate() of the corresponding DAO class of the entity.</summary>
		''' <param name="fieldIndex">Aggregate function to execute</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the specified element</param>
		''' <returns>The value of the aggregate of the specified aggregate function type.</returns>
		Public Overloads Function GetScalar(fieldIndex As AssetFieldIndex, aggregateToApply As AggregateFunction) As Object
			' No expression, filter, relations or grouping are passed. The field's own expression
			' and aggregate stay unless aggregateToApply is non-zero.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Determines the value of the aggregate specified by execution of the static method GetDbAggregate() of the corresponding DAO class of the entity.</summary>
		''' <param name="fieldIndex">Aggregate function to execute</param>
		''' <param name="expressionToExecute">A scalar expression to execute.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the specified element</param>
		''' <returns>The value of the aggregate of the specified aggregate function type.</returns>
		Public Overloads Function GetScalar(fieldIndex As AssetFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			' No filter, relations or grouping are passed.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Determines the value of the aggregate specified by execution of the static method GetDbAggregate() of the corresponding DAO class of the entity.</summary>
		''' <param name="fieldIndex">Aggregate function to execute</param>
		''' <param name="expressionToExecute">A scalar expression to execute.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the specified element</param>
		''' <param name="filter">Predicate expression to limit the count to qualifying entities</param>
		''' <returns>The value of the aggregate of the specified aggregate function type.</returns>
		Public Overloads Function GetScalar(fieldIndex As AssetFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, filter As IPredicate) As Object
			' The filter limits the rows that are aggregated. No relations or grouping are used.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, Nothing)
		End Function

		''' <summary>Determines the value of the aggregate specified by execution of the static method GetDbAggregate() of the corresponding DAO class of the entity.</summary>
		''' <param name="fieldIndex">Aggregate function to execute</param>
		''' <param name="expressionToExecute">A scalar expression to execute.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the specified element</param>
		''' <param name="filter">Predicate expression to limit the count to qualifying entities</param>
		''' <param name="groupByClause">GroupBy clause to group results</param>
		''' <returns>The value of the aggregate of the specified aggregate function type.</returns>
		Public Overloads Function GetScalar(fieldIndex As AssetFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' Relations stay Nothing. The group-by clause sits last in the full overload, after
			' relations.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, groupByClause)
		End Function

		''' <summary>Determines the value of the aggregate specified by execution of the static method GetDbAggregate() of the corresponding DAO class of the entity.</summary>
		''' <param name="fieldIndex">Aggregate function to execute</param>
		''' <param name="expressionToExecute">A scalar expression to execute.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the specified element</param>
		''' <param name="filter">Predicate expression to limit the count to qualifying entities</param>
		''' <param name="relations">Relations needed</param>
		''' <returns>The value of the aggregate of the specified aggregate function type.</returns>
		''' <param name="groupByClause">GroupBy clause to group results</param>
		Public Overridable Overloads Function GetScalar(fieldIndex As AssetFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' The scalar query is built from a one-field set created from fieldIndex. Only that
			' field's expression and aggregate decide what is computed.
			Dim field As New EntityFields(1)
			field(0) = EntityFieldFactory.Create(fieldIndex)

			' A passed expression replaces the field's own expression only when the field has none
			' or the caller supplies one. Passing Nothing therefore keeps any expression the field
			' already carries. For example, a field with expression E called with Nothing still
			' uses E, while a call with X uses X.
			If field(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				field(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule, with zero meaning no aggregate. If the field
			' already holds a non-zero aggregate and the caller passes zero, the field's own
			' aggregate is kept. A non-zero aggregate from the caller always wins.
			If field(0).AggregateFunctionToApply = 0 OrElse aggregateToApply <> 0 Then
				field(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As AssetDAO = DAOFactory.CreateAssetDAO()
			' The aggregate runs inside the collection's transaction when one is set. Filter,
			' relations and groupByClause go to the DAO unchanged. The result is returned as
			' Object, with its type depending on the field and aggregate.
			Return dao.GetScalar(field, MyBase.Transaction, filter, relations, groupByClause)
		End Function

		#Region "ISerializable Members"
#End Region

		#Region "IEntityCollection Members"
		''' <summary>
		''' Creates a new <see cref="IDao">DAO</see> object of the type that is specific for this collection's child-elements type, which can be used to perform data related action, for example fetching new instances.
		''' </summary>
		''' <returns>ready to use DAO object</returns>
		''' <remarks>Used by base classes like <see cref="EntityCollectionBase">EntityCollectionBase</see> to be able to be agnostic to specific types of entities</remarks>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base classes call this to get a DAO for this entity type without knowing the type. A
			' new instance is returned each time.
			Return DAOFactory.CreateAssetDAO()
		End Function
		
		''' <summary>
		''' Creates a new <see cref="ITransaction">transaction object</see> which uses the isolation level and the name passed in.
		''' </summary>
		''' <remarks>Used by base classes like <see cref="EntityCollectionBase">EntityCollectionBase</see> to be able to be agnostic to specifici types of entities</remarks>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			' The isolation level and name are handed straight to the new Transaction.
			Return New Transaction(levelOfIsolation, name)
		End Function
#End Region
	End Class
End Namespace
