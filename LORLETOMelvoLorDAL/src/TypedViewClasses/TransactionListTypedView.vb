Imports System
Imports System.Data
Imports System.Collections
Imports System.ComponentModel

Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace TypedViewClasses
	''' <summary>Typed datatable for the TypedView 'TransactionListTypedView'</summary>
	<Serializable(),ToolboxItem(true),DesignTimeVisible(true),DesignerCategory("Code")>
	Public Class TransactionListTypedView
		Inherits TypedViewBase(Of TransactionListRow)
		Implements ITypedView
		
		#Region "Class Member Declarations"
		Private _columnStrEntityTypeName As DataColumn
		Private _columnStrTrxNo As DataColumn
		Private _columnDtmDate As DataColumn
		Private _columnDecTrxAmount As DataColumn
		Private _columnBlnPosted As DataColumn
		Private _columnBlnVoid As DataColumn
		Private _columnStrTransactionTypeEn As DataColumn
		Private _columnStrTransactionTypeAr As DataColumn
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
		''' <summary>
		''' This equals the number of columns added in InitClass and keyed in
		''' SetupCustomPropertyHashtables. Keep the three in step when a field is added or removed.
		''' </summary>
		Private Const AmountOfFields As Integer = 8
		#End Region
		
		''' <summary>
		''' Runs once, before the first instance is created or a shared member is read, so the
		''' shared hashtables already exist when the constructors or the shared properties use them.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub 
		
		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("TransactionList")
			' InitClass runs after the base constructor, so all columns exist before any row can
			' be created for this table.
			InitClass()
		End Sub
		
		''' <summary> Clone CTor</summary>
		protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			' The base constructor rebuilds the table from the serialized data, columns included,
			' so only the column fields are rebound here. Calling InitClass instead would add each
			' column a second time under a name the table already holds, and that add fails.
			MyBase.New(info, context)
			InitMembers()
		End Sub 
		
		''' <summary>Fills itself with data. It builds a dynamic query and loads itself with that query. All rows
		''' which are in the table are removed before the fill action.</summary>
		''' <remarks>Uses no transaction and sets no maxnumber of items to return for the query</remarks>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function Fill() As Boolean
			' Passing 0 for both the page number and the page size leaves paging off. The
			' remaining defaults are no sort, duplicates allowed, no filter, no transaction and no
			' grouping.
			return Fill(0, Nothing, true, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. It builds a dynamic query and loads itself with that query. All rows
		''' which are in the table are removed before the fill action.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Number should be bigger than 0 (zero), otherwise an exception will be thrown.
		''' When used in conjunction with a sortClause, it will render a 'TOP' resultset. When paging is enabled, it will render a 'PAGE' resultset</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use in the dynamic query. If string.Empty or null, no sorting is
		''' done, and the resultset will have an arbitrary order</param>
		''' <returns>True if succeeded, false otherwise </returns>
		''' <remarks> Uses no transaction</remarks>
		Public Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, true, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. It builds a dynamic query and loads itself with that query. All rows
		''' which are in the table are removed before the fill action.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Number should be bigger than 0 (zero), otherwise an exception will be thrown.
		''' When used in conjunction with a sortClause, it will render a 'TOP' resultset. When paging is enabled, it will render a 'PAGE' resultset</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use in the dynamic query. If string.Empty or null, no sorting is
		''' done, and the resultset will have an arbitrary order</param>
		''' <param name="allowDuplicates">On JOIN queries, it's possible that the same entity value is retrieved multiple times due to the fact that
		''' a JOIN with entity is defined and multiple related entities are found. When set to true, it's possible that parent entities
		''' are returned multiple times in the resultset due to this effect. When set to false, the targetType you have to pass has to implement
		''' IEquatable(Of targetType), otherwise a compile error will result. (set it to true for the fastest Fill() method)</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>Uses no transaction</remarks>
		Public Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. It builds a dynamic query and loads itself with that query. All rows
		''' which are in the table are removed before the fill action.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Number should be bigger than 0 (zero), otherwise an exception will be thrown.
		''' When used in conjunction with a sortClause, it will render a 'TOP' resultset. When paging is enabled, it will render a 'PAGE' resultset</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use in the dynamic query. If string.Empty or null, no sorting is
		''' done, and the resultset will have an arbitrary order</param>
		''' <param name="allowDuplicates">On JOIN queries, it's possible that the same entity value is retrieved multiple times due to the fact that
		''' a JOIN with entity is defined and multiple related entities are found. When set to true, it's possible that parent entities
		''' are returned multiple times in the resultset due to this effect. When set to false, the targetType you have to pass has to implement
		''' IEquatable(Of targetType), otherwise a compile error will result. (set it to true for the fastest Fill() method)</param>
		''' <param name="selectFilter">Filter which defines what should be selected.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>Uses no transaction</remarks>
		Public Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. It builds a dynamic query and loads itself with that query. All rows
		''' which are in the table are removed before the fill action.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Number should be bigger than 0 (zero), otherwise an exception will be thrown.
		''' When used in conjunction with a sortClause, it will render a 'TOP' resultset. When paging is enabled, it will render a 'PAGE' resultset</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use in the dynamic query. If string.Empty or null, no sorting is
		''' done, and the resultset will have an arbitrary order</param>
		''' <param name="allowDuplicates">On JOIN queries, it's possible that the same entity value is retrieved multiple times due to the fact that
		''' a JOIN with entity is defined and multiple related entities are found. When set to true, it's possible that parent entities
		''' are returned multiple times in the resultset due to this effect. When set to false, the targetType you have to pass has to implement
		''' IEquatable(Of targetType), otherwise a compile error will result. (set it to true for the fastest Fill() method)</param>
		''' <param name="selectFilter">Filter which defines what should be selected.</param>
		''' <param name="transactionToUse">Transaction to use for this fetch, if a non-transactional fetch has to be done, pass a ITransaction
		''' instance which was never used before, otherwise a reused ITransaction is used which will lead to an exception in the low-level action code</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate, transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. It builds a dynamic query and loads itself with that query. All rows
		''' which are in the table are removed before the fill action.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Number should be bigger than 0 (zero), otherwise an exception will be thrown.
		''' When used in conjunction with a sortClause, it will render a 'TOP' resultset. When paging is enabled, it will render a 'PAGE' resultset</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use in the dynamic query. If string.Empty or null, no sorting is
		''' done, and the resultset will have an arbitrary order</param>
		''' <param name="allowDuplicates">On JOIN queries, it's possible that the same entity value is retrieved multiple times due to the fact that
		''' a JOIN with entity is defined and multiple related entities are found. When set to true, it's possible that parent entities
		''' are returned multiple times in the resultset due to this effect. When set to false, the targetType you have to pass has to implement
		''' IEquatable(Of targetType), otherwise a compile error will result. (set it to true for the fastest Fill() method)</param>
		''' <param name="selectFilter">Filter which defines what should be selected.</param>
		''' <param name="transactionToUse">Transaction to use for this fetch, if a non-transactional fetch has to be done, pass a ITransaction
		''' instance which was never used before, otherwise a reused ITransaction is used which will lead to an exception in the low-level action code</param>
		''' <param name="groupByClause">Group By clause to group values by which aggregate terms can be calculated. For example group by Customer lets you use in a selection list
		''' the aggregate term 'Count CustomerID' to count the amount of orders each customer has. When groupByClause is specified, the List needs fields which define an aggregate.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate, transactionToUse As ITransaction, groupByClause As IGroupByCollection) As Boolean
			' Passing 0 for the page number and the page size leaves paging off. Only the overload
			' taking both page parameters can turn paging on.
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function


		''' <summary>Fills itself with data. It builds a dynamic query and loads itself with that query. When both page parameters are specified
		''' paging is enabled on the resultset using pageNumber and pageSize.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Number should be bigger than 0 (zero), otherwise an exception will be thrown.
		''' When used in conjunction with a sortClause, it will render a 'TOP' resultset. When paging is enabled, it will render a 'PAGE' resultset</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use in the dynamic query. If string.Empty or null, no sorting is
		''' done, and the resultset will have an arbitrary order</param>
		''' <param name="allowDuplicates">On JOIN queries, it's possible that the same entity value is retrieved multiple times due to the fact that
		''' a JOIN with entity is defined and multiple related entities are found. When set to true, it's possible that parent entities
		''' are returned multiple times in the resultset due to this effect. When set to false, the targetType you have to pass has to implement
		''' IEquatable(Of targetType), otherwise a compile error will result. (set it to true for the fastest Fill() method)</param>
		''' <param name="selectFilter">Filter which defines what should be selected.</param>
		''' <param name="transactionToUse">Transaction to use for this fetch, if a non-transactional fetch has to be done, pass a ITransaction
		''' instance which was never used before, otherwise a reused ITransaction is used which will lead to an exception in the low-level action code</param>
		''' <param name="groupByClause">Group By clause to group values by which aggregate terms can be calculated. For example group by Customer lets you use in a selection list
		''' the aggregate term 'Count CustomerID' to count the amount of orders each customer has. When groupByClause is specified, the List needs fields which define an aggregate.</param>
		''' <param name="pageNumber">The page number to retrieve (one-based) when using paging</param>
		''' <param name="pageSize">The page size to use when paging is enabled</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overridable Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate, transactionToUse As ITransaction, groupByClause As IGroupByCollection, pageNumber As Integer, pageSize As Integer) As Boolean
			' A new fields object is built on every call. Overriding GetFields changes which
			' fields the query selects and loads.
			Dim fields As IEntityFields = GetFields()
			Dim dao As DaoClasses.TypedListDAO = DAOFactory.CreateTypedListDAO()
			' Me is passed as the target table, so the result rows are loaded into this instance
			' rather than returned.
			return dao.GetMultiAsDataTable(fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)	
		End Function

		#Region "Class Property Declarations"
		''' <summary>
		''' This hides DataTable.Select so callers get TransactionListRow() without casting. A call
		''' made through a DataTable reference still reaches the base method and gets DataRow().
		''' </summary>
		Public Shadows Function [Select]() As TransactionListRow()
			' This cast succeeds only because GetRowType returns TransactionListRow, so the array
			' the base builds already has that element type. No rows are copied or converted.
			Return DirectCast(MyBase.Select(), TransactionListRow())
		End Function

		Public Shadows Function [Select](filterExpression As String) As TransactionListRow()
			Return DirectCast(MyBase.Select(filterExpression), TransactionListRow())
		End Function

		Public Shadows Function [Select](filterExpression As String, sort As String) As TransactionListRow()
			Return DirectCast(MyBase.Select(filterExpression, sort), TransactionListRow())
		End Function

		Public Shadows Function [Select](filterExpression As String, sort As String, recordStates As DataViewRowState) As TransactionListRow()
			Return DirectCast(MyBase.Select(filterExpression, sort, recordStates), TransactionListRow())
		End Function

		''' <summary> Creates a new IEntityFields object which contains the Field objects of this typed view</summary>
		''' <returns>the list of field objects requested</returns>
		Public Overridable Function GetFields() As IEntityFields
			' The fields come from the factory for this typed view, so Fill and GetDbCount select
			' the same field set unless GetFields is overridden.
			Return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.TransactionListTypedView)
		End Function

		''' <summary>Gets the database count by executing a SELECT COUNT() query directly onto the database, based on the fields in the object.</summary>
		''' <returns>The amount of rows when it executed the query successfully, -1 otherwise.</returns>
		Public Function GetDbCount() As Integer
			' Duplicates are allowed and no filter or grouping is applied. The count therefore
			' covers the whole view in the database, not just the rows loaded into this table.
			return GetDbCount(true, Nothing, Nothing)
		End Function

		''' <summary>Gets the database count by executing a SELECT COUNT() query directly onto the database, based on the fields in the object.</summary>
		''' <param name="allowDuplicates">If set to true, rows in the resultset of the database query are filtered for unique entity objects. If false,
		''' duplicates are inserted into the collection by design</param>
		''' <returns>The amount of rows when it executed the query successfully, -1 otherwise.</returns>
		Public Function GetDbCount(allowDuplicates As Boolean) As Integer
			return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		''' <summary>Gets the database count by executing a SELECT COUNT() query directly onto the database, based on the fields in the object.</summary>
		''' <param name="allowDuplicates">If set to true, rows in the resultset of the database query are filtered for unique entity objects. If false,
		''' duplicates are inserted into the collection by design</param>
		''' <param name="Filter">Filter to limit the rows to count.</param>
		''' <returns>The amount of rows when it executed the query successfully, -1 otherwise.</returns>
		Public Function GetDbCount(allowDuplicates As Boolean, Filter As IPredicateExpression) As Integer
			return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function

		''' <summary>Gets the database count by executing a SELECT COUNT() query directly onto the database, based on the fields in the object.</summary>
		''' <param name="allowDuplicates">If set to true, rows in the resultset of the database query are filtered for unique entity objects. If false,
		''' duplicates are inserted into the collection by design</param>
		''' <param name="Filter">Filter to limit the rows to count.</param>
		''' <param name="groupByClause">Group By clause to group the rows to count by.</param>
		''' <returns>The amount of rows when it executed the query successfully, -1 otherwise.</returns>
		Public Overridable Function GetDbCount(allowDuplicates As Boolean, Filter As IPredicateExpression, groupByClause As GroupByCollection) As Integer
			' The field set is built directly rather than through GetFields. An override of
			' GetFields changes what Fill selects but not what is counted here.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.TransactionListTypedView)
			Dim dao As DaoClasses.TypedListDAO = DAOFactory.CreateTypedListDAO()
			return dao.GetDbCount(fields, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function

		''' <summary>Creates a new typed row during the build of the datatable during a Fill session by a dataadapter.</summary>
		''' <param name="rowBuilder">The row builder object to use during the generation of the new row.</param>
		''' <remarks>The created row object is not added to the table.</remarks>
		''' <returns>A new TransactionListRow reference.</returns>
		Protected Overrides Function NewRowFromBuilder(rowBuilder As DataRowBuilder) As DataRow
			' Every row created while filling goes through here, so every entry in Rows is a
			' TransactionListRow. Item and the Select overloads rely on this when they cast with
			' DirectCast.
			return New TransactionListRow(rowBuilder)
		End Function

		''' <summary> Initializes the class with empty data, setting up the columns etc.</summary>
		Protected Overrides Sub InitClass()
			TableName = "TransactionList"
			' The column names used here are also the keys of the per-field hashtables in
			' SetupCustomPropertyHashtables. Rename a column in all three places together.
			_columnStrEntityTypeName = New DataColumn("StrEntityTypeName", GetType(System.String), Nothing, MappingType.Element)
			' A read-only column cannot be changed once its row is in the table. The setters and
			' Set...Null methods on TransactionListRow raise ReadOnlyException for rows already
			' loaded. The same holds for the seven columns below.
			_columnStrEntityTypeName.ReadOnly = True
			_columnStrEntityTypeName.Caption = "StrEntityTypeName"
			Columns.Add(_columnStrEntityTypeName)

			_columnStrTrxNo = New DataColumn("StrTrxNo", GetType(System.String), Nothing, MappingType.Element)
			_columnStrTrxNo.ReadOnly = True
			_columnStrTrxNo.Caption = "StrTrxNo"
			Columns.Add(_columnStrTrxNo)

			_columnDtmDate = New DataColumn("DtmDate", GetType(System.DateTime), Nothing, MappingType.Element)
			_columnDtmDate.ReadOnly = True
			_columnDtmDate.Caption = "DtmDate"
			Columns.Add(_columnDtmDate)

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


			' This is called only after all eight columns have been added, so anything it runs
			' sees the complete schema.
			OnInitialized()
		End Sub

		''' <summary> Initializes the members, after a clone action.</summary>
		Private Sub InitMembers()
			' Columns(name) returns Nothing when no column has that name. These names must match
			' the ones used in InitClass exactly, or the row accessors fail after a clone or
			' deserialization.
			_columnStrEntityTypeName = Columns("StrEntityTypeName")
			_columnStrTrxNo = Columns("StrTrxNo")
			_columnDtmDate = Columns("DtmDate")
			_columnDecTrxAmount = Columns("DecTrxAmount")
			_columnBlnPosted = Columns("BlnPosted")
			_columnBlnVoid = Columns("BlnVoid")
			_columnStrTransactionTypeEn = Columns("StrTransactionTypeEn")
			_columnStrTransactionTypeAr = Columns("StrTransactionTypeAr")
		End Sub 

		''' <summary> Sets up the hashtable with custom properties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both tables are shared by every instance of the type. A change made through
			' CustomPropertiesOfType or FieldsCustomPropertiesOfType is seen by all instances. No
			' entries are added to _customProperties here.
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			Dim fieldHashtable As Hashtable = Nothing
			' Each field gets its own new, empty Hashtable, so custom properties of one field
			' never leak into another. Hashtable.Add throws ArgumentException if the same field
			' name is added twice.
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrEntityTypeName", fieldHashtable)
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

		''' <summary>
		''' DataTable builds the arrays returned by Select with this element type. That is what lets
		''' the Shadows Select overloads cast their result to TransactionListRow(). If this named
		''' another type, those casts would throw InvalidCastException.
		''' </summary>
		Protected Overrides Function GetRowType() As Type
			return GetType(TransactionListRow)
		End Function

		''' <summary>Clones this instance.</summary>
		''' <returns>A clone of this instance</returns>
		Public Overrides Function Clone() As DataTable
			Dim cloneToReturn As TransactionListTypedView = DirectCast(MyBase.Clone(), TransactionListTypedView)
			' The copy needs its column fields pointing at its own columns. InitMembers looks them
			' up by name in the clone's Columns collection, so rows of the clone read the clone's
			' data.
			cloneToReturn.InitMembers()
			return cloneToReturn
		End Function

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' DataTable.Clone creates its copy through this method. That is why the copy is a
			' TransactionListTypedView, and why Clone can cast MyBase.Clone() with DirectCast.
			return new TransactionListTypedView()
		End Function

		#End Region
		
		#Region "Property Declarations"

		''' <summary>
		''' This counts only the rows currently loaded into this table and does not query the
		''' database. On a new table it is 0 until Fill has run.
		''' </summary>
		Public ReadOnly Property [Count]() As Integer
			Get
				return Rows.Count
			End Get
		End Property

		''' <summary> The custom properties for this TypedView type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				return _customProperties
			End Get
		End Property

		''' <summary>Returns the custom properties for this instance of the typed view</summary>
		<Browsable(false)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				' This returns the shared type-level table, not a copy per instance.
				return TransactionListTypedView.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the custom properties for the fields of this instance of the typed view</summary>
		<Browsable(false)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				' This returns the shared type-level table, so a change through it reaches every
				' instance.
				return TransactionListTypedView.FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the typed row in the collection of rows based on the index specified.</summary>
		''' <param name="index">The index.</param>
		''' <returns>The typed row requested.</returns>
		Default Public ReadOnly Property Item(index As Integer) As TransactionListRow
			Get
				' Rows(index) throws IndexOutOfRangeException when index lies outside 0 to Count -
				' 1.
				return DirectCast(Rows(index), TransactionListRow)
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field StrEntityTypeName</summary>
		Friend ReadOnly Property StrEntityTypeNameColumn() As DataColumn
			Get
				return _columnStrEntityTypeName
			End Get
		End Property
	
		''' <summary>Returns the column object belonging to the TypedView field StrTrxNo</summary>
		Friend ReadOnly Property StrTrxNoColumn() As DataColumn
			Get
				return _columnStrTrxNo
			End Get
		End Property
	
		''' <summary>Returns the column object belonging to the TypedView field DtmDate</summary>
		Friend ReadOnly Property DtmDateColumn() As DataColumn
			Get
				return _columnDtmDate
			End Get
		End Property
	
		''' <summary>Returns the column object belonging to the TypedView field DecTrxAmount</summary>
		Friend ReadOnly Property DecTrxAmountColumn() As DataColumn
			Get
				return _columnDecTrxAmount
			End Get
		End Property
	
		''' <summary>Returns the column object belonging to the TypedView field BlnPosted</summary>
		Friend ReadOnly Property BlnPostedColumn() As DataColumn
			Get
				return _columnBlnPosted
			End Get
		End Property
	
		''' <summary>Returns the column object belonging to the TypedView field BlnVoid</summary>
		Friend ReadOnly Property BlnVoidColumn() As DataColumn
			Get
				return _columnBlnVoid
			End Get
		End Property
	
		''' <summary>Returns the column object belonging to the TypedView field StrTransactionTypeEn</summary>
		Friend ReadOnly Property StrTransactionTypeEnColumn() As DataColumn
			Get
				return _columnStrTransactionTypeEn
			End Get
		End Property
	
		''' <summary>Returns the column object belonging to the TypedView field StrTransactionTypeAr</summary>
		Friend ReadOnly Property StrTransactionTypeArColumn() As DataColumn
			Get
				return _columnStrTransactionTypeAr
			End Get
		End Property
		#End Region

	End Class

	''' <summary>Typed datarow for the typed datatable TransactionList</summary>
	Public Class TransactionListRow
		Inherits DataRow

		''' <summary>
		''' This reference is set once in the constructor and never reassigned, so the row always
		''' reads columns of the table that built it.
		''' </summary>
		Private _parent As TransactionListTypedView

		''' <summary>CTor</summary>
		''' <param name="rowBuilder">Row builder object to use when building this row</param>
		Protected Friend Sub New(rowBuilder As DataRowBuilder) 
			MyBase.New(rowBuilder)
			' Rows are created only through NewRowFromBuilder on this table, so Table is always a
			' TransactionListTypedView here. Each accessor reaches its column through this
			' reference instead of looking the column up by name.
			_parent = DirectCast(Table, TransactionListTypedView)
		End Sub
		' property for typed access to the DataColumn StrEntityTypeName 
		''' <summary>Returns or sets the value of the column StrEntityTypeName, represents resultset field StrEntityTypeName</summary> 
		Public Property StrEntityTypeName() As System.String
			Get
				' A NULL column value comes back as TypeDefaultValue's default for the property
				' type. This property therefore cannot tell NULL from a stored default; use
				' IsStrEntityTypeNameNull for that. The same holds for every property of this row.
				If IsStrEntityTypeNameNull() Then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					return CType(Me(_parent.StrEntityTypeNameColumn), System.String)
				End If 
			End Get
			Set
				Me(_parent.StrEntityTypeNameColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the value of column StrEntityTypeName is NULL in the database.</summary>
		''' <returns>true if the column value is NULL in the database, false otherwise</returns>
		Public Function IsStrEntityTypeNameNull() As Boolean
			return IsNull(_parent.StrEntityTypeNameColumn)
		End Function

		''' <summary>Sets column value of column StrEntityTypeName to NULL in the database.</summary>
		Public Sub SetStrEntityTypeNameNull()
			' IsNull tests for DBNull, so after this call IsStrEntityTypeNameNull returns True and
			' the getter falls back to the default value. On a row already in the table this fails
			' because the column is read-only.
			Me(_parent.StrEntityTypeNameColumn) = System.Convert.DBNull
		End Sub
	
		' property for typed access to the DataColumn StrTrxNo 
		''' <summary>Returns or sets the value of the column StrTrxNo, represents resultset field StrTrxNo</summary> 
		Public Property StrTrxNo() As System.String
			Get
				If IsStrTrxNoNull() Then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					return CType(Me(_parent.StrTrxNoColumn), System.String)
				End If 
			End Get
			Set
				Me(_parent.StrTrxNoColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the value of column StrTrxNo is NULL in the database.</summary>
		''' <returns>true if the column value is NULL in the database, false otherwise</returns>
		Public Function IsStrTrxNoNull() As Boolean
			return IsNull(_parent.StrTrxNoColumn)
		End Function

		''' <summary>Sets column value of column StrTrxNo to NULL in the database.</summary>
		Public Sub SetStrTrxNoNull()
			Me(_parent.StrTrxNoColumn) = System.Convert.DBNull
		End Sub
	
		' property for typed access to the DataColumn DtmDate 
		''' <summary>Returns or sets the value of the column DtmDate, represents resultset field DtmDate</summary> 
		Public Property DtmDate() As System.DateTime
			Get
				' A NULL date reads as the default DateTime from TypeDefaultValue. Check
				' IsDtmDateNull before comparing or sorting on this value.
				If IsDtmDateNull() Then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
				Else
					return CType(Me(_parent.DtmDateColumn), System.DateTime)
				End If 
			End Get
			Set
				Me(_parent.DtmDateColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the value of column DtmDate is NULL in the database.</summary>
		''' <returns>true if the column value is NULL in the database, false otherwise</returns>
		Public Function IsDtmDateNull() As Boolean
			return IsNull(_parent.DtmDateColumn)
		End Function

		''' <summary>Sets column value of column DtmDate to NULL in the database.</summary>
		Public Sub SetDtmDateNull()
			Me(_parent.DtmDateColumn) = System.Convert.DBNull
		End Sub
	
		' property for typed access to the DataColumn DecTrxAmount 
		''' <summary>Returns or sets the value of the column DecTrxAmount, represents resultset field DecTrxAmount</summary> 
		Public Property DecTrxAmount() As System.Double
			Get
				' A NULL amount reads as the default Double from TypeDefaultValue, the same value
				' as a stored default amount. Check IsDecTrxAmountNull first when the difference
				' matters, for example before summing.
				If IsDecTrxAmountNull() Then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				Else
					return CType(Me(_parent.DecTrxAmountColumn), System.Double)
				End If 
			End Get
			Set
				Me(_parent.DecTrxAmountColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the value of column DecTrxAmount is NULL in the database.</summary>
		''' <returns>true if the column value is NULL in the database, false otherwise</returns>
		Public Function IsDecTrxAmountNull() As Boolean
			return IsNull(_parent.DecTrxAmountColumn)
		End Function

		''' <summary>Sets column value of column DecTrxAmount to NULL in the database.</summary>
		Public Sub SetDecTrxAmountNull()
			Me(_parent.DecTrxAmountColumn) = System.Convert.DBNull
		End Sub
	
		' property for typed access to the DataColumn BlnPosted 
		''' <summary>Returns or sets the value of the column BlnPosted, represents resultset field BlnPosted</summary> 
		Public Property BlnPosted() As System.Boolean
			Get
				' A NULL flag reads as the default Boolean from TypeDefaultValue. Only
				' IsBlnPostedNull tells an unset posted flag from a stored one.
				If IsBlnPostedNull() Then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), System.Boolean)
				Else
					return CType(Me(_parent.BlnPostedColumn), System.Boolean)
				End If 
			End Get
			Set
				Me(_parent.BlnPostedColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the value of column BlnPosted is NULL in the database.</summary>
		''' <returns>true if the column value is NULL in the database, false otherwise</returns>
		Public Function IsBlnPostedNull() As Boolean
			return IsNull(_parent.BlnPostedColumn)
		End Function

		''' <summary>Sets column value of column BlnPosted to NULL in the database.</summary>
		Public Sub SetBlnPostedNull()
			Me(_parent.BlnPostedColumn) = System.Convert.DBNull
		End Sub
	
		' property for typed access to the DataColumn BlnVoid 
		''' <summary>Returns or sets the value of the column BlnVoid, represents resultset field BlnVoid</summary> 
		Public Property BlnVoid() As System.Boolean
			Get
				' A NULL void flag reads as the default Boolean from TypeDefaultValue. Only
				' IsBlnVoidNull tells an unset void flag from a stored one.
				If IsBlnVoidNull() Then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), System.Boolean)
				Else
					return CType(Me(_parent.BlnVoidColumn), System.Boolean)
				End If 
			End Get
			Set
				Me(_parent.BlnVoidColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the value of column BlnVoid is NULL in the database.</summary>
		''' <returns>true if the column value is NULL in the database, false otherwise</returns>
		Public Function IsBlnVoidNull() As Boolean
			return IsNull(_parent.BlnVoidColumn)
		End Function

		''' <summary>Sets column value of column BlnVoid to NULL in the database.</summary>
		Public Sub SetBlnVoidNull()
			Me(_parent.BlnVoidColumn) = System.Convert.DBNull
		End Sub
	
		' property for typed access to the DataColumn StrTransactionTypeEn 
		''' <summary>Returns or sets the value of the column StrTransactionTypeEn, represents resultset field StrTransactionTypeEn</summary> 
		Public Property StrTransactionTypeEn() As System.String
			Get
				If IsStrTransactionTypeEnNull() Then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					return CType(Me(_parent.StrTransactionTypeEnColumn), System.String)
				End If 
			End Get
			Set
				Me(_parent.StrTransactionTypeEnColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the value of column StrTransactionTypeEn is NULL in the database.</summary>
		''' <returns>true if the column value is NULL in the database, false otherwise</returns>
		Public Function IsStrTransactionTypeEnNull() As Boolean
			return IsNull(_parent.StrTransactionTypeEnColumn)
		End Function

		''' <summary>Sets column value of column StrTransactionTypeEn to NULL in the database.</summary>
		Public Sub SetStrTransactionTypeEnNull()
			Me(_parent.StrTransactionTypeEnColumn) = System.Convert.DBNull
		End Sub
	
		' property for typed access to the DataColumn StrTransactionTypeAr 
		''' <summary>Returns or sets the value of the column StrTransactionTypeAr, represents resultset field StrTransactionTypeAr</summary> 
		Public Property StrTransactionTypeAr() As System.String
			Get
				If IsStrTransactionTypeArNull() Then
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					return CType(Me(_parent.StrTransactionTypeArColumn), System.String)
				End If 
			End Get
			Set
				Me(_parent.StrTransactionTypeArColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the value of column StrTransactionTypeAr is NULL in the database.</summary>
		''' <returns>true if the column value is NULL in the database, false otherwise</returns>
		Public Function IsStrTransactionTypeArNull() As Boolean
			return IsNull(_parent.StrTransactionTypeArColumn)
		End Function

		''' <summary>Sets column value of column StrTransactionTypeAr to NULL in the database.</summary>
		Public Sub SetStrTransactionTypeArNull()
			Me(_parent.StrTransactionTypeArColumn) = System.Convert.DBNull
		End Sub
	
	End Class
	
End Namespace
