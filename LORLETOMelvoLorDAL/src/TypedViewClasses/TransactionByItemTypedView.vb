Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace TypedViewClasses

	<Serializable> _
	<DesignTimeVisible(True)> _
	<DesignerCategory("Code")> _
	<ToolboxItem(True)> _
	Public Class TransactionByItemTypedView
		Inherits TypedViewBase(Of TransactionByItemRow)
		Implements ITypedView

		''' <summary>
		''' These fields are set by InitClass on construction and by InitMembers after
		''' deserialization or cloning. Row accessors reach columns only through them.
		''' </summary>
		Private _columnTrxType As DataColumn
		Private _columnItemNo As DataColumn
		Private _columnTrxDate As DataColumn
		Private _columnItemName As DataColumn
		Private _columnQty As DataColumn
		Private _columnAmount As DataColumn
		Private _columnItemNameAr As DataColumn
		Private _columnStrTransactionTypeEn As DataColumn
		Private _columnStrTransactionTypeAr As DataColumn
		''' <summary>
		''' Shared across all instances of the view and filled once by the Shared constructor.
		''' </summary>
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
	#Region "Class Constants"
		''' <summary>
		''' This equals the number of columns added in InitClass and the number of keys added in
		''' SetupCustomPropertyHashtables. A new column means raising it.
		''' </summary>
		Private Const AmountOfFields As Integer = 9
	#End Region

		''' <summary> CTor. </summary>
		Shared Sub New()
			' This runs once per AppDomain, before the type is first used. The two tables it fills
			' are Shared, so every instance sees the same tables and any change made to them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>Initializes an empty instance of TransactionByItemTypedView class.</remarks>
		Public Sub New()
			MyBase.New("TransactionByItem")
			InitClass()
		End Sub


		''' <summary> CTor</summary>
		''' <remarks>Initializes an empty instance of TransactionByItemTypedView class with the specified serialization info and context.</remarks>
		''' <param name="info">Serialization info.</param>
		''' <param name="context">Serialization context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Deserialization does not run InitClass. The columns come from the serialized schema,
			' so the column fields have to be re-bound by name here; otherwise every row accessor
			' would pass Nothing as its column.
			InitMembers()
		End Sub

		''' <summary>Fills itself with the rows fetched from the database. </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function Fill() As Boolean
			' Defaults: maxNumberOfItemsToReturn 0, no sort, allowDuplicates True, no filter, no
			' transaction, no group by, and pageNumber and pageSize both 0.
			Return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with the rows fetched from the database. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing, if not applicable.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with the rows fetched from the database. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing, if not applicable.</param>
		''' <param name="allowDuplicates">Sets the distinct flag of the db query to get only unique rows.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with the rows fetched from the database. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing, if not applicable.</param>
		''' <param name="allowDuplicates">Sets the distinct flag of the db query to get only unique rows.</param>
		''' <param name="selectFilter">The filter to apply for this retrieval or pass Nothing for no filter.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with the rows fetched from the database. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing, if not applicable.</param>
		''' <param name="allowDuplicates">Sets the distinct flag of the db query to get only unique rows.</param>
		''' <param name="selectFilter">The filter to apply for this retrieval or pass Nothing for no filter.</param>
		''' <param name="transactionToUse">transaction to use during data retrieval, or NULL if not applicable.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with the rows fetched from the database. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing, if not applicable.</param>
		''' <param name="allowDuplicates">Sets the distinct flag of the db query to get only unique rows.</param>
		''' <param name="selectFilter">The filter to apply for this retrieval or pass Nothing for no filter.</param>
		''' <param name="transactionToUse">transaction to use during data retrieval, or NULL if not applicable.</param>
		''' <param name="groupByClause">optional groupBy clause, if groupByClause.IsEmpty() no group by will be used.</param>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection) As Boolean
			
            ' Every overload except the last passes 0 and 0 for paging.
            Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
			
		End Function

		''' <summary>Fills itself with the rows fetched from the database. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass Nothing, if not applicable.</param>
		''' <param name="allowDuplicates">Sets the distinct flag of the db query to get only unique rows.</param>
		''' <param name="selectFilter">The filter to apply for this retrieval or pass Nothing for no filter.</param>
		''' <param name="transactionToUse">transaction to use during data retrieval, or NULL if not applicable.</param>
		''' <param name="groupByClause">optional groupBy clause, if groupByClause.IsEmpty() no group by will be used.</param>
		''' <param name="pageNumber">Page number to retrieve (1-based)</param>
		''' <param name="pageSize">Amount of rows per page to retrieve</param>
		Public Overridable Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' GetFields is Overridable and every Fill overload ends here, so a subclass can change
			' the selected field set for all of them.
			Dim fields As IEntityFields = GetFields()
			Dim dao As TypedListDAO = DAOFactory.CreateTypedListDAO()
            ' Me is the table the DAO loads rows into, and its Boolean result becomes Fill's
            ' return value. allowDuplicates, paging and group by are passed on unchanged.
            Return dao.GetMultiAsDataTable(fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		
		End Function

		''' <summary>Returns all rows of this typed view, cast in the right type.</summary>
		Public Shadows Function [Select]() As TransactionByItemRow()
			' DirectCast on the array throws InvalidCastException unless the array's runtime type
			' is TransactionByItemRow(). Because of Shadows, a reference typed as the base class
			' calls the untyped Select instead of this one.
			Return DirectCast(MyBase.Select(), TransactionByItemRow())
		End Function

		''' <summary>Returns the rows matching the filter expression, cast in the right type.</summary>
		''' <param name="filterExpression">The criteria to use to filter the rows.</param>
		Public Shadows Function [Select](ByVal filterExpression As String) As TransactionByItemRow()
			' The filter runs against rows already loaded into this table, not against the
			' database. It uses DataColumn expression syntax over the column names added in
			' InitClass, for example "Qty > 5 AND ItemNo = 'A1'".
			Return DirectCast(MyBase.Select(filterExpression), TransactionByItemRow())
		End Function

		''' <summary>Returns the rows matching the filter expression in the specified sort order, cast in the right type.</summary>
		''' <param name="filterExpression">The criteria to use to filter the rows.</param>
		''' <param name="sort">The column and sort direction.</param>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As TransactionByItemRow()
			' The sort is applied in memory, for example "TrxDate DESC".
			Return DirectCast(MyBase.Select(filterExpression, sort), TransactionByItemRow())
		End Function

		''' <summary>Returns the rows matching the filter expression and row states in the specified sort order, cast in the right type.</summary>
		''' <param name="filterExpression">The criteria to use to filter the rows.</param>
		''' <param name="sort">The column and sort direction.</param>
		''' <param name="recordStates">The row states to include.</param>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As TransactionByItemRow()
			Return DirectCast(MyBase.Select(filterExpression, sort, recordStates), TransactionByItemRow())
		End Function

		''' <summary>Gets the fields of this typed view.</summary>
		''' <returns>The entity fields object of this typed view.</returns>
		Public Overridable Function GetFields() As IEntityFields
			' Each call builds a new fields object, so Fill calls this once per fill.
			Return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.TransactionByItemTypedView)
		End Function

		''' <summary>Gets the number of rows in the database for this typed view.</summary>
		''' <returns>The number of rows.</returns>
		Public Function GetDbCount() As Integer
			' Uses the same defaults as Fill(): allowDuplicates True, no filter and no group by.
			Return GetDbCount(True, Nothing, Nothing)
		End Function

		''' <summary>Gets the number of rows in the database for this typed view.</summary>
		''' <param name="allowDuplicates">Sets the distinct flag of the db query to count only unique rows.</param>
		''' <returns>The number of rows.</returns>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean) As Integer
			Return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		''' <summary>Gets the number of rows in the database for this typed view.</summary>
		''' <param name="allowDuplicates">Sets the distinct flag of the db query to count only unique rows.</param>
		''' <param name="Filter">The filter to apply, or Nothing for no filter.</param>
		''' <returns>The number of rows.</returns>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression) As Integer
			Return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function

		''' <summary>Gets the number of rows in the database for this typed view.</summary>
		''' <param name="allowDuplicates">Sets the distinct flag of the db query to count only unique rows.</param>
		''' <param name="Filter">The filter to apply, or Nothing for no filter.</param>
		''' <param name="groupByClause">optional groupBy clause, or Nothing for no group by.</param>
		''' <returns>The number of rows.</returns>
		Public Overridable Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression, ByVal groupByClause As GroupByCollection) As Integer
			' This builds the fields through the factory directly rather than through GetFields.
			' An override of GetFields therefore changes what Fill selects but not what GetDbCount
			' counts.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.TransactionByItemTypedView)
			Dim dao As TypedListDAO = DAOFactory.CreateTypedListDAO()
			' The filter here has to be an IPredicateExpression and the group by a
			' GroupByCollection, which is narrower than the IPredicate and IGroupByCollection that
			' Fill accepts. An IPredicate that is not an IPredicateExpression cannot be passed
			' here as it is.
			Return dao.GetDbCount(fields, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function

	#Region "Custom TypedView code"

	#End Region

		''' <summary>Creates a new typed row during the build of the DataTable schema. Not for public usage.</summary>
		''' <param name="rowBuilder">ADO.NET helper object to pass to the DataRow, to build itself correctly.</param>
		''' <returns>A new instance of TransactionByItemRow.</returns>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' This makes every row the table creates a TransactionByItemRow, which the casts in
			' Item and Select rely on.
			Return New TransactionByItemRow(rowBuilder)
		End Function


		''' <summary>Initializes the Datatable, for Runtime.</summary>
		Protected Overrides Sub InitClass()
			' This is the same name that the parameterless constructor passes to MyBase.New.
			TableName = "TransactionByItem"
			' ---------------------------------------------------------------------------------------------------
			' TrxType column
			' ---------------------------------------------------------------------------------------------------
			_columnTrxType = New DataColumn("TrxType", GetType(System.String), Nothing, MappingType.Element)
			' ReadOnly makes ADO.NET raise ReadOnlyException when a value is changed on a row held
			' in the table, and that includes changes made through the row setters below.
			_columnTrxType.ReadOnly = True
			_columnTrxType.Caption = "TrxType"
			Columns.Add(_columnTrxType)
			' ---------------------------------------------------------------------------------------------------
			' ItemNo column
			' ---------------------------------------------------------------------------------------------------
			_columnItemNo = New DataColumn("ItemNo", GetType(System.String), Nothing, MappingType.Element)
			_columnItemNo.ReadOnly = True
			_columnItemNo.Caption = "ItemNo"
			Columns.Add(_columnItemNo)
			' ---------------------------------------------------------------------------------------------------
			' TrxDate column
			' ---------------------------------------------------------------------------------------------------
			_columnTrxDate = New DataColumn("TrxDate", GetType(System.DateTime), Nothing, MappingType.Element)
			_columnTrxDate.ReadOnly = True
			_columnTrxDate.Caption = "TrxDate"
			Columns.Add(_columnTrxDate)
			' ---------------------------------------------------------------------------------------------------
			' ItemName column
			' ---------------------------------------------------------------------------------------------------
			_columnItemName = New DataColumn("ItemName", GetType(System.String), Nothing, MappingType.Element)
			_columnItemName.ReadOnly = True
			_columnItemName.Caption = "ItemName"
			Columns.Add(_columnItemName)
			' ---------------------------------------------------------------------------------------------------
			' Qty column
			' ---------------------------------------------------------------------------------------------------
			_columnQty = New DataColumn("Qty", GetType(System.Double), Nothing, MappingType.Element)
			_columnQty.ReadOnly = True
			_columnQty.Caption = "Qty"
			Columns.Add(_columnQty)
			' ---------------------------------------------------------------------------------------------------
			' Amount column
			' ---------------------------------------------------------------------------------------------------
			_columnAmount = New DataColumn("Amount", GetType(System.Double), Nothing, MappingType.Element)
			_columnAmount.ReadOnly = True
			_columnAmount.Caption = "Amount"
			Columns.Add(_columnAmount)
			' ---------------------------------------------------------------------------------------------------
			' ItemNameAr column
			' ---------------------------------------------------------------------------------------------------
			_columnItemNameAr = New DataColumn("ItemNameAr", GetType(System.String), Nothing, MappingType.Element)
			_columnItemNameAr.ReadOnly = True
			_columnItemNameAr.Caption = "ItemNameAr"
			Columns.Add(_columnItemNameAr)
			' ---------------------------------------------------------------------------------------------------
			' StrTransactionTypeEn column
			' ---------------------------------------------------------------------------------------------------
			_columnStrTransactionTypeEn = New DataColumn("StrTransactionTypeEn", GetType(System.String), Nothing, MappingType.Element)
			_columnStrTransactionTypeEn.ReadOnly = True
			_columnStrTransactionTypeEn.Caption = "StrTransactionTypeEn"
			Columns.Add(_columnStrTransactionTypeEn)
			' ---------------------------------------------------------------------------------------------------
			' StrTransactionTypeAr column
			' ---------------------------------------------------------------------------------------------------
			_columnStrTransactionTypeAr = New DataColumn("StrTransactionTypeAr", GetType(System.String), Nothing, MappingType.Element)
			_columnStrTransactionTypeAr.ReadOnly = True
			_columnStrTransactionTypeAr.Caption = "StrTransactionTypeAr"
			Columns.Add(_columnStrTransactionTypeAr)
			' This is called only after all nine columns exist, so code hooked to it can rely on
			' the full schema.
			OnInitialized()
		End Sub

		''' <summary>Initializes the members, after a clone action.</summary>
		Private Sub InitMembers()
			' The lookup is by column name, so these names must match the ones added in InitClass.
			' A name that is not found leaves its field Nothing.
			_columnTrxType = Columns("TrxType")
			_columnItemNo = Columns("ItemNo")
			_columnTrxDate = Columns("TrxDate")
			_columnItemName = Columns("ItemName")
			_columnQty = Columns("Qty")
			_columnAmount = Columns("Amount")
			_columnItemNameAr = Columns("ItemNameAr")
			_columnStrTransactionTypeEn = Columns("StrTransactionTypeEn")
			_columnStrTransactionTypeAr = Columns("StrTransactionTypeAr")

		End Sub

		''' <summary> Sets up the Hashtable instance with the custom properties for the TypedView. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' _customProperties gets no entries and each per-field table stays empty, so any
			' lookup in them returns Nothing.
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			Dim fieldHashtable As Hashtable = Nothing
			fieldHashtable = New Hashtable()
			' Hashtable.Add throws ArgumentException on a repeated key, so each field name may
			' appear only once. The nine keys match the nine columns added in InitClass.
			_fieldsCustomProperties.Add("TrxType", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("ItemNo", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("TrxDate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("ItemName", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Qty", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("Amount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("ItemNameAr", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)
		End Sub

		''' <summary>Gets the type of the related TypedViewRowType as contained in this TypedView.</summary>
		''' <returns>The type of the related row type of this typed view</returns>
		Protected Overrides Function GetRowType() As Type
			' The row type reported here must match the type that NewRowFromBuilder creates.
			Return GetType(TransactionByItemRow)
		End Function


	#Region "Clone/Copy and Column addition methods"

		''' <summary>Creates a clone of this instance, including its schema and data.</summary>
		Public Overrides Function Clone() As DataTable
			Dim cloneToReturn As TransactionByItemTypedView = DirectCast(MyBase.Clone(), TransactionByItemTypedView)
			' InitMembers re-binds the clone's column fields by name to the clone's own Columns
			' collection, so rows of the clone read its columns and not those of this instance.
			cloneToReturn.InitMembers()
			Return cloneToReturn
		End Function

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' New() runs InitClass, so the returned instance carries the full column schema.
			Dim classToReturn As New TransactionByItemTypedView()
			Return classToReturn
		End Function

	#End Region

		''' <summary>Gets the number of rows in this typed view.</summary>
		Public ReadOnly Property Count() As Integer
			Get
				' This counts only the rows loaded in memory by Fill, so it reads 0 before a fill.
				' Use GetDbCount for the number of rows in the database.
				Return Rows.Count
			End Get
		End Property

		''' <summary>Returns the Hashtable instance with all custom properties specified in the custom xml file for this typed view.</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				Return TransactionByItemTypedView._customProperties
			End Get
		End Property

		''' <summary>Returns the Hashtable instance with all custom properties for this type DataType of this typed view.</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				' Overridable instance access to the Shared table, so a subclass can return its
				' own table.
				Return TransactionByItemTypedView.CustomProperties
			End Get
		End Property

		''' <summary>Returns the Hashtable instance with all custom field properties specified in the custom xml file for this typed view.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return TransactionByItemTypedView._fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the Hashtable instance with all custom field properties for this type DataType of this typed view.</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				' Overridable instance access to the Shared per-field tables, so a subclass can
				' return its own.
				Return TransactionByItemTypedView.FieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns datarow of the index, cast in the right type.</summary>
		Default Public ReadOnly Property Item(ByVal index As Integer) As TransactionByItemRow
			Get
				' DataRowCollection raises IndexOutOfRangeException for an index outside 0 to
				' Count - 1.
				Return DirectCast(Rows(index), TransactionByItemRow)
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TrxType field</summary>
		Friend ReadOnly Property TrxTypeColumn() As DataColumn
			Get
				Return _columnTrxType
			End Get
		End Property
		' -----------------------------------------------------------------------------------------------------------
		''' <summary>Returns the column object belonging to the ItemNo field</summary>
		Friend ReadOnly Property ItemNoColumn() As DataColumn
			Get
				Return _columnItemNo
			End Get
		End Property
		' -----------------------------------------------------------------------------------------------------------
		''' <summary>Returns the column object belonging to the TrxDate field</summary>
		Friend ReadOnly Property TrxDateColumn() As DataColumn
			Get
				Return _columnTrxDate
			End Get
		End Property
		' -----------------------------------------------------------------------------------------------------------
		''' <summary>Returns the column object belonging to the ItemName field</summary>
		Friend ReadOnly Property ItemNameColumn() As DataColumn
			Get
				Return _columnItemName
			End Get
		End Property
		' -----------------------------------------------------------------------------------------------------------
		''' <summary>Returns the column object belonging to the Qty field</summary>
		Friend ReadOnly Property QtyColumn() As DataColumn
			Get
				Return _columnQty
			End Get
		End Property
		' -----------------------------------------------------------------------------------------------------------
		''' <summary>Returns the column object belonging to the Amount field</summary>
		Friend ReadOnly Property AmountColumn() As DataColumn
			Get
				Return _columnAmount
			End Get
		End Property
		' -----------------------------------------------------------------------------------------------------------
		''' <summary>Returns the column object belonging to the ItemNameAr field</summary>
		Friend ReadOnly Property ItemNameArColumn() As DataColumn
			Get
				Return _columnItemNameAr
			End Get
		End Property
		' -----------------------------------------------------------------------------------------------------------
		''' <summary>Returns the column object belonging to the StrTransactionTypeEn field</summary>
		Friend ReadOnly Property StrTransactionTypeEnColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeEn
			End Get
		End Property
		' -----------------------------------------------------------------------------------------------------------
		''' <summary>Returns the column object belonging to the StrTransactionTypeAr field</summary>
		Friend ReadOnly Property StrTransactionTypeArColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeAr
			End Get
		End Property
	End Class

	''' <summary>RowClass of typed view TransactionByItemTypedView </summary>
	Public Class TransactionByItemRow
		Inherits DataRow
		''' <summary>
		''' Set once in the constructor and never reassigned, so every accessor sees the table the
		''' row was built for.
		''' </summary>
		Private _parent As TransactionByItemTypedView
	#Region "CTor"
		''' <summary> Creates a new instance of the TransactionByItemRow class </summary>
		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' Every accessor of this row reads its columns through _parent, so the row only works
			' inside a TransactionByItemTypedView. DirectCast throws InvalidCastException when the
			' row builder belongs to any other table type.
			_parent = DirectCast(Me.Table, TransactionByItemTypedView)
		End Sub
	#End Region

	#Region "Custom Typed View Row Code"

	#End Region

	#Region "Class Property Declarations"
		''' <summary>Gets or sets the value of field TrxType in the row. Be aware that the setter of this property does no validation, so use it with care.</summary>
		''' <returns>String if the value is set (if null, an empty string is returned)</returns>
		''' <exception cref="InvalidCastException">setter: If value being set does not match the Type for the field.</exception>		
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Property TrxType() As String
			Get
				If IsTrxTypeNull() Then
					' The null check comes first because CStr on DBNull throws
					' InvalidCastException. A null field therefore reads as the type default and
					' cannot be told apart from a stored default without IsTrxTypeNull.
					Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
				Else
					Return CStr(Me(_parent.TrxTypeColumn))
				End If
			End Get
			Set
				' The setter stores the value with no check beyond the column's type and read-only
				' rules.
				Me(_parent.TrxTypeColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in this row in field TrxType is set to null.</summary>
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Function IsTrxTypeNull() As Boolean
			Return Me.IsNull(_parent.TrxTypeColumn)
		End Function

		''' <summary>Sets the value in this row in field TrxType to null.</summary>
		Public Sub SetTrxTypeNull()
			' A DataRow column holds DBNull, not Nothing, as its null marker, and IsNull tests for
			' it.
			Me(_parent.TrxTypeColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of field ItemNo in the row. Be aware that the setter of this property does no validation, so use it with care.</summary>
		''' <returns>String if the value is set (if null, an empty string is returned)</returns>
		''' <exception cref="InvalidCastException">setter: If value being set does not match the Type for the field.</exception>		
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Property ItemNo() As String
			Get
				If IsItemNoNull() Then
					Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
				Else
					Return CStr(Me(_parent.ItemNoColumn))
				End If
			End Get
			Set
				Me(_parent.ItemNoColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in this row in field ItemNo is set to null.</summary>
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Function IsItemNoNull() As Boolean
			Return Me.IsNull(_parent.ItemNoColumn)
		End Function

		''' <summary>Sets the value in this row in field ItemNo to null.</summary>
		Public Sub SetItemNoNull()
			Me(_parent.ItemNoColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of field TrxDate in the row. Be aware that the setter of this property does no validation, so use it with care.</summary>
		''' <returns>DateTime if the value is set (if null, an empty datetime object is returned)</returns>
		''' <exception cref="InvalidCastException">setter: If value being set does not match the Type for the field.</exception>		
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Property TrxDate() As System.DateTime
			Get
				If IsTrxDateNull() Then
					' A null date reads as the DateTime default, so check IsTrxDateNull before
					' comparing or ranging on dates.
					Return CDate(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)))
				Else
					Return CDate(Me(_parent.TrxDateColumn))
				End If
			End Get
			Set
				Me(_parent.TrxDateColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in this row in field TrxDate is set to null.</summary>
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Function IsTrxDateNull() As Boolean
			Return Me.IsNull(_parent.TrxDateColumn)
		End Function

		''' <summary>Sets the value in this row in field TrxDate to null.</summary>
		Public Sub SetTrxDateNull()
			Me(_parent.TrxDateColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of field ItemName in the row. Be aware that the setter of this property does no validation, so use it with care.</summary>
		''' <returns>String if the value is set (if null, an empty string is returned)</returns>
		''' <exception cref="InvalidCastException">setter: If value being set does not match the Type for the field.</exception>		
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Property ItemName() As String
			Get
				If IsItemNameNull() Then
					Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
				Else
					Return CStr(Me(_parent.ItemNameColumn))
				End If
			End Get
			Set
				Me(_parent.ItemNameColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in this row in field ItemName is set to null.</summary>
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Function IsItemNameNull() As Boolean
			Return Me.IsNull(_parent.ItemNameColumn)
		End Function

		''' <summary>Sets the value in this row in field ItemName to null.</summary>
		Public Sub SetItemNameNull()
			Me(_parent.ItemNameColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of field Qty in the row. Be aware that the setter of this property does no validation, so use it with care.</summary>
		''' <returns>Double if the value is set (if null, TypeDefaultValue.GetDefaultValue(Typeof(double)) is returned)</returns>
		''' <exception cref="InvalidCastException">setter: If value being set does not match the Type for the field.</exception>		
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Property Qty() As Double
			Get
				If IsQtyNull() Then
					' A null Qty reads as the Double default, so a total that does not check
					' IsQtyNull counts missing quantities as that default.
					Return CDbl(TypeDefaultValue.GetDefaultValue(GetType(System.Double)))
				Else
					Return CDbl(Me(_parent.QtyColumn))
				End If
			End Get
			Set
				Me(_parent.QtyColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in this row in field Qty is set to null.</summary>
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Function IsQtyNull() As Boolean
			Return Me.IsNull(_parent.QtyColumn)
		End Function

		''' <summary>Sets the value in this row in field Qty to null.</summary>
		Public Sub SetQtyNull()
			Me(_parent.QtyColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of field Amount in the row. Be aware that the setter of this property does no validation, so use it with care.</summary>
		''' <returns>Double if the value is set (if null, TypeDefaultValue.GetDefaultValue(Typeof(double)) is returned)</returns>
		''' <exception cref="InvalidCastException">setter: If value being set does not match the Type for the field.</exception>		
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Property Amount() As Double
			Get
				If IsAmountNull() Then
					' A null Amount reads as the Double default, so check IsAmountNull before
					' adding amounts together.
					Return CDbl(TypeDefaultValue.GetDefaultValue(GetType(System.Double)))
				Else
					Return CDbl(Me(_parent.AmountColumn))
				End If
			End Get
			Set
				Me(_parent.AmountColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in this row in field Amount is set to null.</summary>
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Function IsAmountNull() As Boolean
			Return Me.IsNull(_parent.AmountColumn)
		End Function

		''' <summary>Sets the value in this row in field Amount to null.</summary>
		Public Sub SetAmountNull()
			Me(_parent.AmountColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of field ItemNameAr in the row. Be aware that the setter of this property does no validation, so use it with care.</summary>
		''' <returns>String if the value is set (if null, an empty string is returned)</returns>
		''' <exception cref="InvalidCastException">setter: If value being set does not match the Type for the field.</exception>		
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Property ItemNameAr() As String
			Get
				If IsItemNameArNull() Then
					Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
				Else
					Return CStr(Me(_parent.ItemNameArColumn))
				End If
			End Get
			Set
				Me(_parent.ItemNameArColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in this row in field ItemNameAr is set to null.</summary>
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Function IsItemNameArNull() As Boolean
			Return Me.IsNull(_parent.ItemNameArColumn)
		End Function

		''' <summary>Sets the value in this row in field ItemNameAr to null.</summary>
		Public Sub SetItemNameArNull()
			Me(_parent.ItemNameArColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of field StrTransactionTypeEn in the row. Be aware that the setter of this property does no validation, so use it with care.</summary>
		''' <returns>String if the value is set (if null, an empty string is returned)</returns>
		''' <exception cref="InvalidCastException">setter: If value being set does not match the Type for the field.</exception>		
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Property StrTransactionTypeEn() As String
			Get
				If IsStrTransactionTypeEnNull() Then
					Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
				Else
					Return CStr(Me(_parent.StrTransactionTypeEnColumn))
				End If
			End Get
			Set
				Me(_parent.StrTransactionTypeEnColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in this row in field StrTransactionTypeEn is set to null.</summary>
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Function IsStrTransactionTypeEnNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeEnColumn)
		End Function

		''' <summary>Sets the value in this row in field StrTransactionTypeEn to null.</summary>
		Public Sub SetStrTransactionTypeEnNull()
			Me(_parent.StrTransactionTypeEnColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of field StrTransactionTypeAr in the row. Be aware that the setter of this property does no validation, so use it with care.</summary>
		''' <returns>String if the value is set (if null, an empty string is returned)</returns>
		''' <exception cref="InvalidCastException">setter: If value being set does not match the Type for the field.</exception>		
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Property StrTransactionTypeAr() As String
			Get
				If IsStrTransactionTypeArNull() Then
					Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
				Else
					Return CStr(Me(_parent.StrTransactionTypeArColumn))
				End If
			End Get
			Set
				Me(_parent.StrTransactionTypeArColumn) = value
			End Set
		End Property

		''' <summary>Returns true if the value in this row in field StrTransactionTypeAr is set to null.</summary>
		''' <remarks>If you need a not-set safe default value, use the TypedViewBase.GetValue function or DataRow.IsNull().</remarks>
		Public Function IsStrTransactionTypeArNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeArColumn)
		End Function

		''' <summary>Sets the value in this row in field StrTransactionTypeAr to null.</summary>
		Public Sub SetStrTransactionTypeArNull()
			Me(_parent.StrTransactionTypeArColumn) = System.Convert.DBNull
		End Sub
	#End Region

	End Class

End Namespace
