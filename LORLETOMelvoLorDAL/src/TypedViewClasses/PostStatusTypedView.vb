Option Strict Off
Option Explicit On
Imports System

Imports System.Collections.Generic

Imports System.ComponentModel


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace TypedViewClasses
	''' <summary>Typed datatable for the typed list 'PostStatusTypedView'</summary>
	<Serializable(),  _
	 DesignTimeVisible(True), ToolboxItem(True), DesignerCategory("Code")>  _
	Public Class PostStatusTypedView
		Inherits TypedViewBase(Of PostStatusRow)
		Implements ITypedView
		Private _columnStrEntityType As DataColumn
		Private _columnStrTrxNo As DataColumn
		Private _columnDtmDate As DataColumn
		Private _columnDecTrxAmount As DataColumn
		Private _columnBlnPosted As DataColumn
		Private _columnBlnVoid As DataColumn
		Private _columnStrTransactionTypeEn As DataColumn
		Private _columnStrTransactionTypeAr As DataColumn
		
		'/ <summary>The custom properties for this TypedView type.</summary>
		Private Shared _customProperties As Hashtable
		'/ <summary>The custom properties for the type of the fields of this TypedView type.</summary>
		Private Shared _fieldsCustomProperties As Hashtable

#Region "Class Constants"
		''' <summary>
		''' Equals the number of DataColumns added in InitClass and of entries in
		''' _fieldsCustomProperties, eight each. All three change together when a field is added or
		''' removed.
		''' </summary>
		Private Const AmountOfFields As Integer = 8
