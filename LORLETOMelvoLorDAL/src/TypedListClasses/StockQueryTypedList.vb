Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace TypedListClasses

	''' <summary>Typed list of type 'StockQuery'. </summary>
	<Serializable(), DesignerCategory("Code"), ToolboxItem(True), DesignTimeVisible(True)> _
	Public Class StockQueryTypedList
		Inherits TypedListBase(Of StockQueryRow)
		Implements ITypedListLgp
#Region "Class Member Declarations"
		Private _columnStrWarehouseId As DataColumn
		Private _columnStrProductId As DataColumn
		Private _columnDecQty As DataColumn
		Private _columnDecLastCostPrice As DataColumn
		Private _columnStrProductCategory As DataColumn
		Private _columnStrManufacturerId As DataColumn
		Private _columnDecAverageCostPrice As DataColumn
		Private _columnDecPriceLevel1 As DataColumn
		Private _columnDecPriceLevel2 As DataColumn
		Private _columnDecMaximumDiscount As DataColumn
		Private _columnDecQuantityOnHand As DataColumn
		Private _columnDecReorderQuantity As DataColumn
		Private _columnDecQuantityOnOrder As DataColumn
		Private _columnBlnActive As DataColumn
		Private _columnStrDescriptionEn As DataColumn
		Private _columnStrDescriptionAr As DataColumn
		Private _columnBlnNonStockItem As DataColumn
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
		
		''' <summary>
		''' Must equal the DefineField calls in BuildResultset (indexes 0 to 16) and the columns
		''' added in InitClass. Raising it without defining the extra field leaves an empty slot in
		''' the resultset.
		''' </summary>
		Private Const AmountOfFields As Integer = 17
#End Region

#Region "Class Property Declarations"

		''' <summary>Returns the collection with custom properties. Don't use this collection to add custom properties to, as it can be shared between instances of this typed list class. To set typed list specific custom properties, override the Custom Property support methods or SetupCustomPropertyHashtables</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				' The same instance is shared by every StockQueryTypedList, so changes made
				' through it are seen by all of them.
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the collection with custom properties for a database field. Don't use this collection to add custom properties to, as it can be shared between instances of this typed list class. To set typed list specific custom properties, override the Custom Property support methods or SetupCustomPropertyHashtables</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				' Shared across instances. It holds one inner hashtable per field name, keyed by
				' the column names used in InitClass.
				Return _fieldsCustomProperties
			End Get
		End Property

#End Region

#Region "Class Constructor"

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this type is used.</summary>
		Shared Sub New()
			' Runs once, before first use of the type, so the shared hashtables exist before any
			' instance or shared property reads them.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary>CTor. Initializes the collection, initializes all tables held by this collection.</summary>
		Public Sub New()
			' "StockQuery" is the table name this list reports.
			MyBase.New("StockQuery")
			InitClass(false)
		End Sub

		''' <summary>CTor. Initializes the collection, initializes all tables held by this collection.</summary>
		''' <param name="obeyWeakRelations">When set to true, weak relations set in the resultset relations are obeyed, otherwise not.</param>
		Public Sub New(ByVal obeyWeakRelations As Boolean)
			' The flag is stored by InitClass and copied into each relation collection that
			' BuildRelationSet builds.
			MyBase.New("StockQuery")
			InitClass(obeyWeakRelations)
		End Sub

		''' <summary>Protected CTor for deserialization.</summary>
		''' <param name="info">The serialization info object to deserialize objects from.</param>
		''' <param name="context">The streaming context.</param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The base constructor restores the columns from the serialized data, so they are only
			' looked up here, not added again.
			InitMembers()
		End Sub
#End Region

