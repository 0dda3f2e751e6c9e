Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace CollectionClasses
	''' <summary> Collection of objects of the type InventoryItemEntity</summary>
	<Serializable()> _
	Public Class InventoryItemCollection
		Inherits EntityCollectionBase(Of InventoryItemEntity)

		''' <summary> CTor</summary>
		Public Sub New()
			' The factory given to the base is what creates each InventoryItemEntity during a
			' fetch, unless a caller supplies another through the third constructor.
			MyBase.New(New InventoryItemEntityFactory())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="initialContents">Initial contents of this collection. Collection will contain direct references to the elements in this list.</param>
		Public Sub New(ByVal initialContents As IList(Of InventoryItemEntity))
			MyBase.New(New InventoryItemEntityFactory())
			' The entities from the list are added as they are, so changes made through this
			' collection are also seen through the caller's list, and the other way round.
			Me.AddRange(initialContents)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="entityFactoryToUse">factory to use when creating new element inside the collection</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' Every fetch below passes MyBase.EntityFactoryToUse to the DAO, so the factory given
			' here decides what type of element is created.
			MyBase.New(entityFactoryToUse)
		End Sub


		''' <summary> CTor for serialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The Serializable attribute needs this constructor for deserialization. It is
			' Protected, so only the runtime and subclasses reach it.
			MyBase.New(info, context)
		End Sub


		''' <summary>Fills this collection with all Entities which are related to the passed in entity through many-to-one (element->many to many). Uses the passed in transaction.</summary>
		''' <param name="categoryInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		''' <param name="manufacturerInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		''' <param name="unitOfMeasurementInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		Public Function GetMultiManyToOne(ByVal categoryInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal unitOfMeasurementInstance As IEntity) As Boolean
			' The row limit and sort order come from the collection's current settings. No extra
			' filter is applied, and 0, 0 asks for no paging.
			Return Me.GetMultiManyToOne(categoryInstance, manufacturerInstance, unitOfMeasurementInstance, MyBase.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function


		''' <summary>Fills this collection with all Entities which are related to the passed in entity through many-to-one (element->many to many). Uses the passed in transaction.</summary>
		''' <param name="categoryInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		''' <param name="manufacturerInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		''' <param name="unitOfMeasurementInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		Public Function GetMultiManyToOne(ByVal categoryInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal unitOfMeasurementInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Filter is the only value the caller adds. The row limit, the sort order and the 0, 0
			' no-paging values are taken as in the shortest overload.
			Return Me.GetMultiManyToOne(categoryInstance, manufacturerInstance, unitOfMeasurementInstance, MyBase.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function


		''' <summary>Fills this collection with all Entities which are related to the passed in entity through many-to-one (element->many to many). Uses the passed in transaction.</summary>
		''' <param name="categoryInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		''' <param name="manufacturerInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		''' <param name="unitOfMeasurementInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToOne(ByVal categoryInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal unitOfMeasurementInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Paging is fixed at 0, 0 here, so only the full overload can fetch a single page of
			' related items.
			Return Me.GetMultiManyToOne(categoryInstance, manufacturerInstance, unitOfMeasurementInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function


		''' <summary>Fills this collection with all Entities which are related to the passed in entity through many-to-one (element->many to many). Uses the passed in transaction.</summary>
		''' <param name="categoryInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		''' <param name="manufacturerInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		''' <param name="unitOfMeasurementInstance">The instance passed as ManyToManyEntity for the collection to fill</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Overridable Function GetMultiManyToOne(ByVal categoryInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal unitOfMeasurementInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim requiredEnumarable As Boolean = False
			' requiredEnumarable turns True as soon as any one of the three instances is set.
			' Setting only one of them, for example the category, is enough to take the
			' related-fetch path below. The Or chain does not short-circuit, but each term is a
			' plain Nothing test, so evaluating all three has no side effect.
			requiredEnumarable = requiredEnumarable Or Not (categoryInstance Is Nothing)
			requiredEnumarable = requiredEnumarable Or Not (manufacturerInstance Is Nothing)
			requiredEnumarable = requiredEnumarable Or Not (unitOfMeasurementInstance Is Nothing)
			' When all three instances are Nothing, this is not a related fetch at all. It becomes
			' a plain GetMulti over Filter alone, with Nothing for relations. The result is then
			' bounded only by Filter, the row limit and paging, and not by any category, maker or
			' unit. If Filter is Nothing too, nothing narrows the set except
			' maxNumberOfItemsToReturn and paging.
			If Not requiredEnumarable Then
				' On this path the clear step below is never reached. Whether the collection is
				' emptied first is left entirely to GetMulti.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' The collection is emptied before the DAO fills it, so by default a fetch replaces
			' what was held. When SuppressClearInGetMulti is set, the current elements stay and
			' the DAO is handed a collection that is not empty. Keep this step before the DAO
			' call, or the clear would wipe the rows just fetched.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' Me is passed as the target, so this instance is filled in place and the Boolean
			' comes straight back from the DAO. All three instances go on as given, and those left
			' Nothing are passed as Nothing. The work runs under whatever MyBase.Transaction holds
			' for this collection at the time of the call.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, categoryInstance, manufacturerInstance, unitOfMeasurementInstance, pageNumber, pageSize)
		End Function

		''' <summary>Deletes all related entities which have a many-to-one (element->many to many) relationship with the passed in entity. Uses the passed in transaction.</summary>
		''' <param name="categoryInstance">The instance passed as ManyToManyEntity for the collection to be deleted</param>
		''' <param name="manufacturerInstance">The instance passed as ManyToManyEntity for the collection to be deleted</param>
		''' <param name="unitOfMeasurementInstance">The instance passed as ManyToManyEntity for the collection to be deleted</param>
		''' <returns>The number of affected rows in the database.</returns>
		Public Function DeleteMultiManyToOne(ByVal categoryInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal unitOfMeasurementInstance As IEntity) As Integer
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' This collection is not handed to the DAO. Elements already loaded here stay in
			' memory, unchanged, even when their rows are deleted. The count returned is the DAO's
			' number of affected rows, so zero means nothing was removed.
			Return dao.DeleteMulti(MyBase.Transaction, categoryInstance, manufacturerInstance, unitOfMeasurementInstance)
		End Function

		''' <summary>Updates a list of entities in the database which have a many-to-one (element->many to many) relationship with the passed in entity. Uses the passed in transaction.</summary>
		''' <param name="entityWithNewValues">Entity having the new values to set.</param>
		''' <param name="categoryInstance">The instance passed as ManyToManyEntity for the collection to be updated</param>
		''' <param name="manufacturerInstance">The instance passed as ManyToManyEntity for the collection to be updated</param>
		''' <param name="unitOfMeasurementInstance">The instance passed as ManyToManyEntity for the collection to be updated</param>
		''' <returns>The number of affected rows in the database.</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As InventoryItemEntity, ByVal categoryInstance As IEntity, ByVal manufacturerInstance As IEntity, ByVal unitOfMeasurementInstance As IEntity) As Integer
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' As with the delete, this collection's elements are not passed and keep their old
			' values after the update, so they must be fetched again to show the new ones. There
			' is no branch here for all three instances being Nothing, as GetMultiManyToOne has,
			' and the instances go to the DAO exactly as given.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, categoryInstance, manufacturerInstance, unitOfMeasurementInstance)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerDeliveryNoteInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(ByVal customerDeliveryNoteInstance As IEntity) As Boolean
			' The collection's row limit and sort are used, and 0, 0 selects the no-paging values
			' of the paged overload.
			Return Me.GetMultiManyToManyUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(customerDeliveryNoteInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerDeliveryNoteInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(ByVal customerDeliveryNoteInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Paging is fixed at 0, 0, so only the five-argument overload can return a single page
			' of items.
			Return Me.GetMultiManyToManyUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(customerDeliveryNoteInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerDeliveryNoteInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(ByVal customerDeliveryNoteInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Cleared first unless SuppressClearInGetMulti is set, so a repeated fetch for another
			' delivery note replaces the earlier items instead of adding to them.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' No Nothing check is made on customerDeliveryNoteInstance, unlike GetMultiManyToOne.
			' The instance goes to the DAO as given, together with the row limit, sort, paging and
			' this collection as the target.
			Return dao.GetMultiUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerDeliveryNoteInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerDeliveryNoteInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(ByVal customerDeliveryNoteInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This resolves to the prefetch overload, which takes no page number or size. A
			' prefetch path and paging cannot be combined through this class.
			Return Me.GetMultiManyToManyUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(customerDeliveryNoteInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerDeliveryNoteInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(ByVal customerDeliveryNoteInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The same clear rule as the paged overload applies, so a prefetching fetch also
			' replaces the contents unless clearing is suppressed.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' The prefetch path is handed to the DAO unchanged. Nothing here checks whether it
			' suits InventoryItemEntity.
			Return dao.GetMultiUsingCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerDeliveryNoteInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerQuotationInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingCustomerQuotationCollectionViaCustomerQuotationDetail(ByVal customerQuotationInstance As IEntity) As Boolean
			' The collection defaults are used for limit and sort, and 0, 0 means no paging.
			Return Me.GetMultiManyToManyUsingCustomerQuotationCollectionViaCustomerQuotationDetail(customerQuotationInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerQuotationInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingCustomerQuotationCollectionViaCustomerQuotationDetail(ByVal customerQuotationInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingCustomerQuotationCollectionViaCustomerQuotationDetail(customerQuotationInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerQuotationInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingCustomerQuotationCollectionViaCustomerQuotationDetail(ByVal customerQuotationInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Cleared before the DAO call unless SuppressClearInGetMulti is set, so the items of
			' one quotation do not mix with those of an earlier fetch.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' customerQuotationInstance is passed without a Nothing check. What an empty instance
			' yields is up to the DAO.
			Return dao.GetMultiUsingCustomerQuotationCollectionViaCustomerQuotationDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerQuotationInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerQuotationInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingCustomerQuotationCollectionViaCustomerQuotationDetail(ByVal customerQuotationInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This leads to the prefetch overload, which has no paging. Use the five-argument
			' overload when a page is needed.
			Return Me.GetMultiManyToManyUsingCustomerQuotationCollectionViaCustomerQuotationDetail(customerQuotationInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerQuotationInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCustomerQuotationCollectionViaCustomerQuotationDetail(ByVal customerQuotationInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' The prefetch path is passed as given, together with this collection as the target.
			Return dao.GetMultiUsingCustomerQuotationCollectionViaCustomerQuotationDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerQuotationInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerReturnInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingCustomerReturnCollectionViaCustomerReturnDetail(ByVal customerReturnInstance As IEntity) As Boolean
			' Limit and sort come from the collection, with 0, 0 for no paging.
			Return Me.GetMultiManyToManyUsingCustomerReturnCollectionViaCustomerReturnDetail(customerReturnInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerReturnInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingCustomerReturnCollectionViaCustomerReturnDetail(ByVal customerReturnInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingCustomerReturnCollectionViaCustomerReturnDetail(customerReturnInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerReturnInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingCustomerReturnCollectionViaCustomerReturnDetail(ByVal customerReturnInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear comes first so that a fetch for one return replaces the items held, unless
			' SuppressClearInGetMulti asks to keep them.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' customerReturnInstance goes to the DAO without a Nothing check. There is no fallback
			' to a plain fetch as GetMultiManyToOne has.
			Return dao.GetMultiUsingCustomerReturnCollectionViaCustomerReturnDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerReturnInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerReturnInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingCustomerReturnCollectionViaCustomerReturnDetail(ByVal customerReturnInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This resolves to the prefetch overload, so no page can be requested along with a
			' prefetch path.
			Return Me.GetMultiManyToManyUsingCustomerReturnCollectionViaCustomerReturnDetail(customerReturnInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerReturnInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCustomerReturnCollectionViaCustomerReturnDetail(ByVal customerReturnInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			Return dao.GetMultiUsingCustomerReturnCollectionViaCustomerReturnDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerReturnInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerSaleInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingCustomerSaleCollectionViaCustomerSaleDetail(ByVal customerSaleInstance As IEntity) As Boolean
			' The collection defaults are used for limit and sort, and 0, 0 means no paging.
			Return Me.GetMultiManyToManyUsingCustomerSaleCollectionViaCustomerSaleDetail(customerSaleInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerSaleInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingCustomerSaleCollectionViaCustomerSaleDetail(ByVal customerSaleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingCustomerSaleCollectionViaCustomerSaleDetail(customerSaleInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerSaleInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingCustomerSaleCollectionViaCustomerSaleDetail(ByVal customerSaleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' By default the contents are replaced. With SuppressClearInGetMulti set, sale items
			' are added to a collection that still holds its old elements.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' customerSaleInstance is passed on as given, with the paging values untouched.
			Return dao.GetMultiUsingCustomerSaleCollectionViaCustomerSaleDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerSaleInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerSaleInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingCustomerSaleCollectionViaCustomerSaleDetail(ByVal customerSaleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This goes to the prefetch overload, which cannot page.
			Return Me.GetMultiManyToManyUsingCustomerSaleCollectionViaCustomerSaleDetail(customerSaleInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="customerSaleInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCustomerSaleCollectionViaCustomerSaleDetail(ByVal customerSaleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			Return dao.GetMultiUsingCustomerSaleCollectionViaCustomerSaleDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerSaleInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="posInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingPosCollectionViaPosdetail(ByVal posInstance As IEntity) As Boolean
			' Limit and sort come from the collection, with 0, 0 for no paging.
			Return Me.GetMultiManyToManyUsingPosCollectionViaPosdetail(posInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="posInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingPosCollectionViaPosdetail(ByVal posInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingPosCollectionViaPosdetail(posInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="posInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingPosCollectionViaPosdetail(ByVal posInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear keeps items from an earlier Pos fetch from staying in the collection,
			' unless clearing is suppressed.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' posInstance goes to the DAO with no Nothing check.
			Return dao.GetMultiUsingPosCollectionViaPosdetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, posInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="posInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingPosCollectionViaPosdetail(ByVal posInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This resolves to the prefetch overload, so no page is available here.
			Return Me.GetMultiManyToManyUsingPosCollectionViaPosdetail(posInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="posInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingPosCollectionViaPosdetail(ByVal posInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			Return dao.GetMultiUsingPosCollectionViaPosdetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, posInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseDetail(ByVal purchaseInstance As IEntity) As Boolean
			' The collection defaults are used, and 0, 0 means no paging.
			Return Me.GetMultiManyToManyUsingPurchaseCollectionViaPurchaseDetail(purchaseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseDetail(ByVal purchaseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingPurchaseCollectionViaPurchaseDetail(purchaseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseDetail(ByVal purchaseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is emptied first unless SuppressClearInGetMulti is set, so a fetch
			' for one purchase replaces the previous items.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' purchaseInstance is passed on without a Nothing check.
			Return dao.GetMultiUsingPurchaseCollectionViaPurchaseDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, purchaseInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseDetail(ByVal purchaseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This leads to the prefetch overload, which has no paging.
			Return Me.GetMultiManyToManyUsingPurchaseCollectionViaPurchaseDetail(purchaseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseDetail(ByVal purchaseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			Return dao.GetMultiUsingPurchaseCollectionViaPurchaseDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, purchaseInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseOrderInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingPurchaseOrderCollectionViaPurchaseOrderDetail(ByVal purchaseOrderInstance As IEntity) As Boolean
			' Limit and sort come from the collection, with 0, 0 for no paging.
			Return Me.GetMultiManyToManyUsingPurchaseOrderCollectionViaPurchaseOrderDetail(purchaseOrderInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseOrderInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingPurchaseOrderCollectionViaPurchaseOrderDetail(ByVal purchaseOrderInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingPurchaseOrderCollectionViaPurchaseOrderDetail(purchaseOrderInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseOrderInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingPurchaseOrderCollectionViaPurchaseOrderDetail(ByVal purchaseOrderInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is emptied first unless SuppressClearInGetMulti is set, so the items
			' of one purchase order replace the earlier contents.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' purchaseOrderInstance goes to the DAO as given.
			Return dao.GetMultiUsingPurchaseOrderCollectionViaPurchaseOrderDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, purchaseOrderInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseOrderInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingPurchaseOrderCollectionViaPurchaseOrderDetail(ByVal purchaseOrderInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This resolves to the prefetch overload, so a page cannot be requested here.
			Return Me.GetMultiManyToManyUsingPurchaseOrderCollectionViaPurchaseOrderDetail(purchaseOrderInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseOrderInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingPurchaseOrderCollectionViaPurchaseOrderDetail(ByVal purchaseOrderInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			Return dao.GetMultiUsingPurchaseOrderCollectionViaPurchaseOrderDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, purchaseOrderInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseReturnInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingPurchaseReturnCollectionViaPurchaseReturnDetail(ByVal purchaseReturnInstance As IEntity) As Boolean
			' The collection defaults are used, and 0, 0 means no paging.
			Return Me.GetMultiManyToManyUsingPurchaseReturnCollectionViaPurchaseReturnDetail(purchaseReturnInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseReturnInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingPurchaseReturnCollectionViaPurchaseReturnDetail(ByVal purchaseReturnInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingPurchaseReturnCollectionViaPurchaseReturnDetail(purchaseReturnInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseReturnInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingPurchaseReturnCollectionViaPurchaseReturnDetail(ByVal purchaseReturnInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear happens before the fetch unless SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' purchaseReturnInstance is passed with no Nothing check and no fallback.
			Return dao.GetMultiUsingPurchaseReturnCollectionViaPurchaseReturnDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, purchaseReturnInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseReturnInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingPurchaseReturnCollectionViaPurchaseReturnDetail(ByVal purchaseReturnInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This goes to the prefetch overload, which cannot page.
			Return Me.GetMultiManyToManyUsingPurchaseReturnCollectionViaPurchaseReturnDetail(purchaseReturnInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="purchaseReturnInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingPurchaseReturnCollectionViaPurchaseReturnDetail(ByVal purchaseReturnInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			Return dao.GetMultiUsingPurchaseReturnCollectionViaPurchaseReturnDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, purchaseReturnInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="requestForProposalInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingRequestForProposalCollectionViaRequestForProposalDetail(ByVal requestForProposalInstance As IEntity) As Boolean
			' Limit and sort come from the collection, with 0, 0 for no paging.
			Return Me.GetMultiManyToManyUsingRequestForProposalCollectionViaRequestForProposalDetail(requestForProposalInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="requestForProposalInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingRequestForProposalCollectionViaRequestForProposalDetail(ByVal requestForProposalInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingRequestForProposalCollectionViaRequestForProposalDetail(requestForProposalInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="requestForProposalInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingRequestForProposalCollectionViaRequestForProposalDetail(ByVal requestForProposalInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear comes first so that proposal items replace earlier contents, unless
			' SuppressClearInGetMulti is set.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' requestForProposalInstance is passed on unchecked, together with the paging values.
			Return dao.GetMultiUsingRequestForProposalCollectionViaRequestForProposalDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, requestForProposalInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="requestForProposalInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingRequestForProposalCollectionViaRequestForProposalDetail(ByVal requestForProposalInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This resolves to the prefetch overload, which has no paging.
			Return Me.GetMultiManyToManyUsingRequestForProposalCollectionViaRequestForProposalDetail(requestForProposalInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="requestForProposalInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingRequestForProposalCollectionViaRequestForProposalDetail(ByVal requestForProposalInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			Return dao.GetMultiUsingRequestForProposalCollectionViaRequestForProposalDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, requestForProposalInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockAdjustmentInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingStockAdjustmentCollectionViaStockAdjustmentDetail(ByVal stockAdjustmentInstance As IEntity) As Boolean
			' The collection defaults are used, and 0, 0 means no paging.
			Return Me.GetMultiManyToManyUsingStockAdjustmentCollectionViaStockAdjustmentDetail(stockAdjustmentInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockAdjustmentInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingStockAdjustmentCollectionViaStockAdjustmentDetail(ByVal stockAdjustmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingStockAdjustmentCollectionViaStockAdjustmentDetail(stockAdjustmentInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockAdjustmentInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingStockAdjustmentCollectionViaStockAdjustmentDetail(ByVal stockAdjustmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is emptied first unless SuppressClearInGetMulti is set, so one
			' adjustment's items replace the earlier ones.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' stockAdjustmentInstance goes to the DAO as given.
			Return dao.GetMultiUsingStockAdjustmentCollectionViaStockAdjustmentDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, stockAdjustmentInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockAdjustmentInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingStockAdjustmentCollectionViaStockAdjustmentDetail(ByVal stockAdjustmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This leads to the prefetch overload, so no page is available.
			Return Me.GetMultiManyToManyUsingStockAdjustmentCollectionViaStockAdjustmentDetail(stockAdjustmentInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockAdjustmentInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingStockAdjustmentCollectionViaStockAdjustmentDetail(ByVal stockAdjustmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			Return dao.GetMultiUsingStockAdjustmentCollectionViaStockAdjustmentDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, stockAdjustmentInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockTransferInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingStockTransferCollectionViaStockTransferDetail(ByVal stockTransferInstance As IEntity) As Boolean
			' Limit and sort come from the collection, with 0, 0 for no paging.
			Return Me.GetMultiManyToManyUsingStockTransferCollectionViaStockTransferDetail(stockTransferInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockTransferInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingStockTransferCollectionViaStockTransferDetail(ByVal stockTransferInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingStockTransferCollectionViaStockTransferDetail(stockTransferInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockTransferInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingStockTransferCollectionViaStockTransferDetail(ByVal stockTransferInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is cleared before the fetch unless SuppressClearInGetMulti asks to
			' keep its elements.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' stockTransferInstance is passed with no Nothing check.
			Return dao.GetMultiUsingStockTransferCollectionViaStockTransferDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, stockTransferInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockTransferInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingStockTransferCollectionViaStockTransferDetail(ByVal stockTransferInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This resolves to the prefetch overload, which cannot page.
			Return Me.GetMultiManyToManyUsingStockTransferCollectionViaStockTransferDetail(stockTransferInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockTransferInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingStockTransferCollectionViaStockTransferDetail(ByVal stockTransferInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			Return dao.GetMultiUsingStockTransferCollectionViaStockTransferDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, stockTransferInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockWasteInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingStockWasteCollectionViaStockWasteDetail(ByVal stockWasteInstance As IEntity) As Boolean
			' The collection defaults are used, and 0, 0 means no paging.
			Return Me.GetMultiManyToManyUsingStockWasteCollectionViaStockWasteDetail(stockWasteInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockWasteInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingStockWasteCollectionViaStockWasteDetail(ByVal stockWasteInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingStockWasteCollectionViaStockWasteDetail(stockWasteInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockWasteInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingStockWasteCollectionViaStockWasteDetail(ByVal stockWasteInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear comes first unless SuppressClearInGetMulti is set, so the waste items
			' replace what was held.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' stockWasteInstance goes to the DAO unchecked.
			Return dao.GetMultiUsingStockWasteCollectionViaStockWasteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, stockWasteInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockWasteInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingStockWasteCollectionViaStockWasteDetail(ByVal stockWasteInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This goes to the prefetch overload, which has no paging.
			Return Me.GetMultiManyToManyUsingStockWasteCollectionViaStockWasteDetail(stockWasteInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="stockWasteInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingStockWasteCollectionViaStockWasteDetail(ByVal stockWasteInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			Return dao.GetMultiUsingStockWasteCollectionViaStockWasteDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, stockWasteInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="warehouseInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaInventoryStock(ByVal warehouseInstance As IEntity) As Boolean
			' Limit and sort come from the collection, with 0, 0 for no paging.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaInventoryStock(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="warehouseInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaInventoryStock(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaInventoryStock(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="warehouseInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaInventoryStock(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is emptied first unless SuppressClearInGetMulti is set, so a fetch
			' for one warehouse replaces the items of another.
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' warehouseInstance is passed on as given, together with this collection as the target
			' and the paging values.
			Return dao.GetMultiUsingWarehouseCollectionViaInventoryStock(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="warehouseInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaInventoryStock(ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This resolves to the prefetch overload, so a prefetch path and a page cannot be
			' combined.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaInventoryStock(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function


		''' <summary>Fills this collection with all entities which which are related to the passed in entity through the specified many-to-many relation, specified by type. </summary>
		''' <param name="warehouseInstance">The instance passed as a related entity to relate the entities to be fetched to.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the Entities inside the returned List, e.g. SortExpression.Add(ManyToManyFields.Fieldindex, ListSortDirection.Ascending)</param>
		''' <param name="prefetchPathToUse">instance of the prefetchpath object to use.</param>
		Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaInventoryStock(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If (Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' The prefetch path is handed to the DAO unchanged, under MyBase.Transaction for this
			' collection.
			Return dao.GetMultiUsingWarehouseCollectionViaInventoryStock(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
		End Function


#Region "Custom Collection Code"
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			' Relations Nothing means selectFilter can only refer to fields reachable without a
			' join. Page number and size of 0 are the values used throughout this class when no
			' page is asked for.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Page number and size are passed as 0, the no-paging values used by the other short
			' overloads.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>
		''' The result is a DataTable and not entities, so no InventoryItemEntity objects are
		''' created and no collection is filled.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' The DAO takes its arguments in a different order from this method:
			' maxNumberOfItemsToReturn and sortClauses come first, then selectFilter, then
			' relations. Swapping them here would not be caught when filter and relations are both
			' Nothing. Because the method is Shared, no transaction is passed, so the read does
			' not join the transaction of any collection instance.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

#End Region


		''' <summary>
		''' Retrieves a scalar value using the Dynamic List mechanism 
		''' </summary>
		''' <param name="fieldIndex">Index of the field to execute the aggregate on</param>
		''' <returns>the scalar value which is the result of the function and the expression applied to the field, or null if an error occured.</returns>
		Public Function GetScalar(ByVal fieldIndex As InventoryItemFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Expression, filter, relations and group-by are all Nothing, so the aggregate covers
			' every row the DAO reads for the field. Any expression or aggregate the created field
			' carries itself is kept where the rule below allows.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Retrieves a scalar value using the Dynamic List mechanism 
		''' </summary>
		''' <param name="fieldIndex">Index of the field to execute the aggregate on</param>
		''' <param name="expressionToExecute">Expression to execute</param>
		''' <returns>the scalar value which is the result of the function and the expression applied to the field, or null if an error occured.</returns>
		Public Function GetScalar(ByVal fieldIndex As InventoryItemFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' Only the expression is supplied. Filter, relations and group-by are Nothing, so the
			' aggregate is not narrowed to any subset of rows.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Retrieves a scalar value using the Dynamic List mechanism 
		''' </summary>
		''' <param name="fieldIndex">Index of the field to execute the aggregate on</param>
		''' <param name="expressionToExecute">Expression to execute</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>the scalar value which is the result of the function and the expression applied to the field, or null if an error occured.</returns>
		Public Function GetScalar(ByVal fieldIndex As InventoryItemFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' Relations and group-by are Nothing, so Filter must be satisfiable from the item's
			' own fields.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>
		''' Retrieves a scalar value using the Dynamic List mechanism 
		''' </summary>
		''' <param name="fieldIndex">Index of the field to execute the aggregate on</param>
		''' <param name="expressionToExecute">Expression to execute</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <param name="groupByClause">The group by clause to apply.</param>
		''' <returns>the scalar value which is the result of the function and the expression applied to the field, or null if an error occured.</returns>
		Public Function GetScalar(ByVal fieldIndex As InventoryItemFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Nothing goes into the relations slot, which precedes groupByClause in the full
			' overload. A filter or group-by that needs a join must therefore use the six-argument
			' overload instead.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>
		''' Retrieves a scalar value using the Dynamic List mechanism 
		''' </summary>
		''' <param name="fieldIndex">Index of the field to execute the aggregate on</param>
		''' <param name="expressionToExecute">Expression to execute</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <param name="relations">Collection of relations which might be necessary for the filter or the groupbyclause.</param>
		''' <returns>the scalar value which is the result of the function and the expression applied to the field, or null if an error occured.</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As InventoryItemFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A one-field set is built because the aggregate is taken over a single column, the
			' one named by fieldIndex.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' An expression is written onto the field only when the field has none, or when the
			' caller supplies one. Passing Nothing keeps any expression the created field already
			' carries, while a non-Nothing argument always replaces it.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The same rule holds for the aggregate: AggregateFunction.None from the caller leaves
			' the field's own aggregate in place, and any other value overrides it. For example,
			' passing Sum onto a field that has None gives Sum. Passing None onto a field that
			' already has Count keeps Count. Passing None onto a field with None leaves no
			' aggregate at all.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			Dim dao As InventoryItemDAO = DAOFactory.CreateInventoryItemDAO()
			' The elements of this collection play no part here. The scalar comes from the DAO
			' over Filter, relations and groupByClause, and runs under MyBase.Transaction for this
			' instance.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function


		''' <summary> Creates the DAO instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class obtains its DAO through this override, so it gets the same DAO type
			' that the explicit calls in this class create.
			Return DAOFactory.CreateInventoryItemDAO()
		End Function

		''' <summary> Creates a new transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' The isolation level and name are passed on unchanged to the new Transaction.
			Return New Transaction(levelOfIsolation, name)
		End Function

	End Class
End Namespace