#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this type is used.</summary>
		Shared Sub New()
			' The shared constructor runs once per application domain, before the first instance
			' or shared member is used. All instances therefore share one pair of hashtables.
			SetupCustomPropertyHashtables()
		End Sub
				
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New("PostStatus")
			InitClass()
		End Sub

		''' <summary>CTor for deserialization</summary>
		''' <param name="info">The info.</param>
		''' <param name="context">The context.</param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The base constructor restores the columns from the serialized schema, so InitClass
			' is not run again, which would add a second set of columns. Only the column fields
			' are rebound, by name, to the restored columns.
			InitMembers()
		End Sub

		''' <summary>Fills itself with data. It builds a dynamic query itself and fills itself with the query's resultset. This overload uses no filter, no sort clauses and returns everything in one page.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function Fill() As Boolean
			' A limit of 0, no filter, allowDuplicates True and page 0 with size 0 returns every
			' row in one page, as the summary states.
			Return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. It builds a dynamic query itself and fills itself with the query's resultset. This overload returns everything in one page.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to use. Pass Nothing if no sorting is required. Don't specify them here if they were already specified using Sort()</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Page number and size of 0 leave paging off, so only maxNumberOfItemsToReturn limits
			' the row count.
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. It builds a dynamic query itself and fills itself with the query's resultset. This overload uses no filter and returns everything in one page.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to use. Pass Nothing if no sorting is required. Don't specify them here if they were already specified using Sort()</param>
		''' <param name="allowDuplicates">When set to false, the query tries to avoid retrieving duplicate rows. Duplicate rows can occur when relations are used in a query (so in a JOIN) which can result in multiple the amount of the same row. When true, the amount of rows retrieved is equal to the amount of rows in the database which are selected with the filter specified. When false, it filters out duplicate occurences of the same row. Be aware though that this makes the propery IsReadOnly true for the entity.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Be aware that specifying false for AllowDuplicates will mark all fields of all fetched rows as read-only, because modifying a projected row can lead to unwanted updates.</remarks>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean) As Boolean
			' Passing False marks the fetched fields read-only and filters out duplicate rows that
			' joins can produce.
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. It builds a dynamic query itself and fills itself with the query's resultset.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to use. Pass Nothing if no sorting is required. Don't specify them here if they were already specified using Sort()</param>
		''' <param name="allowDuplicates">When set to false, the query tries to avoid retrieving duplicate rows. Duplicate rows can occur when relations are used in a query (so in a JOIN) which can result in multiple the amount of the same row. When true, the amount of rows retrieved is equal to the amount of rows in the database which are selected with the filter specified. When false, it filters out duplicate occurences of the same row. Be aware though that this makes the propery IsReadOnly true for the entity.</param>
		''' <param name="selectFilter">The select filter to use. This is where the 'where-clauses' are specified.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Be aware that specifying false for AllowDuplicates will mark all fields of all fetched rows as read-only, because modifying a projected row can lead to unwanted updates.</remarks>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function


		''' <summary>Fills itself with data. It builds a dynamic query itself and fills itself with the query's resultset.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to use. Pass Nothing if no sorting is required. Don't specify them here if they were already specified using Sort()</param>
		''' <param name="allowDuplicates">When set to false, the query tries to avoid retrieving duplicate rows. Duplicate rows can occur when relations are used in a query (so in a JOIN) which can result in multiple the amount of the same row. When true, the amount of rows retrieved is equal to the amount of rows in the database which are selected with the filter specified. When false, it filters out duplicate occurences of the same row. Be aware though that this makes the propery IsReadOnly true for the entity.</param>
		''' <param name="selectFilter">The select filter to use. This is where the 'where-clauses' are specified.</param>
		''' <param name="transactionToUse">The transaction object to use for the retrieval. If not specified, no transaction will be used.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Be aware that specifying false for AllowDuplicates will mark all fields of all fetched rows as read-only, because modifying a projected row can lead to unwanted updates.</remarks>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function


		''' <summary>Fills itself with data. It builds a dynamic query itself and fills itself with the query's resultset. Will also apply a group by clause.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to use. Pass Nothing if no sorting is required. Don't specify them here if they were already specified using Sort()</param>
		''' <param name="allowDuplicates">When set to false, the query tries to avoid retrieving duplicate rows. Duplicate rows can occur when relations are used in a query (so in a JOIN) which can result in multiple the amount of the same row. When true, the amount of rows retrieved is equal to the amount of rows in the database which are selected with the filter specified. When false, it filters out duplicate occurences of the same row. Be aware though that this makes the propery IsReadOnly true for the entity.</param>
		''' <param name="selectFilter">The select filter to use. This is where the 'where-clauses' are specified.</param>
		''' <param name="transactionToUse">The transaction object to use for the retrieval. If not specified, no transaction will be used.</param>
		''' <param name="groupByClause">The group by clause object to use for the retrieval. If not specified, no grouping will be processed in the query for which this object is used.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Be aware that specifying false for AllowDuplicates will mark all fields of all fetched rows as read-only, because modifying a projected row can lead to unwanted updates.</remarks>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function


		''' <summary>
		''' Fills itself with data. It builds a dynamic query itself and fills itself with the query's resultset. Will also apply a group by clause.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to use. Pass Nothing if no sorting is required. Don't specify them here if they were already specified using Sort()</param>
		''' <param name="allowDuplicates">When set to false, the query tries to avoid retrieving duplicate rows. Duplicate rows can occur when relations are used in a query (so in a JOIN) which can result in multiple the amount of the same row. When true, the amount of rows retrieved is equal to the amount of rows in the database which are selected with the filter specified. When false, it filters out duplicate occurences of the same row. Be aware though that this makes the propery IsReadOnly true for the entity.</param>
		''' <param name="selectFilter">The select filter to use. This is where the 'where-clauses' are specified.</param>
		''' <param name="transactionToUse">The transaction object to use for the retrieval. If not specified, no transaction will be used.</param>
		''' <param name="groupByClause">The group by clause object to use for the retrieval. If not specified, no grouping will be processed in the query for which this object is used.</param>
		''' <param name="pageNumber">The page number to fetch.</param>
		''' <param name="pageSize">The page size, hence the maximum amount of rows to return. Ignored when set to 0.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>
		''' Paging is applied by executing the query to fetch only those rows which are on the page specified with the page size specified. As paging can be non-deterministic without a sort order, be sure
		''' to specify a sort order in sortClauses which produces a deterministic sort order. Be aware that specifying false for AllowDuplicates will mark all fields of all fetched rows as read-only,
		''' because modifying a projected row can lead to unwanted updates.
		''' </remarks>
		Public Overridable Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim dao As DaoClasses.TypedListDAO
			' GetFields is overridable, so a subclass can change the projected fields. The
			' DataColumns added in InitClass must still match them for the fetched values to land
			' in columns.
			Dim selectFields As IEntityFields = GetFields()
			dao = FactoryClasses.DAOFactory.CreateTypedListDAO()
			' Me is the table being filled. The Nothing in sixth position passes no relations, so
			' the query runs over the typed view's fields alone. pageSize 0 turns paging off.
			Return dao.GetMultiAsDataTable(selectFields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		End Function


		''' <summary>Returns the facetted Select call into this typed view instance</summary>
		Public Shadows Function [Select]() As PostStatusRow()
			' The cast only succeeds if the base Select returns an array whose runtime element
			' type is PostStatusRow. An array of plain DataRow makes it throw
			' InvalidCastException. Because the method shadows and does not override, a caller
			' holding a DataTable reference gets the base DataRow() version.
			Return CType(MyBase.Select, PostStatusRow())
		End Function
		
		''' <summary>Returns the facetted Select call into this typed view instance</summary>
		''' <param name="filterExpression">The filter expression.</param>
		Public Shadows Function [Select](ByVal filterExpression As String) As PostStatusRow()
			Return CType(MyBase.Select(filterExpression), PostStatusRow())
		End Function
		
		''' <summary>Returns the facetted Select call into this typed view instance</summary>
		''' <param name="filterExpression">The filter expression.</param>
		''' <param name="sort">The sort.</param>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As PostStatusRow()
			Return CType(MyBase.Select(filterExpression, sort), PostStatusRow())
		End Function
		
		''' <summary>Returns the facetted Select call into this typed view instance</summary>
		''' <param name="filterExpression">The filter expression.</param>
		''' <param name="sort">The sort.</param>
		''' <param name="recordStates">The record states.</param>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As PostStatusRow()
			Return CType(MyBase.Select(filterExpression, sort, recordStates), PostStatusRow())
		End Function

		''' <summary>Creates a new Entityfields object which corresponds to this typed view. This is used to specify the fields in a fetch action. This method can be overriden in a subclass so it can specify a custom subclass of EntityFields.</summary>
		''' <returns>a new IEntityFields object.</returns>
		Public Overridable Function GetFields() As IEntityFields
			Return FactoryClasses.EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.PostStatusTypedView)
		End Function

		''' <summary>Gets the amount of entities in the db. No predicate is used.</summary>
		''' <returns>Amount of entities based on the Select filter</returns>
		Public Function GetDbCount() As Integer
			' Counts every row with no filter and no grouping, with duplicates included.
			Return GetDbCount(True, Nothing, Nothing)
		End Function

		''' <summary>Gets the amount of entities in the db.</summary>
		''' <param name="allowDuplicates">When set to false, the query tries to avoid counting duplicate rows, meaning it will perform a COUNT DISTINCT operation. When true, the amount of rows counted is equal to the amount of rows in the database which are selected with the filter specified. When false, it counts only those distinct occurences of the same row. Be aware that it is mandatory to specify all fields of the entity being projected in the query for this operation to be able to detect the duplicate rows correctly.</param>
		''' <returns>Amount of entities based on the Select filter</returns>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean) As Integer
			' With False the count is a COUNT DISTINCT over the projected fields. Duplicates are
			' only detected correctly when all fields of the view are in the projection.
			Return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		''' <summary>Gets the amount of entities in the db.</summary>
		''' <param name="allowDuplicates">When set to false, the query tries to avoid counting duplicate rows, meaning it will perform a COUNT DISTINCT operation. When true, the amount of rows counted is equal to the amount of rows in the database which are selected with the filter specified. When false, it counts only those distinct occurences of the same row. Be aware that it is mandatory to specify all fields of the entity being projected in the query for this operation to be able to detect the duplicate rows correctly.</param>
		''' <param name="Filter">A Predicate or PredicateExpression which should be used as a filter for the entities to count.</param>
		''' <returns>Amount of entities based on the Select filter</returns>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression) As Integer
			Return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function

		''' <summary>Gets the amount of entities in the db.</summary>
		''' <param name="allowDuplicates">When set to false, the query tries to avoid counting duplicate rows, meaning it will perform a COUNT DISTINCT operation. When true, the amount of rows counted is equal to the amount of rows in the database which are selected with the filter specified. When false, it counts only those distinct occurences of the same row. Be aware that it is mandatory to specify all fields of the entity being projected in the query for this operation to be able to detect the duplicate rows correctly.</param>
		''' <param name="Filter">A Predicate or PredicateExpression which should be used as a filter for the entities to count.</param>
		''' <param name="groupByClause">The group by clause object to use for the retrieval. If not specified, no grouping will be processed in the query for which this object is used.</param>
		''' <returns>Amount of entities based on the Select filter</returns>
		Public Overridable Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression, ByVal groupByClause As GroupByCollection) As Integer
			Dim dao As DaoClasses.TypedListDAO
			' Counting builds its field set straight from the factory and not through GetFields.
			' An override of GetFields therefore changes what Fill fetches but not what GetDbCount
			' counts.
			Dim fieldsToCount As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.PostStatusTypedView)
			dao = FactoryClasses.DAOFactory.CreateTypedListDAO()
			' The two Nothing arguments pass no target collection and no relations. Only the
			' filter, the grouping and the duplicates flag shape the count.
			Return dao.GetDbCount(fieldsToCount, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function
		
		''' <summary>Creates a new row using the rowbuilder given.</summary>
		''' <param name="rowBuilder">the rowbuilder used to initialize the new row</param>
		''' <returns>the new row</returns>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Every row created by this table is a PostStatusRow. The row constructor depends on
			' this when it casts its Table.
			Return New PostStatusRow(rowBuilder)
		End Function

		''' <summary>Initializes the class but not its members (the DataColumns). This is done so derived classes can have their own code to init members.</summary>
		Protected Overrides Sub InitClass()
			' The table name is set again here, after the base constructor received "PostStatus".
			' Derived classes that override InitClass and skip this call keep whatever name the
			' base assigned.
			MyBase.TableName = "PostStatus"

			' Columns are added in this order, which fixes their ordinals. Names are the lookup
			' keys used by InitMembers and by the custom property tables.
			_columnStrEntityType = New DataColumn("StrEntityType", GetType(System.String), Nothing, MappingType.Element)
			' Every column is read-only. Assigning through a row setter or SetXxxNull on a row
			' already in this table raises ReadOnlyException. Values come in through Fill.
			_columnStrEntityType.ReadOnly = True
			_columnStrEntityType.Caption = "StrEntityType"
			Columns.Add(_columnStrEntityType)
			
			_columnStrTrxNo = New DataColumn("StrTrxNo", GetType(System.String), Nothing, MappingType.Element)
			_columnStrTrxNo.ReadOnly = True
			_columnStrTrxNo.Caption = "StrTrxNo"
			Columns.Add(_columnStrTrxNo)
			
			_columnDtmDate = New DataColumn("DtmDate", GetType(System.DateTime), Nothing, MappingType.Element)
			_columnDtmDate.ReadOnly = True
			_columnDtmDate.Caption = "DtmDate"
			Columns.Add(_columnDtmDate)
			
			' The amount column is typed Double. Values read through DecTrxAmount are converted
			' with CType to System.Double.
			_columnDecTrxAmount = New DataColumn("DecTrxAmount", GetType(System.Double), Nothing, MappingType.Element)
			_columnDecTrxAmount.ReadOnly = True
			_columnDecTrxAmount.Caption = "DecTrxAmount"
			Columns.Add(_columnDecTrxAmount)
			
			_columnBlnPosted = New DataColumn("BlnPosted", GetType(System.Boolean), Nothing, MappingType.Element)
			_columnBlnPosted.ReadOnly = True
			_columnBlnPosted.Caption = "BlnPosted"
			Columns.Add(_columnBlnPosted)
			
			_columnBlnVoid = New DataColumn("BlnVoid", GetType(System.Boolean), Nothing, MappingType.Element)
			_columnBlnVoid.ReadOnly = True
			_columnBlnVoid.Caption = "BlnVoid"
			Columns.Add(_columnBlnVoid)
			
			_columnStrTransactionTypeEn = New DataColumn("StrTransactionTypeEn", GetType(System.String), Nothing, MappingType.Element)
			_columnStrTransactionTypeEn.ReadOnly = True
			_columnStrTransactionTypeEn.Caption = "StrTransactionTypeEn"
			Columns.Add(_columnStrTransactionTypeEn)
			
			_columnStrTransactionTypeAr = New DataColumn("StrTransactionTypeAr", GetType(System.String), Nothing, MappingType.Element)
			_columnStrTransactionTypeAr.ReadOnly = True
			_columnStrTransactionTypeAr.Caption = "StrTransactionTypeAr"
			Columns.Add(_columnStrTransactionTypeAr)
			
			' Raised only after all eight columns exist, so handlers can rely on the full schema.
			OnInitialized()
		End Sub
				
		'/ <summary>Initializes the members, after clone or after creation.</summary>
		Private Sub InitMembers()
			' The lookups are by the names given in InitClass. A column renamed there but not here
			' leaves its field as Nothing, and every row accessor for that column then fails on a
			' null column.
			_columnStrEntityType = MyBase.Columns("StrEntityType")
			_columnStrTrxNo = MyBase.Columns("StrTrxNo")
			_columnDtmDate = MyBase.Columns("DtmDate")
			_columnDecTrxAmount = MyBase.Columns("DecTrxAmount")
			_columnBlnPosted = MyBase.Columns("BlnPosted")
			_columnBlnVoid = MyBase.Columns("BlnVoid")
			_columnStrTransactionTypeEn = MyBase.Columns("StrTransactionTypeEn")
			_columnStrTransactionTypeAr = MyBase.Columns("StrTransactionTypeAr")
		End Sub
		
		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both tables are shared. CustomPropertiesOfType and FieldsCustomPropertiesOfType hand
			' out these same objects, so a change through any instance is seen by all instances.
			_customProperties = new Hashtable()
			_fieldsCustomProperties = new Hashtable()
			Dim fieldHashtable As Hashtable = Nothing
			
			fieldHashtable = new Hashtable()
			' Hashtable.Add throws ArgumentException on a duplicate key. Each field name may
			' appear only once, and the names are kept equal to the column names in InitClass.
			' Every per-field table starts empty.
			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)
			
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrTrxNo", fieldHashtable)
			
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("DecTrxAmount", fieldHashtable)
			
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
			
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)
		End Sub
		
		'/ <summary>
		'/ Returns the type of a row in this table, which can be used to create a new instance of this row.
		'/ </summary>
		'/ <returns>Type of rows in this table.</returns>
		Protected Overrides Function GetRowType() As System.Type
			' The base uses this type to know which row class this table produces.
			Return GetType(PostStatusRow)
		End Function
		

		''' <summary>Creates a clone of this instance.</summary>
		''' <returns>A clone of this instance</returns>
		Public Overrides Function Clone() As DataTable
			Dim cloned As PostStatusTypedView = CType(MyBase.Clone, PostStatusTypedView)
			' The column fields are re-read by name from the clone's own Columns collection. This
			' way rows of the clone resolve their columns against the clone's table and not
			' against this instance.
			cloned.InitMembers()
			Return cloned
		End Function

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' The base uses this when it needs a new empty table of the same schema. The
			' parameterless constructor runs InitClass, so the new instance gets its own columns.
			Return New PostStatusTypedView()
		End Function


		'/ <summary>Gets the amount of rows in this TypedView, and the rows themselves using the enumerator.</summary>
		<Browsable(false)>  _
		Public ReadOnly Property Count() As Integer
			Get
				' Counts only the rows currently loaded into this table. GetDbCount queries the
				' database instead, so the two differ before Fill or after a filtered or paged
				' fill.
				Return Rows.Count
			End Get
		End Property

		'/ <summary>The custom properties for this TypedView type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				Return _customProperties
			End Get
		End Property

		'/ <summary>The custom properties for this TypedView instance.</summary>
		<Browsable(false)>  _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable Implements ITypedView.CustomPropertiesOfType
			Get
				' Returns the shared type-level table, not a per-instance copy.
				Return PostStatusTypedView.CustomProperties
			End Get
		End Property

		'/ <summary>The custom properties for the type of the fields of this TypedView type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		'/ <summary>The custom properties for the type of the fields of this TypedView instance.</summary>
		<Browsable(false)>  _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable Implements ITypedView.FieldsCustomPropertiesOfType
			Get
				' Returns the shared type-level table, keyed by field name, not a per-instance
				' copy.
				Return PostStatusTypedView.FieldsCustomProperties
			End Get
		End Property

		'/ <summary>Gets PostStatusRow object for the  typed view/typed list with the index specified.</summary>
		Default Public ReadOnly Property Item(ByVal index As Integer) As PostStatusRow
			Get
				' Rows(index) throws IndexOutOfRangeException for an index below 0 or at or above
				' Count.
				Return CType(Me.Rows(index), PostStatusRow)
			End Get
		End Property

		'/ <summary>Gets the StrEntityType column.</summary>
		Friend ReadOnly Property StrEntityTypeColumn() As DataColumn
			Get
				' Returns Nothing if InitMembers found no column of this name, which happens after
				' a rename that was not applied in both places.
				Return _columnStrEntityType
			End Get
		End Property


		'/ <summary>Gets the StrTrxNo column.</summary>
		Friend ReadOnly Property StrTrxNoColumn() As DataColumn
			Get
				Return _columnStrTrxNo
			End Get
		End Property


		'/ <summary>Gets the DtmDate column.</summary>
		Friend ReadOnly Property DtmDateColumn() As DataColumn
			Get
				Return _columnDtmDate
			End Get
		End Property


		'/ <summary>Gets the DecTrxAmount column.</summary>
		Friend ReadOnly Property DecTrxAmountColumn() As DataColumn
			Get
				Return _columnDecTrxAmount
			End Get
		End Property


		'/ <summary>Gets the BlnPosted column.</summary>
		Friend ReadOnly Property BlnPostedColumn() As DataColumn
			Get
				Return _columnBlnPosted
			End Get
		End Property


		'/ <summary>Gets the BlnVoid column.</summary>
		Friend ReadOnly Property BlnVoidColumn() As DataColumn
			Get
				Return _columnBlnVoid
			End Get
		End Property


		'/ <summary>Gets the StrTransactionTypeEn column.</summary>
		Friend ReadOnly Property StrTransactionTypeEnColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeEn
			End Get
		End Property


		'/ <summary>Gets the StrTransactionTypeAr column.</summary>
		Friend ReadOnly Property StrTransactionTypeArColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeAr
			End Get
		End Property


	End Class

	Public Class PostStatusRow
		Inherits DataRow
		
		Private _parent As PostStatusTypedView

		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.new(rowBuilder)
			' The cast requires this row to belong to a PostStatusTypedView. NewRowFromBuilder
			' builds rows this way, so it holds for them; a row created against any other table
			' type throws InvalidCastException here. Every accessor below reads its column through
			' _parent.
			_parent = CType(Me.Table, PostStatusTypedView)
		End Sub


		Public Property StrEntityType() As System.String
			Get
				' A null column reads back as the type default from
				' HelperClasses.TypeDefaultValue, not as DBNull. A stored null and a stored
				' default value read the same here, so callers that must tell them apart check
				' IsStrEntityTypeNull first. The same pattern applies to every property below.
				If Me.IsStrEntityTypeNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrEntityTypeColumn), System.String)
				End If 
			End Get
			Set
				' Value is stored as given. To store a null, use SetStrEntityTypeNull and not
				' Nothing.
				Me(_parent.StrEntityTypeColumn) = Value
			End Set
		End Property
		Public Function IsStrEntityTypeNull() As Boolean
			Return Me.IsNull(_parent.StrEntityTypeColumn)
		End Function	

		Public Sub SetStrEntityTypeNull()
			' DBNull marks the column as null, so IsStrEntityTypeNull returns True afterwards.
			Me(_parent.StrEntityTypeColumn) = System.Convert.DBNull
		End Sub	

		Public Property StrTrxNo() As System.String
			Get
				If Me.IsStrTrxNoNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrTrxNoColumn), System.String)
				End If 
			End Get
			Set
				Me(_parent.StrTrxNoColumn) = Value
			End Set
		End Property
		Public Function IsStrTrxNoNull() As Boolean
			Return Me.IsNull(_parent.StrTrxNoColumn)
		End Function	

		Public Sub SetStrTrxNoNull()
			Me(_parent.StrTrxNoColumn) = System.Convert.DBNull
		End Sub	

		Public Property DtmDate() As System.DateTime
			Get
				If Me.IsDtmDateNull Then
					' A null date reads as the DateTime type default, so check IsDtmDateNull
					' before treating the value as a real transaction date.
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
				Else
					Return CType(Me(_parent.DtmDateColumn), System.DateTime)
				End If 
			End Get
			Set
				Me(_parent.DtmDateColumn) = Value
			End Set
		End Property
		Public Function IsDtmDateNull() As Boolean
			Return Me.IsNull(_parent.DtmDateColumn)
		End Function	

		Public Sub SetDtmDateNull()
			Me(_parent.DtmDateColumn) = System.Convert.DBNull
		End Sub	

		Public Property DecTrxAmount() As System.Double
			Get
				If Me.IsDecTrxAmountNull Then
					' A null amount reads as the Double type default, so it cannot be told apart
					' from a stored value without IsDecTrxAmountNull.
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				Else
					Return CType(Me(_parent.DecTrxAmountColumn), System.Double)
				End If 
			End Get
			Set
				Me(_parent.DecTrxAmountColumn) = Value
			End Set
		End Property
		Public Function IsDecTrxAmountNull() As Boolean
			Return Me.IsNull(_parent.DecTrxAmountColumn)
		End Function	

		Public Sub SetDecTrxAmountNull()
			Me(_parent.DecTrxAmountColumn) = System.Convert.DBNull
		End Sub	

		Public Property BlnPosted() As System.Boolean
			Get
				If Me.IsBlnPostedNull Then
					' Posted and void flags that are null read as the Boolean type default. Use
					' IsBlnPostedNull when a missing flag must be treated differently from a
					' stored one.
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), System.Boolean)
				Else
					Return CType(Me(_parent.BlnPostedColumn), System.Boolean)
				End If 
			End Get
			Set
				Me(_parent.BlnPostedColumn) = Value
			End Set
		End Property
		Public Function IsBlnPostedNull() As Boolean
			Return Me.IsNull(_parent.BlnPostedColumn)
		End Function	

		Public Sub SetBlnPostedNull()
			Me(_parent.BlnPostedColumn) = System.Convert.DBNull
		End Sub	

		Public Property BlnVoid() As System.Boolean
			Get
				If Me.IsBlnVoidNull Then
					' Same rule as BlnPosted. IsBlnVoidNull distinguishes a missing flag from a
					' stored one.
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), System.Boolean)
				Else
					Return CType(Me(_parent.BlnVoidColumn), System.Boolean)
				End If 
			End Get
			Set
				Me(_parent.BlnVoidColumn) = Value
			End Set
		End Property
		Public Function IsBlnVoidNull() As Boolean
			Return Me.IsNull(_parent.BlnVoidColumn)
		End Function	

		Public Sub SetBlnVoidNull()
			Me(_parent.BlnVoidColumn) = System.Convert.DBNull
		End Sub	

		Public Property StrTransactionTypeEn() As System.String
			Get
				If Me.IsStrTransactionTypeEnNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrTransactionTypeEnColumn), System.String)
				End If 
			End Get
			Set
				Me(_parent.StrTransactionTypeEnColumn) = Value
			End Set
		End Property
		Public Function IsStrTransactionTypeEnNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeEnColumn)
		End Function	

		Public Sub SetStrTransactionTypeEnNull()
			Me(_parent.StrTransactionTypeEnColumn) = System.Convert.DBNull
		End Sub	

		Public Property StrTransactionTypeAr() As System.String
			Get
				If Me.IsStrTransactionTypeArNull Then
					Return CType(HelperClasses.TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrTransactionTypeArColumn), System.String)
				End If 
			End Get
			Set
				Me(_parent.StrTransactionTypeArColumn) = Value
			End Set
		End Property
		Public Function IsStrTransactionTypeArNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeArColumn)
		End Function	

		Public Sub SetStrTransactionTypeArNull()
			Me(_parent.StrTransactionTypeArColumn) = System.Convert.DBNull
		End Sub	


	End Class

#Region "Custom TypedView code"


#End Region

End Namespace