#Region "Class Methods"

		public Function Fill() As Boolean
			' A limit of 0 means no row limit, and a page number and size of 0 leave the result
			' unpaged. No filter, sort, transaction or grouping is applied.
			return Fill(0, nothing, true, Nothing, Nothing, Nothing, 0, 0)
		End Function
		
		''' <summary>Fills itself with the an empty resultset of fields as specified with the filter, sort clauses, limit and relations specified. All fields as specified in the BuildResultset() method are retrieved. Only with ad-hoc resultsets the relations parameter is of any use, other typed lists build their own resultset and therefore their own relations</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The sort clauses to use for sorting the returned elements, for use in the ORDER BY clause.  If not specified, no sorting is done (default)</param>
		''' <returns>True if Fill succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, true, Nothing, Nothing, Nothing, 0, 0)
		End Function		


		''' <summary>Fills itself with the an empty resultset of fields as specified with the filter, sort clauses, limit and relations specified. All fields as specified in the BuildResultset() method are retrieved. Only with ad-hoc resultsets the relations parameter is of any use, other typed lists build their own resultset and therefore their own relations</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The sort clauses to use for sorting the returned elements, for use in the ORDER BY clause.  If not specified, no sorting is done (default)</param>
		''' <param name="allowDuplicates">Value which is ignored for typed lists</param>
		''' <returns>True if Fill succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean) As Boolean
			' allowDuplicates is passed along but ignored for typed lists.
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function		


		''' <summary>Fills itself with the an empty resultset of fields as specified with the filter, sort clauses, limit and relations specified. All fields as specified in the BuildResultset() method are retrieved. Only with ad-hoc resultsets the relations parameter is of any use, other typed lists build their own resultset and therefore their own relations</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The sort clauses to use for sorting the returned elements, for use in the ORDER BY clause.  If not specified, no sorting is done (default)</param>
		''' <param name="selectFilter">Optional filter to limit the resultset to specified elements only. </param>
		''' <param name="allowDuplicates">Value which is ignored for typed lists</param>
		''' <returns>True if Fill succeeded, false otherwise</returns>
		Public Overridable Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate) As Boolean
			' Overridable, unlike most overloads. Overriding this does not change the overloads
			' that carry a transaction, since they call the full overload directly.
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function


		''' <summary>Fills itself with the an empty resultset of fields as specified with the filter, sort clauses, limit and relations specified. All fields as specified in the BuildResultset() method are retrieved. Only with ad-hoc resultsets the relations parameter is of any use, other typed lists build their own resultset and therefore their own relations</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The sort clauses to use for sorting the returned elements, for use in the ORDER BY clause.  If not specified, no sorting is done (default)</param>
		''' <param name="selectFilter">Optional filter to limit the resultset to specified elements only. </param>
		''' <param name="allowDuplicates">Value which is ignored for typed lists</param>
		''' <param name="transactionToUse">Transaction the fetch has to take part in, if any.</param>
		''' <returns>True if Fill succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function


		''' <summary>Fills itself with the an empty resultset of fields as specified with the filter, sort clauses, limit and relations specified. All fields as specified in the BuildResultset() method are retrieved. Only with ad-hoc resultsets the relations parameter is of any use, other typed lists build their own resultset and therefore their own relations</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The sort clauses to use for sorting the returned elements, for use in the ORDER BY clause.  If not specified, no sorting is done (default)</param>
		''' <param name="selectFilter">Optional filter to limit the resultset to specified elements only. </param>
		''' <param name="allowDuplicates">Value which is ignored for typed lists</param>
		''' <param name="transactionToUse">Transaction the fetch has to take part in, if any.</param>
		''' <param name="groupByClause">A group by clause to create aggregate sets of entities.</param>
		''' <returns>True if Fill succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction,  ByVal groupByClause As IGroupByCollection) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function


		''' <summary>Fills itself with the an empty resultset of fields as specified with the filter, sort clauses, limit and relations specified. All fields as specified in the BuildResultset() method are retrieved. Only with ad-hoc resultsets the relations parameter is of any use, other typed lists build their own resultset and therefore their own relations</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, no limitations are specified.</param>
		''' <param name="sortClauses">The sort clauses to use for sorting the returned elements, for use in the ORDER BY clause.  If not specified, no sorting is done (default)</param>
		''' <param name="selectFilter">Optional filter to limit the resultset to specified elements only. </param>
		''' <param name="allowDuplicates">Value which is ignored for typed lists</param>
		''' <param name="transactionToUse">Transaction the fetch has to take part in, if any.</param>
		''' <param name="groupByClause">A group by clause to create aggregate sets of entities.</param>
		''' <param name="pageNumber">Page number to retrieve (one based)</param>
		''' <param name="pageSize">Page size of the page to retrieve</param>
		''' <returns>True if Fill succeeded, false otherwise</returns>
		Public Overridable Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction,  ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Every Fill overload ends here. The resultset and relations are rebuilt on each call,
			' so the hooks run on every fetch.
			Dim resultFields As IEntityFields = BuildResultset()
			Dim relationsToGoThrough As IRelationCollection = BuildRelationSet()
			Dim dao As DaoClasses.TypedListDAO = DAOFactory.CreateTypedListDAO()
			' Me is the DataTable that receives the rows. Parameters are passed through unchanged.
			Return dao.GetMultiAsDataTable(resultFields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, relationsToGoThrough, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		End Function

		#Region "Special For Typed list GetMulti methods"
		''' <summary>Gets the amount of resultset rows available if the same query would be executed as with Fill() without any limitations taken into account.</summary>
		''' <returns>Amount of resultset rows available in the db.</returns>
		Public Function GetDbCount() As Integer
			' Counts what a Fill with the same filter would return, ignoring row limits and
			' paging.
			Return GetDbCount(true, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets the amount of resultset rows available if the same query would be executed as with Fill() without any limitations taken into account.</summary>
		''' <param name="allowDuplicates">Value which is ignored for typed lists</param>
		''' <returns>Amount of resultset rows available in the db.</returns>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean) As Integer
			Return GetDbCount(allowDuplicates, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets the amount of resultset rows available if the same query would be executed as with Fill() without any limitations taken into account.</summary>
		''' <param name="allowDuplicates">Value which is ignored for typed lists</param>
		''' <param name="Filter">Optional filter to limit the resultset to specified elements only. </param>
		''' <returns>Amount of resultset rows available in the db.</returns>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal filter As IPredicateExpression) As Integer
			' A filter on fields outside this list's two entities may need extra relations, which
			' only the overloads with a relations parameter can supply.
			Return GetDbCount(allowDuplicates, filter, Nothing, Nothing)
		End Function

		''' <summary>Gets the amount of resultset rows available if the same query would be executed as with Fill() without any limitations taken into account.</summary>
		''' <param name="allowDuplicates">Value which is ignored for typed lists</param>
		''' <param name="Filter">Optional filter to limit the resultset to specified elements only.</param>
		''' <param name="relations">Extra relations, besides the ones used inside the typed list, to execute with the filter, for countquery's it's generally necessary to specify some relations, otherwise the filter can't be applied. The target type (not the source type) in the relations collection needs to match the typed list type.</param>
		''' <returns>Amount of resultset rows available in the db.</returns>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression, ByVal relations As IRelationCollection) As Integer
			Return GetDbCount(allowDuplicates, Filter, relations, Nothing )
		End Function

		''' <summary>Gets all rows of this typed list as typed rows.</summary>
		''' <returns>Array of typed rows.</returns>
		Public Shadows Function [Select]() As StockQueryRow()
			' This works only because GetRowType reports StockQueryRow, so the base array already
			' has that element type. With no rows it returns an empty typed array.
			Return CType(MyBase.Select(), StockQueryRow())
		End Function

		''' <summary>Gets the rows matching the filter expression as typed rows.</summary>
		''' <param name="filterExpression">The criteria to use to filter the rows.</param>
		''' <returns>Array of typed rows.</returns>
		Public Shadows Function [Select](ByVal filterExpression As String) As StockQueryRow()
			Return CType(MyBase.Select(filterExpression), StockQueryRow())
		End Function

		''' <summary>Gets the rows matching the filter expression, in the given sort order, as typed rows.</summary>
		''' <param name="filterExpression">The criteria to use to filter the rows.</param>
		''' <param name="sort">A string specifying the column and sort direction.</param>
		''' <returns>Array of typed rows.</returns>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As StockQueryRow()
			Return CType(MyBase.Select(filterExpression, sort), StockQueryRow())
		End Function

		''' <summary>Gets the rows matching the filter expression and row state, in the given sort order, as typed rows.</summary>
		''' <param name="filterExpression">The criteria to use to filter the rows.</param>
		''' <param name="sort">A string specifying the column and sort direction.</param>
		''' <param name="recordStates">The row states to include.</param>
		''' <returns>Array of typed rows.</returns>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As StockQueryRow()
			Return CType(MyBase.Select(filterExpression, sort, recordStates), StockQueryRow())
		End Function

		''' <summary>Gets the amount of resultset rows available if the same query would be executed as with LoadTypedList() without any limitations taken into account.</summary>
		''' <param name="allowDuplicates">Value which is ignored for typed lists</param>
		''' <param name="Filter">Optional filter to limit the resultset to specified elements only.</param>
		''' <param name="relations">Extra relations, besides the ones used inside the typed list, to execute with the filter, for countquery's it's generally necessary to specify some relations, otherwise the filter can't be applied. The target type (not the source type) in the relations collection needs to match the typed list type.</param>
		''' <param name="groupByClause">A group by clause to create aggregate sets of entities.</param>
		''' <returns>Amount of resultset rows available in the db.</returns>
		Public Overridable Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression, ByVal relations As IRelationCollection,  ByVal groupByClause As GroupByCollection) As Integer
			Dim resultFields As IEntityFields = BuildResultset()
			Dim relationsToGoThrough As IRelationCollection = BuildRelationSet()
			' Caller relations are appended to a collection built fresh on each call, so they
			' affect only this count. BuildRelationSet returns a new collection every time, so
			' nothing accumulates between calls.
			If Not relations Is Nothing Then
				For i As Integer = 0 To relations.Count - 1
					relationsToGoThrough.Add(relations(i))
				Next i
			End If
			Dim dao As DaoClasses.TypedListDAO = DAOFactory.CreateTypedListDAO()
			' The count ignores any row limit and paging, so it can exceed the number of rows a
			' paged Fill loads.
			Return dao.GetDbCount(resultFields, Nothing, Filter, relationsToGoThrough, groupByClause, allowDuplicates)
		End Function

#End Region

		''' <summary>Generates a set of relations which are used as joins to retrieve the resultset</summary>
		''' <returns>Needed relations</returns>
		Public Overridable Function BuildRelationSet() As IRelationCollection
			' A new collection per call, so callers that append to the result, as GetDbCount does,
			' never alter later queries.
			Dim toReturn As IRelationCollection = New RelationCollection()
			' Takes the setting chosen at construction; the parameterless constructor passes
			' false.
			toReturn.ObeyWeakRelations = Me.ObeyWeakRelations
			' The resultset mixes InventoryItem and InventoryStock fields, and this single
			' relation joins them on StrProductId. A product therefore appears once for each
			' matching stock row, typically once per warehouse. Without this join the two entities
			' would not be related in the query.
			toReturn.Add(InventoryItemEntityBase.Relations.InventoryStockEntityUsingStrProductId, "", "", JoinHint.None)

			' Hook for derived or partial code to add relations. Anything added here is used by
			' both Fill and GetDbCount.
			OnRelationSetBuilt(toReturn)
			Return toReturn

		End Function


		''' <summary>Generates the field specification which is used as the result fields of a query</summary>
		''' <returns>Needed fields to fill the resultset with.</returns>
		Public Overridable Function BuildResultset() As IEntityFields
			' The ResultsetFields size must equal the number of DefineField calls below, with
			' indexes 0 to AmountOfFields minus 1 and none skipped.
			Dim fieldsToFill As New ResultsetFields(AmountOfFields)
			' Each index and alias here matches the DataColumn of the same position and name added
			' in InitClass. A new field needs a column there, a lookup in InitMembers, an entry in
			' SetupCustomPropertyHashtables and a higher AmountOfFields.
			fieldsToFill.DefineField(InventoryStockFields.StrWarehouseId, 0, "StrWarehouseId", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.StrProductId, 1, "StrProductId", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryStockFields.DecQty, 2, "DecQty", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.DecLastCostPrice, 3, "DecLastCostPrice", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.StrProductCategory, 4, "StrProductCategory", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.StrManufacturerId, 5, "StrManufacturerId", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.DecAverageCostPrice, 6, "DecAverageCostPrice", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.DecPriceLevel1, 7, "DecPriceLevel1", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.DecPriceLevel2, 8, "DecPriceLevel2", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.DecMaximumDiscount, 9, "DecMaximumDiscount", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.DecQuantityOnHand, 10, "DecQuantityOnHand", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.DecReorderQuantity, 11, "DecReorderQuantity", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.DecQuantityOnOrder, 12, "DecQuantityOnOrder", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.BlnActive, 13, "BlnActive", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.StrDescriptionEn, 14, "StrDescriptionEn", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.StrDescriptionAr, 15, "StrDescriptionAr", "", AggregateFunction.None)
			fieldsToFill.DefineField(InventoryItemFields.BlnNonStockItem, 16, "BlnNonStockItem", "", AggregateFunction.None)

			' Hook that can alter the fields. Fill and GetDbCount both call BuildResultset, so
			' changes here apply to data and count alike.
			OnResultsetBuilt(fieldsToFill)
			return fieldsToFill
		End Function

#End Region

#Region "Class Property Declarations"
		''' <summary>Returns the amount of Rows in this table</summary>
		<Browsable(false)> _
		Public Overrides ReadOnly Property Count() As Integer
			Get
				' Counts only rows already loaded into this table; GetDbCount asks the database
				' instead.
				Return Me.Rows.Count
			End Get
		End Property

		''' <summary>Returns the collection with custom properties. Don't use this collection to add custom properties to, as it can be shared between instances of this typed list class. To set typed list specific custom properties, override the Custom Property support methods or SetupCustomPropertyHashtables</summary>
		<Browsable(false)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the collection with custom properties for a database field. Don't use this collection to add custom properties to, as it can be shared between instances of this typed list class. To set typed list specific custom properties, override the Custom Property support methods or SetupCustomPropertyHashtables</summary>
		<Browsable(false)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns a StockQueryRow object.</summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As StockQueryRow
			Get
				' Index is zero based. An out-of-range index throws from the Rows collection
				' rather than returning Nothing.
				Return CType(me.Rows(index),StockQueryRow)
			End Get
		End Property


		''' <summary>Property for accessing the DataColumn StockQuery.StrWarehouseId tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property StrWarehouseIdColumn() As DataColumn
			Get
				' Friend, so these column accessors are usable only within this assembly.
				Return _columnStrWarehouseId
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.StrProductId tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property StrProductIdColumn() As DataColumn
			Get
				Return _columnStrProductId
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.DecQty tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property DecQtyColumn() As DataColumn
			Get
				Return _columnDecQty
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.DecLastCostPrice tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property DecLastCostPriceColumn() As DataColumn
			Get
				Return _columnDecLastCostPrice
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.StrProductCategory tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property StrProductCategoryColumn() As DataColumn
			Get
				Return _columnStrProductCategory
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.StrManufacturerId tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property StrManufacturerIdColumn() As DataColumn
			Get
				Return _columnStrManufacturerId
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.DecAverageCostPrice tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property DecAverageCostPriceColumn() As DataColumn
			Get
				Return _columnDecAverageCostPrice
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.DecPriceLevel1 tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property DecPriceLevel1Column() As DataColumn
			Get
				Return _columnDecPriceLevel1
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.DecPriceLevel2 tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property DecPriceLevel2Column() As DataColumn
			Get
				Return _columnDecPriceLevel2
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.DecMaximumDiscount tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property DecMaximumDiscountColumn() As DataColumn
			Get
				Return _columnDecMaximumDiscount
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.DecQuantityOnHand tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property DecQuantityOnHandColumn() As DataColumn
			Get
				Return _columnDecQuantityOnHand
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.DecReorderQuantity tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property DecReorderQuantityColumn() As DataColumn
			Get
				Return _columnDecReorderQuantity
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.DecQuantityOnOrder tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property DecQuantityOnOrderColumn() As DataColumn
			Get
				Return _columnDecQuantityOnOrder
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.BlnActive tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property BlnActiveColumn() As DataColumn
			Get
				Return _columnBlnActive
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.StrDescriptionEn tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property StrDescriptionEnColumn() As DataColumn
			Get
				Return _columnStrDescriptionEn
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.StrDescriptionAr tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property StrDescriptionArColumn() As DataColumn
			Get
				Return _columnStrDescriptionAr
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StockQuery.BlnNonStockItem tersely. As it is a DataColumn instance, it can be used in a SortExpression instance.</summary>
		Friend ReadOnly Property BlnNonStockItemColumn() As DataColumn
			Get
				Return _columnBlnNonStockItem
			End Get
		End Property
