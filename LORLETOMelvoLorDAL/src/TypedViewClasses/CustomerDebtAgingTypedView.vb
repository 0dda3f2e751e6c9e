Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Imports System
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Collections


Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace TypedViewClasses

	''' <summary>
	''' DataTable subclass holding nine read-only columns. Fill and GetDbCount query the database
	''' through a TypedListDAO; Select and Item only read rows already in memory.
	''' </summary>
	<Serializable(), _
	 System.ComponentModel.ToolboxItem(True), _
	 System.ComponentModel.DesignTimeVisible(True), _
	 System.ComponentModel.DesignerCategory("Code")> _
	Public Class CustomerDebtAgingTypedView
		Inherits TypedViewBase(Of CustomerDebtAgingRow)
		Implements ITypedView

		#Region "Class Member Declarations"
		Private _columnStrCustomerId As DataColumn
		Private _columnStrCompanyNameEn As DataColumn
		Private _columnStrCompanyNameAr As DataColumn
		Private _columnThirtyOneToSixty As DataColumn
		Private _columnZeroToThirty As DataColumn
		Private _columnSixtyOneToNinety As DataColumn
		Private _columnNinetyOneToOneTwenty As DataColumn
		Private _columnGreaterThanOneTwenty As DataColumn
		Private _columnTotalOutstanding As DataColumn
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
		#End Region

		#Region "Class Constants"
		''' <summary>
		''' Equals the number of columns added in InitClass and of keys added in
		''' SetupCustomPropertyHashtables.
		''' </summary>
		Private const AmountOfFields As Integer = 9
		#End Region

		#Region "Shared Constructor"
		''' <summary>
		''' Runs once per AppDomain, before first use of the type. The hashtables it builds are
		''' shared by every instance.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		#End Region

		#Region "Constructors"
		''' <summary> Creates a new typed view.</summary>
		Public Sub New()
			MyBase.New("CustomerDebtAging")
			' Builds the columns from scratch. The serialization constructor calls InitMembers
			' instead, because its columns already come from the serialized data; adding them
			' again would throw DuplicateNameException.
			InitClass()
		End Sub

		''' <summary> Creates a new typed view using serialization </summary>
		''' <param name="info">serialization info</param>
		''' <param name="context">serialization context</param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitMembers()
		End Sub

		#End Region

		#Region "Custom Functionality"
		Public Function Fill() As Boolean
			' Defaults are no row limit, allowDuplicates True, no filter, transaction or grouping,
			' and page values of 0 (no paging).
			Return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function
		public Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		public Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function

		public Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function

		Public Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate, transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function

		Public Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, selectFilter As IPredicate, transactionToUse As ITransaction, groupByClause As IGroupByCollection) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function

		''' <summary>
		''' Every Fill overload ends here. The table filled is this instance itself, and relations
		''' are passed as Nothing, so the view is queried without joins.
		''' </summary>
		public Overridable Function Fill(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, allowDuplicates As Boolean, _
						selectFilter As IPredicate, transactionToUse As ITransaction, groupByClause As IGroupByCollection, _
						pageNumber As Integer, pageSize As Integer) As Boolean


			Dim fields as IEntityFields
			Dim dao as TypedListDAO
			' Taken from the overridable GetFields, so a subclass can change the fetched field set
			' for Fill.
			fields = GetFields()

			dao = DAOFactory.CreateTypedListDAO()
			return dao.GetMultiAsDataTable(fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse,pageNumber,pageSize)

		End Function

		''' <summary> Returns all rows of this typed view.</summary>
		''' <returns>All rows of this typed view.</returns>
		Public Shadows Function [Select]() As CustomerDebtAgingRow()
			' The cast succeeds only because GetRowType makes the table allocate
			' CustomerDebtAgingRow arrays. A plain DataRow array would throw here.
			Return CType(MyBase.Select(), CustomerDebtAgingRow())
		End Function

		''' <summary> Returns the rows of this typed view that match the passed in filter.</summary>
		''' <param name="filterExpression">Expression used in the select to filter the data which will be returned</param>
		''' <returns>The filtered rows of this typed view.</returns>
		Public Shadows Function [Select](filterExpression as String) as CustomerDebtAgingRow()
			Return CType(MyBase.Select(filterExpression), CustomerDebtAgingRow())
		End Function

		''' <summary> Returns the rows of this typed view that match the passed in filter, in the passed in order.</summary>
		''' <param name="filterExpression">Expression used in the select to filter the data which will be returned</param>
		''' <param name="sort">Expression used in the select to sort the data which will be returned</param>
		''' <returns>The filtered and sorted rows of this typed view.</returns>
		Public Shadows Function [Select](filterExpression as String, sort as String) as CustomerDebtAgingRow()
			Return CType(MyBase.Select(filterExpression, sort), CustomerDebtAgingRow())
		End Function

		''' <summary> Returns the rows of this typed view that match the passed in filter and row states, in the passed in order.</summary>
		''' <param name="filterExpression">Expression used in the select to filter the data which will be returned</param>
		''' <param name="sort">Expression used in the select to sort the data which will be returned</param>
		''' <param name="recordStates">All DataRowState-s you want to return</param>
		''' <returns>The filtered and sorted rows of this typed view.</returns>
		Public Shadows Function [Select](filterExpression as String, sort as String, recordStates as DataViewRowState) as CustomerDebtAgingRow()
			Return CType(MyBase.Select(filterExpression, sort, recordStates), CustomerDebtAgingRow())
		End Function

		''' <summary>	Creates the fields of this typed view and returns them </summary>
		''' <returns>	Fields of the typed view </returns>
		Public Overridable Function GetFields() as IEntityFields
			' A new fields object is built on every call; nothing is cached between fills.
			return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.CustomerDebtAgingTypedView)
		End Function

		''' <summary> Retrieves a count of a set of entities which would be returned based on the passed in filter</summary>
		''' <returns>Count of the entities which would be returned</returns>
		Public Function GetDbCount() as Integer 
			Return GetDbCount(True, Nothing, Nothing)
		End Function

		''' <summary> Retrieves a count of a set of entities which would be returned based on the passed in filter</summary>
		''' <param name="allowDuplicates">Whether or not to return duplicates</param>
		''' <returns>Count of the entities which would be returned</returns>
		Public Function GetDbCount(allowDuplicates as Boolean) as Integer 
			Return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		''' <summary> Retrieves a count of a set of entities which would be returned based on the passed in filter</summary>
		''' <param name="allowDuplicates">Whether or not to return duplicates</param>
		''' <param name="Filter">Expression used in the select to filter the data which will return</param>
		''' <returns>Count of the entities which would be returned</returns>
		Public Function GetDbCount(allowDuplicates as Boolean, Filter as IPredicateExpression) as Integer 
			Return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function

		''' <summary> Retrieves a count of a set of entities which would be returned based on the passed in filter</summary>
		''' <param name="allowDuplicates">Whether or not to return duplicates</param>
		''' <param name="Filter">Expression used in the select to filter the data which will return</param>
		''' <returns>Count of the entities which would be returned</returns>
		Public Overridable Function GetDbCount(allowDuplicates as Boolean, Filter as IPredicateExpression, groupByClause as GroupByCollection) as Integer 
			Dim fields as IEntityFields
			Dim dao as TypedListDAO
			' Built from the factory directly rather than through GetFields. An override of
			' GetFields therefore changes what Fill fetches but not what is counted here.
			fields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.CustomerDebtAgingTypedView)
			dao = DAOFactory.CreateTypedListDAO()

			' No table and no relations are passed. With a groupByClause the result counts grouped
			' rows, not source rows.
			Return dao.GetDbCount(fields, Nothing,Filter, Nothing, groupByClause, allowDuplicates)
		End Function

		#End Region

		''' <summary>
		''' Makes every row in the table a CustomerDebtAgingRow, which the casts in Item and Select
		''' rely on.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
 			Return New CustomerDebtAgingRow(rowBuilder)
		End Function

		''' <summary>
		''' Column names are also the lookup keys in InitMembers and SetupCustomPropertyHashtables.
		''' A rename must be made in all three places.
		''' </summary>
		Protected Overrides Sub InitClass()
			MyBase.TableName = "CustomerDebtAging"
			' The order of Add calls sets the column ordinals. ThirtyOneToSixty comes before
			' ZeroToThirty, so positional access follows this order, not bucket order.
			_columnStrCustomerId = New DataColumn("StrCustomerId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			' Read-only, so changing a value on a row already in the table throws
			' ReadOnlyException.
			_columnStrCustomerId.ReadOnly = True
			_columnStrCustomerId.Caption = "StrCustomerId"
			MyBase.Columns.Add(_columnStrCustomerId)
			_columnStrCompanyNameEn = New DataColumn("StrCompanyNameEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCompanyNameEn.ReadOnly = True
			_columnStrCompanyNameEn.Caption = "StrCompanyNameEn"
			MyBase.Columns.Add(_columnStrCompanyNameEn)
			_columnStrCompanyNameAr = New DataColumn("StrCompanyNameAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCompanyNameAr.ReadOnly = True
			_columnStrCompanyNameAr.Caption = "StrCompanyNameAr"
			MyBase.Columns.Add(_columnStrCompanyNameAr)
			_columnThirtyOneToSixty = New DataColumn("ThirtyOneToSixty", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnThirtyOneToSixty.ReadOnly = True
			_columnThirtyOneToSixty.Caption = "ThirtyOneToSixty"
			MyBase.Columns.Add(_columnThirtyOneToSixty)
			_columnZeroToThirty = New DataColumn("ZeroToThirty", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnZeroToThirty.ReadOnly = True
			_columnZeroToThirty.Caption = "ZeroToThirty"
			MyBase.Columns.Add(_columnZeroToThirty)
			_columnSixtyOneToNinety = New DataColumn("SixtyOneToNinety", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnSixtyOneToNinety.ReadOnly = True
			_columnSixtyOneToNinety.Caption = "SixtyOneToNinety"
			MyBase.Columns.Add(_columnSixtyOneToNinety)
			_columnNinetyOneToOneTwenty = New DataColumn("NinetyOneToOneTwenty", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnNinetyOneToOneTwenty.ReadOnly = True
			_columnNinetyOneToOneTwenty.Caption = "NinetyOneToOneTwenty"
			MyBase.Columns.Add(_columnNinetyOneToOneTwenty)
			_columnGreaterThanOneTwenty = New DataColumn("GreaterThanOneTwenty", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnGreaterThanOneTwenty.ReadOnly = True
			_columnGreaterThanOneTwenty.Caption = "GreaterThanOneTwenty"
			MyBase.Columns.Add(_columnGreaterThanOneTwenty)
			_columnTotalOutstanding = New DataColumn("TotalOutstanding", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnTotalOutstanding.ReadOnly = True
			_columnTotalOutstanding.Caption = "TotalOutstanding"
			MyBase.Columns.Add(_columnTotalOutstanding)

			OnInitialized()
		End Sub

		Private Sub InitMembers()
			' Looks each column up by name. A missing name leaves the field Nothing, and the
			' Friend accessors then return Nothing.
			_columnStrCustomerId = MyBase.Columns("StrCustomerId")
			_columnStrCompanyNameEn = MyBase.Columns("StrCompanyNameEn")
			_columnStrCompanyNameAr = MyBase.Columns("StrCompanyNameAr")
			_columnThirtyOneToSixty = MyBase.Columns("ThirtyOneToSixty")
			_columnZeroToThirty = MyBase.Columns("ZeroToThirty")
			_columnSixtyOneToNinety = MyBase.Columns("SixtyOneToNinety")
			_columnNinetyOneToOneTwenty = MyBase.Columns("NinetyOneToOneTwenty")
			_columnGreaterThanOneTwenty = MyBase.Columns("GreaterThanOneTwenty")
			_columnTotalOutstanding = MyBase.Columns("TotalOutstanding")

		End Sub
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = new Hashtable()
			_fieldsCustomProperties = new Hashtable()
			Dim fieldHashtable As Hashtable = Nothing
			
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrCustomerId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrCompanyNameEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrCompanyNameAr", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("ThirtyOneToSixty", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("ZeroToThirty", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("SixtyOneToNinety", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("NinetyOneToOneTwenty", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("GreaterThanOneTwenty", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("TotalOutstanding", fieldHashtable)
		End Sub
		''' <summary>
		''' DataTable uses this type when allocating row arrays for Select. The typed Select casts
		''' fail if it differs from the type NewRowFromBuilder creates.
		''' </summary>
		Protected Overrides Function GetRowType() as System.Type
			Return GetType(CustomerDebtAgingRow)
		End Function

		''' <summary> Creates a clone of this datatable, copies all content over to the new table, and returns it.</summary>
		''' <returns>Clone of this table as a typed DataTable.</returns>
		Public Overrides Function Clone() As DataTable
			' DataTable.Clone copies structure, not rows. InitMembers rebinds the column fields to
			' the clone's own columns; without it they would stay Nothing.
			Dim toReturn As CustomerDebtAgingTypedView = CType(MyBase.Clone(), CustomerDebtAgingTypedView)
			toReturn.InitMembers()
			Return toReturn
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return new CustomerDebtAgingTypedView()
		End Function

		#Region "Class Property Declarations"
		''' <summary>
		''' Counts only the rows currently loaded. Use GetDbCount to count in the database.
		''' </summary>
		Public ReadOnly Property Count() as Integer
			Get
				return Me.Rows.Count
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of this TypedView</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				' Shared and mutable, so an entry added through one instance is visible to all
				' instances.
				return _customProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of this TypedView</summary>
		<System.ComponentModel.Browsable(false)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() as Hashtable
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of the fields of this TypedView</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of the fields of this TypedView</summary>
		<System.ComponentModel.Browsable(false)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() as Hashtable
			Get
			Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Out-of-range indexes throw from the underlying DataRowCollection rather than returning
		''' Nothing.
		''' </summary>
		Default Public ReadOnly Property Item(index As Integer) As CustomerDebtAgingRow
			Get
				return CType(Me.Rows(index),CustomerDebtAgingRow)
			End Get
		End Property

		''' <summary>
		''' Friend accessors through which the row class reaches its columns.
		''' </summary>
		Friend ReadOnly Property StrCustomerIdColumn() As DataColumn
			Get
				return _columnStrCustomerId
			End Get
		End Property

		Friend ReadOnly Property StrCompanyNameEnColumn() As DataColumn
			Get
				return _columnStrCompanyNameEn
			End Get
		End Property

		Friend ReadOnly Property StrCompanyNameArColumn() As DataColumn
			Get
				return _columnStrCompanyNameAr
			End Get
		End Property

		Friend ReadOnly Property ThirtyOneToSixtyColumn() As DataColumn
			Get
				return _columnThirtyOneToSixty
			End Get
		End Property

		Friend ReadOnly Property ZeroToThirtyColumn() As DataColumn
			Get
				return _columnZeroToThirty
			End Get
		End Property

		Friend ReadOnly Property SixtyOneToNinetyColumn() As DataColumn
			Get
				return _columnSixtyOneToNinety
			End Get
		End Property

		Friend ReadOnly Property NinetyOneToOneTwentyColumn() As DataColumn
			Get
				return _columnNinetyOneToOneTwenty
			End Get
		End Property

		Friend ReadOnly Property GreaterThanOneTwentyColumn() As DataColumn
			Get
				return _columnGreaterThanOneTwenty
			End Get
		End Property

		Friend ReadOnly Property TotalOutstandingColumn() As DataColumn
			Get
				return _columnTotalOutstanding
			End Get
		End Property
		#End Region

	End Class
End Namespace
