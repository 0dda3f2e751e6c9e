Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Data
Imports System.Data.SqlTypes
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.FieldIndex
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace TypedViewClasses
	''' <summary>
	''' Typed datatable for the view 'CashAccountRegister'.<br/><br/>
	''' </summary>
	<Serializable(), _
	 System.ComponentModel.DesignTimeVisibleAttribute(true), _
	 System.ComponentModel.DesignerCategoryAttribute("Code"), _
	 System.ComponentModel.ToolboxItem(true)> _
	Public  Class CashAccountRegisterTypedView
		Inherits TypedViewBase(Of CashAccountRegisterRow)
		Implements ITypedView

#Region "Class Member Declarations"
		Private  _columnStrEntityType As DataColumn
		Private  _columnDtmTrxDate As DataColumn
		Private  _columnStrTrxNo As DataColumn
		Private  _columnDecTrxAmount As DataColumn
		Private  _columnBlnPosted As DataColumn
		Private  _columnBlnVoid As DataColumn
		Private  _columnStrTrxAllocation As DataColumn
		Private  _columnStrCashAccountId As DataColumn
		Private  _columnStrTransactionTypeEn As DataColumn
		Private  _columnStrTransactionTypeAr As DataColumn
		Private  Shared _customProperties As Hashtable
		Private  Shared _fieldsCustomProperties As Hashtable
		''' <summary>
		''' This equals the number of columns added in InitClass and must be kept in step when a
		''' field is added or removed.
		''' </summary>
		Private Const AmountOfFields As Integer = 10
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
		Shared Sub New
			' This runs once per application domain, before first use. The hashtables it builds
			' are shared by every instance and by derived types.
			SetupCustomPropertyHashtables
		End Sub 
		
		''' <summary> CTor</summary>
		Public Sub New()
			' The base constructor only receives the table name. InitClass must follow it, so the
			' columns exist before the table is used.
			MyBase.New("CashAccountRegister")
			InitClass
		End Sub 

		''' <summary> Protected Constructor for deserialization. </summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context. </param>
		Protected  Sub New(byval info As SerializationInfo, byval context As StreamingContext)
			MyBase.New(info, context)
			' The serialized table already carries its columns, so InitClass is not run again.
			' InitMembers only rebinds the private fields to those columns by name.
			InitMembers
		End Sub 
		
		''' <summary> Fills the typed view with data. </summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function [Fill]()As Boolean 
			' This routes to the full overload with a limit of 0, no sort, duplicates kept, no
			' filter, transaction or grouping, and page number and page size both 0.
			Return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function 

		''' <summary> Fills the typed view with data.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">Sort specifications to use in the fetch query. Can be null</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function [Fill](maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)As Boolean 
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary> Fills the typed view with data.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">Sort specifications to use in the fetch query. Can be null</param>
		''' <param name="allowDuplicates">Specifies whether to allow duplicates in the data or not. If false, duplicate rows will be discarded while loading</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function [Fill](maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean)As Boolean 
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary> Fills the typed view with data.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">Sort specifications to use in the fetch query. Can be null</param>
		''' <param name="allowDuplicates">Specifies whether to allow duplicates in the data or not. If false, duplicate rows will be discarded while loading</param>
		''' <param name="selectFilter">Predicate expression to use as a where clause in the select query, or null to use no predicate expression</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function [Fill](maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate)As Boolean 
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function

		''' <summary> Fills the typed view with data.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">Sort specifications to use in the fetch query. Can be null</param>
		''' <param name="allowDuplicates">Specifies whether to allow duplicates in the data or not. If false, duplicate rows will be discarded while loading</param>
		''' <param name="selectFilter">Predicate expression to use as a where clause in the select query, or null to use no predicate expression</param>
		''' <param name="transactionToUse">An ITransaction object to execute the code in a database transaction.</param>
		''' <returns>True if the view was filled, false otherwise</returns>
		Public Function [Fill](maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate, transactionToUse As ITransaction)As Boolean 
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function

		''' <summary> Fills the typed view with data.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">Sort specifications to use in the fetch query. Can be null</param>
		''' <param name="allowDuplicates">Specifies whether to allow duplicates in the data or not. If false, duplicate rows will be discarded while loading</param>
		''' <param name="selectFilter">Predicate expression to use as a where clause in the select query, or null to use no predicate expression</param>
		''' <param name="transactionToUse">An ITransaction object to execute the code in a database transaction.</param>
		''' <param name="groupByClause">Applies a group by list to the query and runs the query in aggregate mode</param>
		''' <returns>True if the view was filled, false otherwise</returns>
		Public Function [Fill](maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate, transactionToUse As ITransaction, groupByClause As IGroupByCollection)As Boolean 
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function


		''' <summary> Fills the typed view with data.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">Sort specifications to use in the fetch query. Can be null</param>
		''' <param name="allowDuplicates">Specifies whether to allow duplicates in the data or not. If false, duplicate rows will be discarded while loading</param>
		''' <param name="selectFilter">Predicate expression to use as a where clause in the select query, or null to use no predicate expression</param>
		''' <param name="transactionToUse">An ITransaction object to execute the code in a database transaction.</param>
		''' <param name="groupByClause">Applies a group by list to the query and runs the query in aggregate mode</param>
		''' <param name="pageNumber">The page number to retrieve. Default value is 0.</param>
		''' <param name="pageSize">The page size to apply to the query. Default value is 0.</param>
		''' <returns>True if the view was filled, false otherwise</returns>
		Public  Overridable  Function [Fill](maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate, transactionToUse As ITransaction, groupByClause As IGroupByCollection, pageNumber As Integer, pageSize As Integer)As Boolean 
			' All Fill overloads end in this method, so overriding it changes every fill. The
			' columns come from GetFields, which can also be overridden.
			Dim entityFields As IEntityFields = GetFields
			Dim daoToUse As TypedListDAO = DAOFactory.CreateTypedListDAO
			' This table itself is passed as the target, so loaded rows are built through
			' NewRowFromBuilder. The Boolean result from the DAO is returned unchanged.
			Return daoToUse.GetMultiAsDataTable(entityFields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		End Function				

		''' <summary> Gets all rows of this typed view as typed rows.</summary>
		''' <returns>Array of typed rows</returns>
		Public Shadows Function [Select]() As CashAccountRegisterRow()
			' DataTable.Select sizes its result array from GetRowType, so the runtime array is
			' already a CashAccountRegisterRow array and this cast only relabels it. If GetRowType
			' returned another type, every Select overload would throw InvalidCastException here.
			Return CType(MyBase.Select(), CashAccountRegisterRow())
		End Function

		''' <summary> Gets the rows matching the filter expression as typed rows.</summary>
		''' <param name="filterExpression">The criteria to use to filter the rows.</param>
		''' <returns>Array of typed rows</returns>
		Public Shadows Function [Select](filterExpression As String) As CashAccountRegisterRow()
			' The filter runs over rows already loaded by Fill, not against the database, and uses
			' DataColumn expression syntax on the column names, for example StrCashAccountId =
			' 'A1' AND BlnVoid = 0. When nothing matches, the result is a zero-length array.
			Return CType(MyBase.Select(filterExpression), CashAccountRegisterRow())
		End Function

		''' <summary> Gets the rows matching the filter expression as typed rows, in the given sort order.</summary>
		''' <param name="filterExpression">The criteria to use to filter the rows.</param>
		''' <param name="sort">The column and sort direction.</param>
		''' <returns>Array of typed rows</returns>
		Public Shadows Function [Select](filterExpression As String, sort As String) As CashAccountRegisterRow()
			' Sort takes column names with an optional ASC or DESC, for example DtmTrxDate DESC,
			' StrTrxNo.
			Return CType(MyBase.Select(filterExpression, sort), CashAccountRegisterRow())
		End Function

		''' <summary> Gets the rows matching the filter expression and row state as typed rows, in the given sort order.</summary>
		''' <param name="filterExpression">The criteria to use to filter the rows.</param>
		''' <param name="sort">The column and sort direction.</param>
		''' <param name="recordStates">The row states to include.</param>
		''' <returns>Array of typed rows</returns>
		Public Shadows Function [Select](filterExpression As String, sort As String, recordStates As DataViewRowState) As CashAccountRegisterRow()
			' recordStates limits the match to rows in the given DataViewRowState, for example
			' only Added rows.
			Return CType(MyBase.Select(filterExpression, sort, recordStates), CashAccountRegisterRow())
		End Function

		''' <summary> Gets the amount of rows in the database for this typed view, not skipping duplicates</summary>
		''' <returns>Amount of rows in database</returns>
		Public Function [GetDbCount]()As Integer 
			' Counts every row, duplicates included, with no filter and no grouping.
			Return [GetDbCount](True, Nothing, Nothing)
		End Function

		''' <summary> Gets the amount of rows in the database for this typed view, possibly skipping duplicates</summary>
		''' <param name="allowDuplicates">Specifies whether to allow duplicates in the data (when true) or to skip duplicates (when false)</param>
		''' <returns>Amount of rows in database</returns>
		Public Function [GetDbCount](allowDuplicates As Boolean)As Integer 
			Return [GetDbCount](allowDuplicates, Nothing, Nothing)
		End Function

		''' <summary> Gets the amount of rows in the database for this typed view, possibly skipping duplicates and/or only skipping rows which match the filter</summary>
		''' <param name="allowDuplicates">Specifies whether to allow duplicates in the data (when true) or to skip duplicates (when false)</param>
		''' <param name="Filter">Predicate to use as a filter in the query for selecting the amount of rows.</param>
		''' <returns>Amount of rows in database</returns>
		Public Function [GetDbCount](allowDuplicates As Boolean, Filter As IPredicateExpression)As Integer 
			' Filter here is an IPredicateExpression, which is narrower than the IPredicate that
			' Fill accepts. A filter used with Fill can only be reused here if it is an
			' IPredicateExpression.
			Return [GetDbCount](allowDuplicates, Filter, Nothing)
		End Function

		''' <summary> Gets the amount of rows in the database for this typed view, possibly skipping duplicates and/or only skipping rows which match the filter</summary>
		''' <param name="allowDuplicates">Specifies whether to allow duplicates in the data (when true) or to skip duplicates (when false)</param>
		''' <param name="Filter">Predicate to use as a filter in the query for selecting the amount of rows.</param>
		''' <param name="groupByClause">Group by clause to group columns together</param>
		''' <returns>Amount of rows in database</returns>
		Public  Overridable  Function [GetDbCount](allowDuplicates As Boolean, Filter As IPredicateExpression, groupByClause As GroupByCollection)As Integer 
			Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.CashAccountRegisterTypedView)
			Dim dao As TypedListDAO = DAOFactory.CreateTypedListDAO
			' The count is taken in the database and ignores any rows already loaded. The fields
			' come straight from the factory rather than from GetFields, so overriding GetFields
			' changes Fill but not this count.
			Return dao.GetDbCount(fieldsToSelect, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function				

		''' <summary> Creates a new typed row during the build of the datatable during a Fill session by a dataadapter.</summary>
		''' <param name="rowBuilder">supplied by ADO.NET to use when creating the row</param>
		''' <returns>the new typed datarow</returns>
		Protected  Overrides  Function NewRowFromBuilder(rowBuilder As DataRowBuilder)As DataRow 
			' Every row created during a fill passes through here. That is what lets Item and
			' Select cast rows to CashAccountRegisterRow.
			Return New CashAccountRegisterRow(rowBuilder)
		End Function 

		''' <summary> Initializes the class members</summary>
		Protected Overrides Sub InitClass()
			Me.TableName = "CashAccountRegister"
			' Column names here must match the keys in SetupCustomPropertyHashtables and the
			' lookups in InitMembers. A name changed in only one of these places breaks the others
			' silently.
			_columnStrEntityType = New DataColumn("StrEntityType", GetType(System.String), Nothing, System.Data.MappingType.Element)
			' Every column is ReadOnly, so assigning a value to a row that is already in the table
			' throws a ReadOnlyException.
			_columnStrEntityType.ReadOnly = True
			_columnStrEntityType.Caption = "StrEntityType"
			Me.Columns.Add(_columnStrEntityType)
			_columnDtmTrxDate = New DataColumn("DtmTrxDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			_columnDtmTrxDate.ReadOnly = True
			_columnDtmTrxDate.Caption = "DtmTrxDate"
			Me.Columns.Add(_columnDtmTrxDate)
			_columnStrTrxNo = New DataColumn("StrTrxNo", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTrxNo.ReadOnly = True
			_columnStrTrxNo.Caption = "StrTrxNo"
			Me.Columns.Add(_columnStrTrxNo)
			' Amounts are held as Double, so totals computed from this column follow Double
			' rounding.
			_columnDecTrxAmount = New DataColumn("DecTrxAmount", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecTrxAmount.ReadOnly = True
			_columnDecTrxAmount.Caption = "DecTrxAmount"
			Me.Columns.Add(_columnDecTrxAmount)
			' BlnPosted and BlnVoid hold Int32 values, so filter expressions passed to Select must
			' compare them with numbers, for example BlnPosted = 1.
			_columnBlnPosted = New DataColumn("BlnPosted", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			_columnBlnPosted.ReadOnly = True
			_columnBlnPosted.Caption = "BlnPosted"
			Me.Columns.Add(_columnBlnPosted)
			_columnBlnVoid = New DataColumn("BlnVoid", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			_columnBlnVoid.ReadOnly = True
			_columnBlnVoid.Caption = "BlnVoid"
			Me.Columns.Add(_columnBlnVoid)
			_columnStrTrxAllocation = New DataColumn("StrTrxAllocation", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTrxAllocation.ReadOnly = True
			_columnStrTrxAllocation.Caption = "StrTrxAllocation"
			Me.Columns.Add(_columnStrTrxAllocation)
			_columnStrCashAccountId = New DataColumn("StrCashAccountId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCashAccountId.ReadOnly = True
			_columnStrCashAccountId.Caption = "StrCashAccountId"
			Me.Columns.Add(_columnStrCashAccountId)
			_columnStrTransactionTypeEn = New DataColumn("StrTransactionTypeEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeEn.ReadOnly = True
			_columnStrTransactionTypeEn.Caption = "StrTransactionTypeEn"
			Me.Columns.Add(_columnStrTransactionTypeEn)
			_columnStrTransactionTypeAr = New DataColumn("StrTransactionTypeAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeAr.ReadOnly = True
			_columnStrTransactionTypeAr.Caption = "StrTransactionTypeAr"
			Me.Columns.Add(_columnStrTransactionTypeAr)
			
			' This runs after the last column is added, so any handler sees the complete schema.
			OnInitialized()
		End Sub


		''' <summary> Initializes the class with member variables.</summary>
		Private Sub InitMembers()
			' DataColumnCollection returns Nothing for an unknown name. A column renamed in
			' InitClass but not here leaves its field Nothing, and the matching Column property
			' then returns Nothing without any error.
			_columnStrEntityType = MyBase.Columns("StrEntityType")
			_columnDtmTrxDate = MyBase.Columns("DtmTrxDate")
			_columnStrTrxNo = MyBase.Columns("StrTrxNo")
			_columnDecTrxAmount = MyBase.Columns("DecTrxAmount")
			_columnBlnPosted = MyBase.Columns("BlnPosted")
			_columnBlnVoid = MyBase.Columns("BlnVoid")
			_columnStrTrxAllocation = MyBase.Columns("StrTrxAllocation")
			_columnStrCashAccountId = MyBase.Columns("StrCashAccountId")
			_columnStrTransactionTypeEn = MyBase.Columns("StrTransactionTypeEn")
			_columnStrTransactionTypeAr = MyBase.Columns("StrTransactionTypeAr")
		End Sub
		
		
		''' <summary> Sets up the CustomPropertyHashtable per field and for this typed view</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty Hashtable, keyed by the column name. Hashtable.Add
			' throws on a repeated key, so a duplicated field name here makes type initialization
			' fail with a TypeInitializationException.
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			Dim fieldHashtable As Hashtable = Nothing 
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DtmTrxDate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTrxNo", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecTrxAmount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTrxAllocation", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)
		End Sub


		''' <summary> Returns the type of the row for this table, namely TypedViewRow</summary>
		Protected  Overrides  Function GetRowType()As Type 
			Return GetType(CashAccountRegisterRow)
		End Function 
		

		''' <summary> Creates a clone of this datatable, supports typed datatables, inheritance, etc.</summary>
		''' <returns>Clone of this datatable</returns>
		Public  Overrides  Function Clone()As DataTable 
			Dim cloneToReturn As CashAccountRegisterTypedView = CType(MyBase.Clone, CashAccountRegisterTypedView)
			' The private fields of the clone must point at the columns the clone itself holds,
			' not at this table's columns. InitMembers rebinds them by name after the base copy.
			cloneToReturn.InitMembers
			Return cloneToReturn
		End Function 
		
		''' <summary> Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected  Overrides  Function CreateInstance()As DataTable 
			' Returning the typed class lets the base Clone produce a
			' CashAccountRegisterTypedView, and the cast in Clone relies on that.
			Return New CashAccountRegisterTypedView()
		End Function 
		
	#Region "Class Property Declarations"
	
		''' <summary>
		''' The custom properties for this TypedView type.
		''' </summary>
		Public  Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				Return _customProperties
			End Get
		End Property

		<Browsable(false)>
		Public  Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				' Gives instance access to the shared table and is hidden from designers by
				' Browsable(false). Every instance returns the same Hashtable.
				Return CashAccountRegisterTypedView.CustomProperties
			End Get
		End Property

		''' <summary>
		''' The custom properties for the type of this TypedView instance.
		''' </summary>
		Public  Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<Browsable(false)>
		Public  Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				Return CashAccountRegisterTypedView.FieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedView field StrEntityType<br/><br/>
		''' </summary>
		Friend ReadOnly Property StrEntityTypeColumn() As DataColumn
			Get
				Return _columnStrEntityType
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedView field DtmTrxDate<br/><br/>
		''' </summary>
		Friend ReadOnly Property DtmTrxDateColumn() As DataColumn
			Get
				Return _columnDtmTrxDate
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedView field StrTrxNo<br/><br/>
		''' </summary>
		Friend ReadOnly Property StrTrxNoColumn() As DataColumn
			Get
				Return _columnStrTrxNo
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedView field DecTrxAmount<br/><br/>
		''' </summary>
		Friend ReadOnly Property DecTrxAmountColumn() As DataColumn
			Get
				Return _columnDecTrxAmount
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedView field BlnPosted<br/><br/>
		''' </summary>
		Friend ReadOnly Property BlnPostedColumn() As DataColumn
			Get
				Return _columnBlnPosted
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedView field BlnVoid<br/><br/>
		''' </summary>
		Friend ReadOnly Property BlnVoidColumn() As DataColumn
			Get
				Return _columnBlnVoid
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedView field StrTrxAllocation<br/><br/>
		''' </summary>
		Friend ReadOnly Property StrTrxAllocationColumn() As DataColumn
			Get
				Return _columnStrTrxAllocation
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedView field StrCashAccountId<br/><br/>
		''' </summary>
		Friend ReadOnly Property StrCashAccountIdColumn() As DataColumn
			Get
				Return _columnStrCashAccountId
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedView field StrTransactionTypeEn<br/><br/>
		''' </summary>
		Friend ReadOnly Property StrTransactionTypeEnColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeEn
			End Get
		End Property

		''' <summary>
		''' Returns the column object belonging to the TypedView field StrTransactionTypeAr<br/><br/>
		''' </summary>
		Friend ReadOnly Property StrTransactionTypeArColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeAr
			End Get
		End Property

		''' <summary>
		''' Returns the amount of rows in this typed view.
		''' </summary>
		Public ReadOnly Property Count() As Integer
			Get
				' Counts the rows loaded in memory. GetDbCount queries the database instead.
				return Rows.Count
			
			End Get
		End Property

		''' <summary>
		''' Returns the IEntityFields object for the CashAccountRegister typed view.
		''' </summary>
		''' <returns>IEntityFields for the CashAccountRegister typed view.</returns>
		Public  Overridable Function GetFields() As IEntityFields
			' Fill uses this method, while GetDbCount builds its fields with the same factory call
			' directly.
			Return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.CashAccountRegisterTypedView)
		End Function

		''' <summary>
		''' Returns the CashAccountRegisterRow object at index
		''' </summary>
		''' <param name="index">Index of row</param>
		''' <returns>The typed view row on that position</returns>
		Default Public  ReadOnly Property Item(index As Integer) As CashAccountRegisterRow
			Get
				' An index outside 0 to Count - 1 throws IndexOutOfRangeException from Rows.
				Return CType(Rows(index), CashAccountRegisterRow)
			End Get
		End Property
		
		#End Region

	End Class

	#Region "BankReconciliationRow class"
	
	''' <summary>
	''' TypedViewRow for the 'BankReconciliation' view.
	''' </summary> 
	Public  Class BankReconciliationRow
		Inherits DataRow
		
		''' <summary>
		''' This is assigned only in the constructor, so a row keeps reading the columns of the
		''' table it was built for, even after it is removed from that table.
		''' </summary>
		private  _parent as BankReconciliationTypedView

	#Region "Class Property Declarations"

		''' <summary>
		''' Returns or sets the value of the view column StrEntityType, mapped on field 'StrEntityType'<br/><br/>
		''' </summary>
		Public  Property StrEntityType() As System.String
			Get
				' A DBNull is never returned from this getter; it falls back to the type default
				' instead. A null column and a stored default look the same unless
				' IsStrEntityTypeNull is checked first.
				If Not IsStrEntityTypeNull() Then
					return CType(Me(_parent.StrEntityTypeColumn), System.String)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				End If
			End Get
			Set
				Me(_parent.StrEntityTypeColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column StrEntityType is NULL, false otherwise.
		''' </summary>
		Public Function IsStrEntityTypeNull() As Boolean
			Return Me.IsNull(_parent.StrEntityTypeColumn)
		End Function

		''' <summary>
		''' Sets StrEntityType's value to NULL.
		''' </summary>
		Public Sub SetStrEntityTypeNull()
			' Stores DBNull, after which IsStrEntityTypeNull returns True and the getter falls
			' back to the default.
			Me(_parent.StrEntityTypeColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column DtmTrxDate, mapped on field 'DtmTrxDate'<br/><br/>
		''' </summary>
		Public  Property DtmTrxDate() As System.DateTime
			Get
				If Not IsDtmTrxDateNull() Then
					return CType(Me(_parent.DtmTrxDateColumn), System.DateTime)
				else
					' For a null date the getter returns the DateTime default rather than failing.
					' A missing date can only be detected through IsDtmTrxDateNull.
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
				End If
			End Get
			Set
				Me(_parent.DtmTrxDateColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column DtmTrxDate is NULL, false otherwise.
		''' </summary>
		Public Function IsDtmTrxDateNull() As Boolean
			Return Me.IsNull(_parent.DtmTrxDateColumn)
		End Function

		''' <summary>
		''' Sets DtmTrxDate's value to NULL.
		''' </summary>
		Public Sub SetDtmTrxDateNull()
			Me(_parent.DtmTrxDateColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column StrTrxNo, mapped on field 'StrTrxNo'<br/><br/>
		''' </summary>
		Public  Property StrTrxNo() As System.String
			Get
				If Not IsStrTrxNoNull() Then
					return CType(Me(_parent.StrTrxNoColumn), System.String)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				End If
			End Get
			Set
				Me(_parent.StrTrxNoColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column StrTrxNo is NULL, false otherwise.
		''' </summary>
		Public Function IsStrTrxNoNull() As Boolean
			Return Me.IsNull(_parent.StrTrxNoColumn)
		End Function

		''' <summary>
		''' Sets StrTrxNo's value to NULL.
		''' </summary>
		Public Sub SetStrTrxNoNull()
			Me(_parent.StrTrxNoColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column DecTrxAmount, mapped on field 'DecTrxAmount'<br/><br/>
		''' </summary>
		Public  Property DecTrxAmount() As System.Double
			Get
				If Not IsDecTrxAmountNull() Then
					' A null amount reads as the Double default. Totals that do not check
					' IsDecTrxAmountNull therefore count missing amounts as that value.
					return CType(Me(_parent.DecTrxAmountColumn), System.Double)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				End If
			End Get
			Set
				Me(_parent.DecTrxAmountColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column DecTrxAmount is NULL, false otherwise.
		''' </summary>
		Public Function IsDecTrxAmountNull() As Boolean
			Return Me.IsNull(_parent.DecTrxAmountColumn)
		End Function

		''' <summary>
		''' Sets DecTrxAmount's value to NULL.
		''' </summary>
		Public Sub SetDecTrxAmountNull()
			Me(_parent.DecTrxAmountColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column StrPayeeEn, mapped on field 'StrPayeeEn'<br/><br/>
		''' </summary>
		Public  Property StrPayeeEn() As System.String
			Get
				If Not IsStrPayeeEnNull() Then
					return CType(Me(_parent.StrPayeeEnColumn), System.String)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				End If
			End Get
			Set
				Me(_parent.StrPayeeEnColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column StrPayeeEn is NULL, false otherwise.
		''' </summary>
		Public Function IsStrPayeeEnNull() As Boolean
			Return Me.IsNull(_parent.StrPayeeEnColumn)
		End Function

		''' <summary>
		''' Sets StrPayeeEn's value to NULL.
		''' </summary>
		Public Sub SetStrPayeeEnNull()
			Me(_parent.StrPayeeEnColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column StrPayeeAr, mapped on field 'StrPayeeAr'<br/><br/>
		''' </summary>
		Public  Property StrPayeeAr() As System.String
			Get
				If Not IsStrPayeeArNull() Then
					return CType(Me(_parent.StrPayeeArColumn), System.String)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				End If
			End Get
			Set
				Me(_parent.StrPayeeArColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column StrPayeeAr is NULL, false otherwise.
		''' </summary>
		Public Function IsStrPayeeArNull() As Boolean
			Return Me.IsNull(_parent.StrPayeeArColumn)
		End Function

		''' <summary>
		''' Sets StrPayeeAr's value to NULL.
		''' </summary>
		Public Sub SetStrPayeeArNull()
			Me(_parent.StrPayeeArColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column BlnPosted, mapped on field 'BlnPosted'<br/><br/>
		''' </summary>
		Public  Property BlnPosted() As System.Boolean
			Get
				If Not IsBlnPostedNull() Then
					' CType on the boxed column value performs a VB conversion, not a plain
					' unboxing. A numeric stored value converts to False for zero and True for any
					' other number.
					return CType(Me(_parent.BlnPostedColumn), System.Boolean)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), System.Boolean)
				End If
			End Get
			Set
				Me(_parent.BlnPostedColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column BlnPosted is NULL, false otherwise.
		''' </summary>
		Public Function IsBlnPostedNull() As Boolean
			Return Me.IsNull(_parent.BlnPostedColumn)
		End Function

		''' <summary>
		''' Sets BlnPosted's value to NULL.
		''' </summary>
		Public Sub SetBlnPostedNull()
			Me(_parent.BlnPostedColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column BlnVoid, mapped on field 'BlnVoid'<br/><br/>
		''' </summary>
		Public  Property BlnVoid() As System.Boolean
			Get
				If Not IsBlnVoidNull() Then
					' The same conversion applies here. A null BlnVoid reads as the Boolean
					' default, so check IsBlnVoidNull when an unknown void state must be told
					' apart.
					return CType(Me(_parent.BlnVoidColumn), System.Boolean)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), System.Boolean)
				End If
			End Get
			Set
				Me(_parent.BlnVoidColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column BlnVoid is NULL, false otherwise.
		''' </summary>
		Public Function IsBlnVoidNull() As Boolean
			Return Me.IsNull(_parent.BlnVoidColumn)
		End Function

		''' <summary>
		''' Sets BlnVoid's value to NULL.
		''' </summary>
		Public Sub SetBlnVoidNull()
			Me(_parent.BlnVoidColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column DecAmountReconciled, mapped on field 'DecAmountReconciled'<br/><br/>
		''' </summary>
		Public  Property DecAmountReconciled() As System.Double
			Get
				If Not IsDecAmountReconciledNull() Then
					' A null reconciled amount reads as the Double default.
					' IsDecAmountReconciledNull is the only way to tell it apart from a stored
					' value equal to that default.
					return CType(Me(_parent.DecAmountReconciledColumn), System.Double)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				End If
			End Get
			Set
				Me(_parent.DecAmountReconciledColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column DecAmountReconciled is NULL, false otherwise.
		''' </summary>
		Public Function IsDecAmountReconciledNull() As Boolean
			Return Me.IsNull(_parent.DecAmountReconciledColumn)
		End Function

		''' <summary>
		''' Sets DecAmountReconciled's value to NULL.
		''' </summary>
		Public Sub SetDecAmountReconciledNull()
			Me(_parent.DecAmountReconciledColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column BlnReconciled, mapped on field 'BlnReconciled'<br/><br/>
		''' </summary>
		Public  Property BlnReconciled() As System.Boolean
			Get
				If Not IsBlnReconciledNull() Then
					' A null BlnReconciled reads as the Boolean default, the same as a stored
					' value equal to it. Check IsBlnReconciledNull first when that difference
					' matters.
					return CType(Me(_parent.BlnReconciledColumn), System.Boolean)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), System.Boolean)
				End If
			End Get
			Set
				Me(_parent.BlnReconciledColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column BlnReconciled is NULL, false otherwise.
		''' </summary>
		Public Function IsBlnReconciledNull() As Boolean
			Return Me.IsNull(_parent.BlnReconciledColumn)
		End Function

		''' <summary>
		''' Sets BlnReconciled's value to NULL.
		''' </summary>
		Public Sub SetBlnReconciledNull()
			Me(_parent.BlnReconciledColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column StrType, mapped on field 'StrType'<br/><br/>
		''' </summary>
		Public  Property StrType() As System.String
			Get
				If Not IsStrTypeNull() Then
					return CType(Me(_parent.StrTypeColumn), System.String)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				End If
			End Get
			Set
				Me(_parent.StrTypeColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column StrType is NULL, false otherwise.
		''' </summary>
		Public Function IsStrTypeNull() As Boolean
			Return Me.IsNull(_parent.StrTypeColumn)
		End Function

		''' <summary>
		''' Sets StrType's value to NULL.
		''' </summary>
		Public Sub SetStrTypeNull()
			Me(_parent.StrTypeColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column StrBankAccountId, mapped on field 'StrBankAccountId'<br/><br/>
		''' </summary>
		Public  Property StrBankAccountId() As System.String
			Get
				If Not IsStrBankAccountIdNull() Then
					return CType(Me(_parent.StrBankAccountIdColumn), System.String)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				End If
			End Get
			Set
				Me(_parent.StrBankAccountIdColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column StrBankAccountId is NULL, false otherwise.
		''' </summary>
		Public Function IsStrBankAccountIdNull() As Boolean
			Return Me.IsNull(_parent.StrBankAccountIdColumn)
		End Function

		''' <summary>
		''' Sets StrBankAccountId's value to NULL.
		''' </summary>
		Public Sub SetStrBankAccountIdNull()
			Me(_parent.StrBankAccountIdColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column StrTransactionTypeEn, mapped on field 'StrTransactionTypeEn'<br/><br/>
		''' </summary>
		Public  Property StrTransactionTypeEn() As System.String
			Get
				If Not IsStrTransactionTypeEnNull() Then
					return CType(Me(_parent.StrTransactionTypeEnColumn), System.String)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				End If
			End Get
			Set
				Me(_parent.StrTransactionTypeEnColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column StrTransactionTypeEn is NULL, false otherwise.
		''' </summary>
		Public Function IsStrTransactionTypeEnNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeEnColumn)
		End Function

		''' <summary>
		''' Sets StrTransactionTypeEn's value to NULL.
		''' </summary>
		Public Sub SetStrTransactionTypeEnNull()
			Me(_parent.StrTransactionTypeEnColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Returns or sets the value of the view column StrTransactionTypeAr, mapped on field 'StrTransactionTypeAr'<br/><br/>
		''' </summary>
		Public  Property StrTransactionTypeAr() As System.String
			Get
				If Not IsStrTransactionTypeArNull() Then
					return CType(Me(_parent.StrTransactionTypeArColumn), System.String)
				else
					return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				End If
			End Get
			Set
				Me(_parent.StrTransactionTypeArColumn) = Value
			End Set
		End Property

		''' <summary>
		''' Returns true if the value of the column StrTransactionTypeAr is NULL, false otherwise.
		''' </summary>
		Public Function IsStrTransactionTypeArNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeArColumn)
		End Function

		''' <summary>
		''' Sets StrTransactionTypeAr's value to NULL.
		''' </summary>
		Public Sub SetStrTransactionTypeArNull()
			Me(_parent.StrTransactionTypeArColumn) = System.Convert.DBNull
		End Sub


		#End Region
		
		''' <summary>
		''' Only a DataRowBuilder can supply the argument, so rows come from the table's row
		''' creation or a fill, never from direct construction by callers.
		''' </summary>
		Protected Friend Sub New(rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			
			' Every accessor reads its column through _parent, so the owning table is fixed once,
			' here. A row built for a table that is not a BankReconciliationTypedView fails at
			' this cast with an InvalidCastException.
			_parent = CType(Me.Table, BankReconciliationTypedView)
		End Sub


	End Class
	#End Region
	
End Namespace