#End Region

#Region "Class Method Overrides"

		''' <summary>Creates a new typed row for this table.</summary>
		''' <param name="rowBuilder">The row builder to construct the row with.</param>
		''' <returns>A new StockQueryRow.</returns>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Every row this table creates is a StockQueryRow, which is what the indexer and the
			' Select casts depend on.
			Return New StockQueryRow(rowBuilder)
		End Function

		''' <summary>Gets the row type for this DataTable.</summary>
		''' <returns>The type of the row of this table.</returns>
		Protected Overrides Function GetRowType() As Type
			' Returning the typed row class makes the base Select calls build their result arrays
			' as StockQueryRow(). Because of that, the casts in the Select overloads hold; a plain
			' DataRow() array would fail them.
			Return GetType(StockQueryRow)
		End Function

		''' <summary>Clones this instance.</summary>
		''' <returns>A clone of this instance</returns>
		Public Overrides Function Clone() As DataTable
			' The base Clone builds the copy through CreateInstance, whose constructor already
			' adds 17 columns and binds the fields to them. It then resets that schema and copies
			' this table's columns. The clone's fields would point at discarded columns unless
			' InitMembers rebinds them by name.
			Dim toReturn As StockQueryTypedList = CType(MyBase.Clone(),StockQueryTypedList)
			toReturn.InitMembers()
			return toReturn
		End Function

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema. </returns>
		Protected Overrides Function CreateInstance() As DataTable
			' Called by the base Clone. It returns a fully initialised empty instance whose schema
			' Clone then replaces.
			Return New StockQueryTypedList()
		End Function

		Protected Overrides Sub InitClass(ByVal obeyWeakRelations As Boolean)
			' Column name and caption match the alias used for index 0 in BuildResultset.
			_columnStrWarehouseId = New DataColumn("StrWarehouseId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			' Values cannot be changed through a row once it is in the table; assigning one
			' throws.
			_columnStrWarehouseId.ReadOnly = True
			_columnStrWarehouseId.Caption = "StrWarehouseId"
			Me.Columns.Add(_columnStrWarehouseId)
			_columnStrProductId = New DataColumn("StrProductId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrProductId.ReadOnly = True
			_columnStrProductId.Caption = "StrProductId"
			Me.Columns.Add(_columnStrProductId)
			' Quantity and price columns are typed Double despite the Dec prefix, so readers of
			' these columns receive Double values.
			_columnDecQty = New DataColumn("DecQty", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecQty.ReadOnly = True
			_columnDecQty.Caption = "DecQty"
			Me.Columns.Add(_columnDecQty)
			_columnDecLastCostPrice = New DataColumn("DecLastCostPrice", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecLastCostPrice.ReadOnly = True
			_columnDecLastCostPrice.Caption = "DecLastCostPrice"
			Me.Columns.Add(_columnDecLastCostPrice)
			_columnStrProductCategory = New DataColumn("StrProductCategory", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrProductCategory.ReadOnly = True
			_columnStrProductCategory.Caption = "StrProductCategory"
			Me.Columns.Add(_columnStrProductCategory)
			_columnStrManufacturerId = New DataColumn("StrManufacturerId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrManufacturerId.ReadOnly = True
			_columnStrManufacturerId.Caption = "StrManufacturerId"
			Me.Columns.Add(_columnStrManufacturerId)
			_columnDecAverageCostPrice = New DataColumn("DecAverageCostPrice", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecAverageCostPrice.ReadOnly = True
			_columnDecAverageCostPrice.Caption = "DecAverageCostPrice"
			Me.Columns.Add(_columnDecAverageCostPrice)
			_columnDecPriceLevel1 = New DataColumn("DecPriceLevel1", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecPriceLevel1.ReadOnly = True
			_columnDecPriceLevel1.Caption = "DecPriceLevel1"
			Me.Columns.Add(_columnDecPriceLevel1)
			_columnDecPriceLevel2 = New DataColumn("DecPriceLevel2", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecPriceLevel2.ReadOnly = True
			_columnDecPriceLevel2.Caption = "DecPriceLevel2"
			Me.Columns.Add(_columnDecPriceLevel2)
			_columnDecMaximumDiscount = New DataColumn("DecMaximumDiscount", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecMaximumDiscount.ReadOnly = True
			_columnDecMaximumDiscount.Caption = "DecMaximumDiscount"
			Me.Columns.Add(_columnDecMaximumDiscount)
			_columnDecQuantityOnHand = New DataColumn("DecQuantityOnHand", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecQuantityOnHand.ReadOnly = True
			_columnDecQuantityOnHand.Caption = "DecQuantityOnHand"
			Me.Columns.Add(_columnDecQuantityOnHand)
			_columnDecReorderQuantity = New DataColumn("DecReorderQuantity", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecReorderQuantity.ReadOnly = True
			_columnDecReorderQuantity.Caption = "DecReorderQuantity"
			Me.Columns.Add(_columnDecReorderQuantity)
			_columnDecQuantityOnOrder = New DataColumn("DecQuantityOnOrder", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecQuantityOnOrder.ReadOnly = True
			_columnDecQuantityOnOrder.Caption = "DecQuantityOnOrder"
			Me.Columns.Add(_columnDecQuantityOnOrder)
			' Boolean flag column; may hold DBNull if the database value is null.
			_columnBlnActive = New DataColumn("BlnActive", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			_columnBlnActive.ReadOnly = True
			_columnBlnActive.Caption = "BlnActive"
			Me.Columns.Add(_columnBlnActive)
			_columnStrDescriptionEn = New DataColumn("StrDescriptionEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrDescriptionEn.ReadOnly = True
			_columnStrDescriptionEn.Caption = "StrDescriptionEn"
			Me.Columns.Add(_columnStrDescriptionEn)
			_columnStrDescriptionAr = New DataColumn("StrDescriptionAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrDescriptionAr.ReadOnly = True
			_columnStrDescriptionAr.Caption = "StrDescriptionAr"
			Me.Columns.Add(_columnStrDescriptionAr)
			_columnBlnNonStockItem = New DataColumn("BlnNonStockItem", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			_columnBlnNonStockItem.ReadOnly = True
			_columnBlnNonStockItem.Caption = "BlnNonStockItem"
			Me.Columns.Add(_columnBlnNonStockItem)
			' BuildRelationSet copies this value into every relation collection it builds, so it
			' governs both Fill and GetDbCount.
			MyBase.ObeyWeakRelations = obeyWeakRelations

			' Runs once the columns exist and ObeyWeakRelations is set, so hook code can rely on
			' both.
			OnInitialized()
		End Sub

		''' <summary>
		''' Rebinds the column fields to columns already in the table, after deserialization or
		''' cloning, instead of creating new ones.
		''' </summary>
		Private Sub InitMembers()
			_columnStrWarehouseId = MyBase.Columns("StrWarehouseId")
			_columnStrProductId = MyBase.Columns("StrProductId")
			_columnDecQty = MyBase.Columns("DecQty")
			_columnDecLastCostPrice = MyBase.Columns("DecLastCostPrice")
			_columnStrProductCategory = MyBase.Columns("StrProductCategory")
			_columnStrManufacturerId = MyBase.Columns("StrManufacturerId")
			_columnDecAverageCostPrice = MyBase.Columns("DecAverageCostPrice")
			_columnDecPriceLevel1 = MyBase.Columns("DecPriceLevel1")
			_columnDecPriceLevel2 = MyBase.Columns("DecPriceLevel2")
			_columnDecMaximumDiscount = MyBase.Columns("DecMaximumDiscount")
			_columnDecQuantityOnHand = MyBase.Columns("DecQuantityOnHand")
			_columnDecReorderQuantity = MyBase.Columns("DecReorderQuantity")
			_columnDecQuantityOnOrder = MyBase.Columns("DecQuantityOnOrder")
			_columnBlnActive = MyBase.Columns("BlnActive")
			_columnStrDescriptionEn = MyBase.Columns("StrDescriptionEn")
			' Columns(name) returns Nothing for an unknown name, so a column renamed in InitClass
			' but not here leaves its field Nothing without any error at this point.
			_columnStrDescriptionAr = MyBase.Columns("StrDescriptionAr")
			_columnBlnNonStockItem = MyBase.Columns("BlnNonStockItem")

			' On a clone this hook runs a second time, after the run from the constructor that
			' CreateInstance triggers.
			OnInitialized()
		End Sub

		Private Shared Sub SetupCustomPropertyHashtables()
			' Both tables are created here only; nothing else in this class assigns them.
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			Dim fieldHashtable As Hashtable = Nothing
			' Each field gets its own empty table. They start empty and no field has custom
			' properties by default.
			fieldHashtable = New Hashtable()
			' Hashtable.Add throws on a duplicate key. Repeating a field name here would fail the
			' shared constructor and make the type unusable.
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrProductId", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecLastCostPrice", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrProductCategory", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrManufacturerId", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecAverageCostPrice", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecPriceLevel1", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecPriceLevel2", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecMaximumDiscount", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecQuantityOnHand", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecReorderQuantity", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecQuantityOnOrder", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnActive", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)

			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnNonStockItem", fieldHashtable)

		End Sub
#End Region

	End Class
End Namespace
