Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.TypedViewClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization


Namespace TypedViewClasses

	#Region "Typed View class "
	''' <summary>
	''' Strongly typed DataTable over the 'BankReconciliation' view. It has 14 read-only columns, is
	''' filled and counted through TypedListDAO, and every row it creates is a
	''' BankReconciliationRow.
	''' </summary>
	<System.Serializable()> _
	<System.ComponentModel.DesignTimeVisible(True)> _
	<System.ComponentModel.ToolboxItem(True)> _
	<DesignerCategory("Code")> _
	Public Class BankReconciliationTypedView
		Inherits TypedViewBase(Of BankReconciliationRow)
		Implements ITypedView

		#Region "Class Member Declarations"
		Private _columnStrEntityType As DataColumn
		Private _columnDtmTrxDate As DataColumn
		Private _columnStrTrxNo As DataColumn
		Private _columnDecTrxAmount As DataColumn
		Private _columnStrPayeeEn As DataColumn
		Private _columnStrPayeeAr As DataColumn
		Private _columnBlnPosted As DataColumn
		Private _columnBlnVoid As DataColumn
		Private _columnDecAmountReconciled As DataColumn
		Private _columnBlnReconciled As DataColumn
		Private _columnStrType As DataColumn
		Private _columnStrBankAccountId As DataColumn
		Private _columnStrTransactionTypeEn As DataColumn
		Private _columnStrTransactionTypeAr As DataColumn

		''' <summary>
		''' Both hashtables are Shared, so every instance of this table sees the same objects and
		''' any change made through one instance is visible to all.
		''' </summary>
		private shared _customProperties As Hashtable
		''' <summary>
		''' Holds one entry per column, keyed by the same names used in InitClass, with each value a
		''' separate Hashtable.
		''' </summary>
		private shared _fieldsCustomProperties As Hashtable

		''' <summary>
		''' Equals the 14 columns added in InitClass and listed in InitMembers. Keep all three in
		''' step when a view field is added or removed.
		''' </summary>
		Private Const AmountOfFields As Integer = 14

		#End Region


		#Region "Shared Constructor"
		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		shared Sub New()
			' Runs once, before the first use of the type, so the shared hashtables exist before
			' any instance or shared property reads them.
			SetupCustomPropertyHashtables()
		End Sub 

		#End Region


		#Region "Constructors"
		''' <summary>CTor</summary>
		Public Sub New ()
			' The base constructor receives the table name. InitClass sets the same name again
			' before adding the columns.
			MyBase.New("BankReconciliation")
			
			' InitClass adds the columns and binds the column fields. Without it, the column
			' accessor properties return Nothing and row accessors cannot reach their cells.
			InitClass()
		End Sub

		''' <summary>Protected ctor of serialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext ) 
			' On deserialisation the columns are restored together with the data, so InitClass is
			' not called here. Adding the same column names a second time raises
			' DuplicateNameException.
			MyBase.New(info, context)
			
			' Only the field references are rebuilt, by looking each column up by name in the
			' restored Columns collection.
			InitMembers()
		End Sub
		#End Region


		#Region "Public fill methods"
		''' <summary>
		''' Fills a typed data table suitable for databinding, without a Filter.
		''' </summary>
		Public Function Fill() As Boolean 
			' Every shorter overload forwards to the eight-argument Fill. Arguments not given
			' become 0 for the row limit, page number and page size, True for allowDuplicates, and
			' Nothing for sort, filter, transaction and group-by. Each overload repeats these
			' defaults itself.
			Return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>
		''' Fills a typed data table suitable for databinding.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		Public Function Fill( maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>
		''' Fills a typed data table suitable for databinding.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="allowDuplicates">Sets a value indicating wheter to allow duplicates or not.</param>
		Public Function Fill( maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function


		''' <summary>
		''' Fills a typed data table suitable for databinding.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="selectFilter">Predicate expression used to define a filter. Can be null.</param>
		Public Function Fill( maxNumberOfItemsToReturn as Long, sortClauses as ISortExpression, allowDuplicates As Boolean, selectFilter as IPredicate) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function


		''' <summary>
		''' Fills a typed data table suitable for databinding.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="selectFilter">Predicate expression used to define a filter. Can be null.</param>
		''' <param name="transactionToUse">Transaction object to use for executing the query. Can be null</param>
		Public Function Fill( maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate, transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function


		''' <summary>
		''' Fills a typed data table suitable for databinding.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="selectFilter">Predicate expression used to define a filter. Can be null.</param>
		''' <param name="transactionToUse">Transaction object to use for executing the query. Can be null</param>
		''' <param name="groupByClause">GROUP BY clause.</param>
		Public Function Fill( maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate, transactionToUse As ITransaction, groupByClause As IGroupByCollection) as Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function


		''' <summary>Fills a typed data table with data.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="selectFilter">Predicate expression used to define a filter. Can be null.</param>
		''' <param name="transactionToUse">Transaction object to use for executing the fetch query. Can be null</param>
		''' <param name="groupByClause">GROUP BY clause.</param>
		''' <param name="allowDuplicates">Sets a value indicating wheter to allow duplicates or not.</param>
		''' <param name="pageNumber">The page number to retrieve (one based).</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>true if succeeded</returns>
		Public Overridable Function Fill( maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, _
										  allowDuplicates As Boolean, selectFilter As IPredicate, transactionToUse As ITransaction, _
										  groupByClause As IGroupByCollection, pageNumber As Integer, pageSize As Integer) As Boolean
			' A new fields object is built on every call, so a Fill never shares field state with
			' an earlier fetch.
			Dim fields As IEntityFields = GetFields()
			Dim dao As TypedListDAO = DAOFactory.CreateTypedListDAO()
			' The DAO's argument order differs from this method's own: the filter comes before a
			' Nothing relations argument, and allowDuplicates, group-by, transaction and paging
			' follow. Rows are loaded into this instance (Me), not into a new table.
			Return dao.GetMultiAsDataTable( fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		End Function
		#End Region

		#Region "Select"
		''' <summary>Returns generically typed array, strong typed version of DataTable.Select(). See MSDN documentation for DataTable.Select()</summary>
		Public Shadows Function [Select]() As BankReconciliationRow()
			' The cast holds only because this table creates its row arrays with the type returned
			' by GetRowType. These overloads are Shadows, so a call made through a plain DataTable
			' reference still gets a DataRow array.
			Return DirectCast(MyBase.Select(), BankReconciliationRow())
		End Function

		''' <summary>Returns generically typed array, strong typed version of DataTable.Select(). See MSDN documentation for DataTable.Select()</summary>
		''' <param name="filterExpression">The filter to apply.</param>
		''' <returns></returns>
		Public Shadows Function [Select](ByVal filterExpression As String) As BankReconciliationRow()
			Return DirectCast(MyBase.Select(filterExpression), BankReconciliationRow())
		End Function

		''' <summary>Returns generically typed array, strong typed version of DataTable.Select(). See MSDN documentation for DataTable.Select()</summary>
		''' <param name="filterExpression">The filter to apply.</param>
		''' <param name="sort">The column(s) to sort on.</param>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As BankReconciliationRow()
			Return DirectCast(MyBase.Select(filterExpression, sort), BankReconciliationRow())
		End Function

		''' <summary>Returns generically typed array, strong typed version of DataTable.Select(). See MSDN documentation for DataTable.Select()</summary>
		''' <param name="filterExpression">The filter to apply.</param>
		''' <param name="sort">The sort order</param>
		''' <param name="recordStates">The record states to select.</param>
		''' <returns></returns>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As BankReconciliationRow()
			Return DirectCast(MyBase.Select(filterExpression, sort, recordStates), BankReconciliationRow())
		End Function
		#End Region 'select

		#Region "GetFields"
		''' <summary>Returns the actual IEntityFields collection of this current instance.</summary>
		Public Overridable Function GetFields() As IEntityFields Implements ITypedView.GetFields
			' Implements ITypedView.GetFields. Overriding it changes the fields that Fill uses.
			Return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.BankReconciliationTypedView)
		End Function
		#End Region

		#Region "GetDbCount()"
		public Function GetDbCount() As Int32
			' Counts with duplicates allowed, no filter and no group-by.
			return GetDbCount(True, Nothing, Nothing)
		End Function
 
		public Function GetDbCount( allowDuplicates As Boolean) As Int32
			return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		public Function GetDbCount( allowDuplicates As Boolean, Filter As IPredicateExpression) As Int32
			return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function

		''' <summary> Retrieves in an efficent way the amount of rows in the db, for the view in this typed list with the filter specified.</summary>
		''' <param name="Filter">Filter to limit the resultset of the count. </param>
		''' <param name="allowDuplicates">When set to true the count will be done over a view surpressing duplicate rows.</param>
		''' <param name="groupByClause">GROUP BY clause to specify a group for aggregates.</param>
		''' <returns>Amount of rows in db when a counting query would have been executed.</returns>
		Public Overridable Function GetDbCount( allowDuplicates As Boolean, Filter As IPredicateExpression, groupByClause As GroupByCollection) As Int32
			' The fields come straight from the factory, not from GetFields, so an override of
			' GetFields has no effect on this count.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.BankReconciliationTypedView)
			Dim dao As TypedListDAO = DAOFactory.CreateTypedListDAO()
			' Returns the row count from the database. It does not count the rows currently held
			' in this table, and it ignores any paging used by Fill.
			Return dao.GetDbCount(fields, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function
		#End Region

		#Region "Custom TypedView code"

		#End Region

		#Region "Overriden DataTable methods"
		''' <summary>
		''' Every row this table creates, including rows added by a fill, is a
		''' BankReconciliationRow. Item and the Select overloads rely on this when they cast.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			Return New BankReconciliationRow(rowBuilder) 
		End Function

		''' <summary>
		''' Column names must match the view's field names, which InitMembers and
		''' SetupCustomPropertyHashtables repeat. BlnPosted, BlnVoid and BlnReconciled are Boolean,
		''' and both amount columns are Double.
		''' </summary>
		Protected Overrides Sub InitClass()
			Me.TableName = "BankReconciliation"
			Me._columnStrEntityType = New DataColumn("StrEntityType", GetType(System.String), Nothing, System.Data.MappingType.Element) 
			' With ReadOnly set, changing this cell through a row that already belongs to the
			' table raises ReadOnlyException. All 14 columns are set this way.
			Me._columnStrEntityType.ReadOnly = True
			Me._columnStrEntityType.Caption = "StrEntityType"
			MyBase.Columns.Add(Me._columnStrEntityType)
			Me._columnDtmTrxDate = New DataColumn("DtmTrxDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element) 
			Me._columnDtmTrxDate.ReadOnly = True
			Me._columnDtmTrxDate.Caption = "DtmTrxDate"
			MyBase.Columns.Add(Me._columnDtmTrxDate)
			Me._columnStrTrxNo = New DataColumn("StrTrxNo", GetType(System.String), Nothing, System.Data.MappingType.Element) 
			Me._columnStrTrxNo.ReadOnly = True
			Me._columnStrTrxNo.Caption = "StrTrxNo"
			MyBase.Columns.Add(Me._columnStrTrxNo)
			Me._columnDecTrxAmount = New DataColumn("DecTrxAmount", GetType(System.Double), Nothing, System.Data.MappingType.Element) 
			Me._columnDecTrxAmount.ReadOnly = True
			Me._columnDecTrxAmount.Caption = "DecTrxAmount"
			MyBase.Columns.Add(Me._columnDecTrxAmount)
			Me._columnStrPayeeEn = New DataColumn("StrPayeeEn", GetType(System.String), Nothing, System.Data.MappingType.Element) 
			Me._columnStrPayeeEn.ReadOnly = True
			Me._columnStrPayeeEn.Caption = "StrPayeeEn"
			MyBase.Columns.Add(Me._columnStrPayeeEn)
			Me._columnStrPayeeAr = New DataColumn("StrPayeeAr", GetType(System.String), Nothing, System.Data.MappingType.Element) 
			Me._columnStrPayeeAr.ReadOnly = True
			Me._columnStrPayeeAr.Caption = "StrPayeeAr"
			MyBase.Columns.Add(Me._columnStrPayeeAr)
			Me._columnBlnPosted = New DataColumn("BlnPosted", GetType(System.Boolean), Nothing, System.Data.MappingType.Element) 
			Me._columnBlnPosted.ReadOnly = True
			Me._columnBlnPosted.Caption = "BlnPosted"
			MyBase.Columns.Add(Me._columnBlnPosted)
			Me._columnBlnVoid = New DataColumn("BlnVoid", GetType(System.Boolean), Nothing, System.Data.MappingType.Element) 
			Me._columnBlnVoid.ReadOnly = True
			Me._columnBlnVoid.Caption = "BlnVoid"
			MyBase.Columns.Add(Me._columnBlnVoid)
			Me._columnDecAmountReconciled = New DataColumn("DecAmountReconciled", GetType(System.Double), Nothing, System.Data.MappingType.Element) 
			Me._columnDecAmountReconciled.ReadOnly = True
			Me._columnDecAmountReconciled.Caption = "DecAmountReconciled"
			MyBase.Columns.Add(Me._columnDecAmountReconciled)
			Me._columnBlnReconciled = New DataColumn("BlnReconciled", GetType(System.Boolean), Nothing, System.Data.MappingType.Element) 
			Me._columnBlnReconciled.ReadOnly = True
			Me._columnBlnReconciled.Caption = "BlnReconciled"
			MyBase.Columns.Add(Me._columnBlnReconciled)
			Me._columnStrType = New DataColumn("StrType", GetType(System.String), Nothing, System.Data.MappingType.Element) 
			Me._columnStrType.ReadOnly = True
			Me._columnStrType.Caption = "StrType"
			MyBase.Columns.Add(Me._columnStrType)
			Me._columnStrBankAccountId = New DataColumn("StrBankAccountId", GetType(System.String), Nothing, System.Data.MappingType.Element) 
			Me._columnStrBankAccountId.ReadOnly = True
			Me._columnStrBankAccountId.Caption = "StrBankAccountId"
			MyBase.Columns.Add(Me._columnStrBankAccountId)
			Me._columnStrTransactionTypeEn = New DataColumn("StrTransactionTypeEn", GetType(System.String), Nothing, System.Data.MappingType.Element) 
			Me._columnStrTransactionTypeEn.ReadOnly = True
			Me._columnStrTransactionTypeEn.Caption = "StrTransactionTypeEn"
			MyBase.Columns.Add(Me._columnStrTransactionTypeEn)
			Me._columnStrTransactionTypeAr = New DataColumn("StrTransactionTypeAr", GetType(System.String), Nothing, System.Data.MappingType.Element) 
			Me._columnStrTransactionTypeAr.ReadOnly = True
			Me._columnStrTransactionTypeAr.Caption = "StrTransactionTypeAr"
			MyBase.Columns.Add(Me._columnStrTransactionTypeAr)

			' Called last, so any handler of this hook sees all 14 columns already in place.
			OnInitialized()
		End Sub

		''' <summary>Initializes the members, after a clone action.</summary>
		Private Sub InitMembers()
			Me._columnStrEntityType = MyBase.Columns("StrEntityType")
			Me._columnDtmTrxDate = MyBase.Columns("DtmTrxDate")
			Me._columnStrTrxNo = MyBase.Columns("StrTrxNo")
			Me._columnDecTrxAmount = MyBase.Columns("DecTrxAmount")
			Me._columnStrPayeeEn = MyBase.Columns("StrPayeeEn")
			Me._columnStrPayeeAr = MyBase.Columns("StrPayeeAr")
			Me._columnBlnPosted = MyBase.Columns("BlnPosted")
			Me._columnBlnVoid = MyBase.Columns("BlnVoid")
			Me._columnDecAmountReconciled = MyBase.Columns("DecAmountReconciled")
			Me._columnBlnReconciled = MyBase.Columns("BlnReconciled")
			Me._columnStrType = MyBase.Columns("StrType")
			Me._columnStrBankAccountId = MyBase.Columns("StrBankAccountId")
			Me._columnStrTransactionTypeEn = MyBase.Columns("StrTransactionTypeEn")
			Me._columnStrTransactionTypeAr = MyBase.Columns("StrTransactionTypeAr")
		End Sub

		''' <summary>Build the hashtable with custom properties for this TypedView. It's static for minimal footprint </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Hashtable.Add raises ArgumentException on a repeated key, so each column name may
			' appear only once below.
			_customProperties = New Hashtable()
			_fieldsCustomProperties = new Hashtable()
			dim fieldHashtable As Hashtable = Nothing
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("DtmTrxDate", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrTrxNo", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("DecTrxAmount", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrPayeeEn", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrPayeeAr", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("DecAmountReconciled", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("BlnReconciled", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrType", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
			fieldHashtable = new Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)
		End Sub

		''' <summary>Returns the type of the Row associated with this strong typed Datatable.</summary>
		Protected Overrides Function GetRowType() As Type
			' DataTable uses this type when it allocates row arrays, which is what lets the
			' DirectCast in the Select overloads succeed.
			Return GetType(BankReconciliationRow)
		End Function

		''' <summary>Creates a clone of this instance, including all settings / properties</summary>
		''' <returns></returns>
		Public Overrides Function Clone() As DataTable
			' The base clone rebuilds the schema on the new instance, so the clone's column fields
			' must be bound again from its own Columns collection. Otherwise its rows would be
			' indexed by columns that do not belong to it.
			Dim clonedInstance As BankReconciliationTypedView = DirectCast(MyBase.Clone(), BankReconciliationTypedView)
			clonedInstance.InitMembers()
			return clonedInstance
		End Function

		''' <summary>Creates a new instance of this datatable.</summary>
		''' <returns></returns>
		Protected Overrides Function CreateInstance() As DataTable
			' Called by the base DataTable when it needs an empty table of the same type, for
			' example during Clone.
			Return new BankReconciliationTypedView()
		End Function
		#End Region


		#Region "Public Properties"
		''' <summary>
		''' Rows currently held in memory. GetDbCount gives the count in the database.
		''' </summary>
		<Browsable(False)> _
		Public ReadOnly Property Count() As Integer
			Get
				Return Me.Rows.Count
			End Get
		End Property

		''' <summary>Hashtable with strings as keys (the PropertyNames of the columns in this typed datatable).</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				return _customProperties	
			End Get
		End Property
	
		<Browsable(False)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				' Returns the same shared Hashtable as CustomProperties. Overriding this is the
				' only way to give a derived type a different set.
				return CustomProperties
			End Get
		End Property
	
		''' <summary>Hashtable with strings as keys (the PropertyNames of the columns in this typed datatable) containing hashtables with custom properties per field.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				return _fieldsCustomProperties	
			End Get
		End Property
		
		<Browsable(False)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				return FieldsCustomProperties
			End Get
		End Property
		
		Default Public ReadOnly Property Item(ByVal index As Integer) As BankReconciliationRow
			Get
				' An index outside 0 to Count - 1 raises IndexOutOfRangeException from Rows. A row
				' of another type would raise InvalidCastException, which NewRowFromBuilder
				' prevents.
				return DirectCast(Me.Rows(index), BankReconciliationRow)
			End Get
		End Property
		#End Region


		#Region "Table Column Accessor Properties"
		''' <summary>Property for accessing the DataColumn StrEntityType, mapped on databasefield: BankReconciliation.StrEntityType. </summary>
		Friend ReadOnly Property StrEntityTypeColumn() As DataColumn
			Get
				Return Me._columnStrEntityType
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn DtmTrxDate, mapped on databasefield: BankReconciliation.DtmTrxDate. </summary>
		Friend ReadOnly Property DtmTrxDateColumn() As DataColumn
			Get
				Return Me._columnDtmTrxDate
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StrTrxNo, mapped on databasefield: BankReconciliation.StrTrxNo. </summary>
		Friend ReadOnly Property StrTrxNoColumn() As DataColumn
			Get
				Return Me._columnStrTrxNo
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn DecTrxAmount, mapped on databasefield: BankReconciliation.DecTrxAmount. </summary>
		Friend ReadOnly Property DecTrxAmountColumn() As DataColumn
			Get
				Return Me._columnDecTrxAmount
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StrPayeeEn, mapped on databasefield: BankReconciliation.StrPayeeEn. </summary>
		Friend ReadOnly Property StrPayeeEnColumn() As DataColumn
			Get
				Return Me._columnStrPayeeEn
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StrPayeeAr, mapped on databasefield: BankReconciliation.StrPayeeAr. </summary>
		Friend ReadOnly Property StrPayeeArColumn() As DataColumn
			Get
				Return Me._columnStrPayeeAr
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn BlnPosted, mapped on databasefield: BankReconciliation.BlnPosted. </summary>
		Friend ReadOnly Property BlnPostedColumn() As DataColumn
			Get
				Return Me._columnBlnPosted
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn BlnVoid, mapped on databasefield: BankReconciliation.BlnVoid. </summary>
		Friend ReadOnly Property BlnVoidColumn() As DataColumn
			Get
				Return Me._columnBlnVoid
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn DecAmountReconciled, mapped on databasefield: BankReconciliation.DecAmountReconciled. </summary>
		Friend ReadOnly Property DecAmountReconciledColumn() As DataColumn
			Get
				Return Me._columnDecAmountReconciled
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn BlnReconciled, mapped on databasefield: BankReconciliation.BlnReconciled. </summary>
		Friend ReadOnly Property BlnReconciledColumn() As DataColumn
			Get
				Return Me._columnBlnReconciled
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StrType, mapped on databasefield: BankReconciliation.StrType. </summary>
		Friend ReadOnly Property StrTypeColumn() As DataColumn
			Get
				Return Me._columnStrType
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StrBankAccountId, mapped on databasefield: BankReconciliation.StrBankAccountId. </summary>
		Friend ReadOnly Property StrBankAccountIdColumn() As DataColumn
			Get
				Return Me._columnStrBankAccountId
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StrTransactionTypeEn, mapped on databasefield: BankReconciliation.StrTransactionTypeEn. </summary>
		Friend ReadOnly Property StrTransactionTypeEnColumn() As DataColumn
			Get
				Return Me._columnStrTransactionTypeEn
			End Get
		End Property

		''' <summary>Property for accessing the DataColumn StrTransactionTypeAr, mapped on databasefield: BankReconciliation.StrTransactionTypeAr. </summary>
		Friend ReadOnly Property StrTransactionTypeArColumn() As DataColumn
			Get
				Return Me._columnStrTransactionTypeAr
			End Get
		End Property
		#End Region

	End Class
	#End Region

End Namespace
