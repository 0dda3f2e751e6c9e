Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace TypedViewClasses

	''' <summary>Class which represents the strong typed DataTable for the Typed View 'EmployeeAllocation'. </summary>
	<System.Serializable(),  _
	 System.ComponentModel.DesignTimeVisible(true),  _
	 System.ComponentModel.DesignerCategory("Code"),  _
	 System.ComponentModel.ToolboxItem(true)>  _
	Public Class EmployeeAllocationTypedView
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.TypedViewBase(Of EmployeeAllocationRow)
		Implements SD.LLBLGen.Pro.ORMSupportClasses.ITypedView
		
		''' <summary>
		''' Each column field is set in two places: InitClass when the table is built, and
		''' InitMembers after deserialization or Clone. A new column must be added to both, to
		''' SetupCustomPropertyHashtables and to AmountOfFields, with the same name string
		''' everywhere.
		''' </summary>
		Private _columnStrEntityType As DataColumn
		Private _columnDtmTrxDate As DataColumn
		Private _columnStrTrxNo As DataColumn
		Private _columnDecTrxAmount As DataColumn
		Private _columnStrEmployeeId As DataColumn
		Private _columnBlnPosted As DataColumn
		Private _columnBlnVoid As DataColumn
		Private _columnDecAmountAllocated As DataColumn
		Private _columnBlnAllocated As DataColumn
		Private _columnStrTrxAllocation As DataColumn
		Private _columnStrPurposeDescriptionEn As DataColumn
		Private _columnStrPurposeDescriptionAr As DataColumn
		Private _columnStrEmployeePurposeId As DataColumn
		Private _columnStrTransactionTypeEn As DataColumn
		Private _columnStrTransactionTypeAr As DataColumn

		''' <summary>
		''' Shared by every instance and filled once by the shared constructor. _customProperties is
		''' created empty and nothing here adds to it.
		''' </summary>
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable

		''' <summary>
		''' Equals the fifteen columns added in InitClass. Keep it in step when columns change.
		''' </summary>
		Private Const AmountOfFields As Integer = 15
#Region "Class Constructors"
		''' <summary>
		''' Runs before the first use of the type, so both hashtables exist before any instance or
		''' shared property is touched.
		''' </summary>
		Shared Sub New() 
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary> Initializes a new instance of the <see cref="EmployeeAllocationTypedView"/> class.</summary>
		Public Sub New()
			' InitClass sets TableName to the same string again. Both must agree.
			MyBase.New("EmployeeAllocation")
			InitClass()
		End Sub

		''' <summary> Creates a new instance based on the schema info found in <see cref="info"/>.</summary>
		Protected Sub New (ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base restores the columns from the serialized schema, so only the fields are
			' rebound here. Calling InitClass instead would add columns whose names already exist,
			' and Columns.Add throws DuplicateNameException for those.
			MyBase.New(info, context)
			InitMembers()
		End Sub
#End Region


		''' <summary> Fills itself with the records found in it's own tables using the parameters specified. </summary>
		Public Function Fill() As Boolean
			' Every shorter overload funnels into the eight-argument Fill and passes Nothing or 0
			' for what it omits. allowDuplicates defaults to True.
			Return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function


		''' <summary> Fills itself with the records found in it's own tables using the parameters specified. </summary>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function


		''' <summary> Fills itself with the records found in it's own tables using the parameters specified. </summary>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function


		''' <summary> Fills itself with the records found in it's own tables using the parameters specified. </summary>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function


		''' <summary> Fills itself with the records found in it's own tables using the parameters specified. </summary>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function


		''' <summary> Fills itself with the records found in it's own tables using the parameters specified. </summary>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function


		''' <summary> Fills itself with the records found in it's own tables using the parameters specified. Uses paging to only retrieve a page worth of elements from point StartRecord. 
		''' </summary>
		Public Overridable Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer,  ByVal pageSize As Integer) As Boolean
			' Goes through the overridable GetFields, so a subclass that changes the fields
			' changes what Fill selects.
			Dim fields As IEntityFields = Me.GetFields()
			Dim dao As TypedListDAO = DAOFactory.CreateTypedListDAO()
			' Me is the target table. Fetched rows are created through NewRowFromBuilder and so
			' are EmployeeAllocationRow instances.
			return dao.GetMultiAsDataTable(fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize )
		End Function
		

		''' <summary> Returns all DataRow objects of the table </summary>
		Public Overloads Function [Select]() As EmployeeAllocationRow()
			' The cast holds because DataTable builds the result array from GetRowType. An empty
			' result is still an EmployeeAllocationRow array of length zero.
			Return DirectCast(MyBase.Select(), EmployeeAllocationRow())
		End Function
		

		''' <summary> Returns all DataRow objects of the table which apply to the filterExpression </summary>
		Public Overloads Function [Select]( ByVal filterExpression As String) As EmployeeAllocationRow()
			' Filters rows already loaded into this table using DataColumn expression syntax. It
			' does not query the database; use Fill with a predicate for that.
			Return DirectCast(MyBase.Select(filterExpression), EmployeeAllocationRow())
		End Function
		

		''' <summary> Returns all DataRow objects of the table which apply to the filterExpression and are in the order indicated by sort parameter. </summary>
		Public Overloads Function [Select]( ByVal filterExpression As String,  ByVal sort As String) As EmployeeAllocationRow()
			Return DirectCast(MyBase.Select(filterExpression, sort), EmployeeAllocationRow())
		End Function
		

		''' <summary> Returns all DataRow objects of the table which apply to the filterExpression, are in the order indicated by sort parameter and are of the state indicated in the recordState parameter </summary>
		Public Overloads Function [Select]( ByVal filterExpression As String,  ByVal sort As String,  ByVal recordStates As DataViewRowState) As EmployeeAllocationRow()
			' recordStates selects by DataRowState, for example only Added or only Unchanged rows.
			Return DirectCast(MyBase.Select(filterExpression, sort, recordStates), EmployeeAllocationRow())
		End Function
		

		''' <summary> Gets the resultset fields.</summary>
		Public Overridable Function GetFields() As IEntityFields Implements SD.LLBLGen.Pro.ORMSupportClasses.ITypedView.GetFields
			Return FactoryClasses.EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.EmployeeAllocationTypedView)
		End Function


		''' <summary> Retrieves in the DataTable the count of rows which would be returned if the specified query had been executed with the current Filter.</summary>
		Public Function GetDbCount() As Integer
			' Same defaults as Fill: duplicates allowed, no filter, no grouping.
			Return GetDbCount(True, Nothing, Nothing)
		End Function


		''' <summary> Retrieves in the DataTable the count of rows which would be returned if the specified query had been executed with the current Filter.</summary>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean) As Integer
			Return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function


		''' <summary> Retrieves in the DataTable the count of rows which would be returned if the specified query had been executed with the current Filter.</summary>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression) As Integer
			Return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function


		''' <summary> Retrieves in the DataTable the count of rows which would be returned if the specified query had been executed with the current Filter.</summary>
		Public Overridable Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression, ByVal groupByClause As GroupByCollection) As Integer
			' Builds the fields from the factory directly rather than through GetFields. An
			' override of GetFields changes what Fill returns but not what is counted here.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.EmployeeAllocationTypedView)
			Dim dao As TypedListDAO = DAOFactory.CreateTypedListDAO()
			' Runs a count query against the database and ignores rows already loaded. Filter is
			' an IPredicateExpression and grouping a concrete GroupByCollection, which is narrower
			' than the IPredicate and IGroupByCollection that Fill accepts.
			return dao.GetDbCount(fields, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function

		''' <summary>
		''' Every row this table creates, including those added by Fill, is an
		''' EmployeeAllocationRow. The casts in Item and Select depend on this.
		''' </summary>
		Protected Overloads Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			Return New EmployeeAllocationRow(rowBuilder)
		End Function

		''' <summary> Initializes the class with members</summary>
		Protected Overloads Overrides Sub InitClass()
			Me.TableName = "EmployeeAllocation"
			' All columns are ReadOnly. Once a row is in the table, assigning to any of these
			' columns throws ReadOnlyException.
			_columnStrEntityType = New DataColumn("StrEntityType", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrEntityType.ReadOnly = True
			_columnStrEntityType.Caption="StrEntityType"
			Me.Columns.Add(_columnStrEntityType)
			' DtmTrxDate is a String column, so sorting and comparisons in Select are textual. For
			' example, "10" sorts before "9".
			_columnDtmTrxDate = New DataColumn("DtmTrxDate", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnDtmTrxDate.ReadOnly = True
			_columnDtmTrxDate.Caption="DtmTrxDate"
			Me.Columns.Add(_columnDtmTrxDate)
			_columnStrTrxNo = New DataColumn("StrTrxNo", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTrxNo.ReadOnly = True
			_columnStrTrxNo.Caption="StrTrxNo"
			Me.Columns.Add(_columnStrTrxNo)
			' Amount columns are Double despite their names, so totals carry binary rounding
			' rather than exact decimal sums.
			_columnDecTrxAmount = New DataColumn("DecTrxAmount", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecTrxAmount.ReadOnly = True
			_columnDecTrxAmount.Caption="DecTrxAmount"
			Me.Columns.Add(_columnDecTrxAmount)
			_columnStrEmployeeId = New DataColumn("StrEmployeeId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrEmployeeId.ReadOnly = True
			_columnStrEmployeeId.Caption="StrEmployeeId"
			Me.Columns.Add(_columnStrEmployeeId)
			' BlnPosted and BlnVoid are Int32, so Select filters must compare them with numbers.
			' BlnAllocated below is Boolean.
			_columnBlnPosted = New DataColumn("BlnPosted", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			_columnBlnPosted.ReadOnly = True
			_columnBlnPosted.Caption="BlnPosted"
			Me.Columns.Add(_columnBlnPosted)
			_columnBlnVoid = New DataColumn("BlnVoid", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			_columnBlnVoid.ReadOnly = True
			_columnBlnVoid.Caption="BlnVoid"
			Me.Columns.Add(_columnBlnVoid)
			_columnDecAmountAllocated = New DataColumn("DecAmountAllocated", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecAmountAllocated.ReadOnly = True
			_columnDecAmountAllocated.Caption="DecAmountAllocated"
			Me.Columns.Add(_columnDecAmountAllocated)
			_columnBlnAllocated = New DataColumn("BlnAllocated", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			_columnBlnAllocated.ReadOnly = True
			_columnBlnAllocated.Caption="BlnAllocated"
			Me.Columns.Add(_columnBlnAllocated)
			_columnStrTrxAllocation = New DataColumn("StrTrxAllocation", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTrxAllocation.ReadOnly = True
			_columnStrTrxAllocation.Caption="StrTrxAllocation"
			Me.Columns.Add(_columnStrTrxAllocation)
			_columnStrPurposeDescriptionEn = New DataColumn("StrPurposeDescriptionEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrPurposeDescriptionEn.ReadOnly = True
			_columnStrPurposeDescriptionEn.Caption="StrPurposeDescriptionEn"
			Me.Columns.Add(_columnStrPurposeDescriptionEn)
			_columnStrPurposeDescriptionAr = New DataColumn("StrPurposeDescriptionAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrPurposeDescriptionAr.ReadOnly = True
			_columnStrPurposeDescriptionAr.Caption="StrPurposeDescriptionAr"
			Me.Columns.Add(_columnStrPurposeDescriptionAr)
			_columnStrEmployeePurposeId = New DataColumn("StrEmployeePurposeId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrEmployeePurposeId.ReadOnly = True
			_columnStrEmployeePurposeId.Caption="StrEmployeePurposeId"
			Me.Columns.Add(_columnStrEmployeePurposeId)
			_columnStrTransactionTypeEn = New DataColumn("StrTransactionTypeEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeEn.ReadOnly = True
			_columnStrTransactionTypeEn.Caption="StrTransactionTypeEn"
			Me.Columns.Add(_columnStrTransactionTypeEn)
			_columnStrTransactionTypeAr = New DataColumn("StrTransactionTypeAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeAr.ReadOnly = True
			_columnStrTransactionTypeAr.Caption="StrTransactionTypeAr"
			Me.Columns.Add(_columnStrTransactionTypeAr)
			' Called only after all fifteen columns exist, so any handler sees the full schema.
			OnInitialized()
		End Sub


		''' <summary> Initializes the members, after a clone action.</summary>
		Private Sub InitMembers()
			' Looks the columns up by name. A name that differs from InitClass leaves the field
			' Nothing, and later row access through it fails.
			_columnStrEntityType = MyBase.Columns("StrEntityType")
			_columnDtmTrxDate = MyBase.Columns("DtmTrxDate")
			_columnStrTrxNo = MyBase.Columns("StrTrxNo")
			_columnDecTrxAmount = MyBase.Columns("DecTrxAmount")
			_columnStrEmployeeId = MyBase.Columns("StrEmployeeId")
			_columnBlnPosted = MyBase.Columns("BlnPosted")
			_columnBlnVoid = MyBase.Columns("BlnVoid")
			_columnDecAmountAllocated = MyBase.Columns("DecAmountAllocated")
			_columnBlnAllocated = MyBase.Columns("BlnAllocated")
			_columnStrTrxAllocation = MyBase.Columns("StrTrxAllocation")
			_columnStrPurposeDescriptionEn = MyBase.Columns("StrPurposeDescriptionEn")
			_columnStrPurposeDescriptionAr = MyBase.Columns("StrPurposeDescriptionAr")
			_columnStrEmployeePurposeId = MyBase.Columns("StrEmployeePurposeId")
			_columnStrTransactionTypeEn = MyBase.Columns("StrTransactionTypeEn")
			_columnStrTransactionTypeAr = MyBase.Columns("StrTransactionTypeAr")
		End Sub


		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each column gets its own empty table keyed by column name. Reusing one instance
			' would make every column share the same entries.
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
			_fieldsCustomProperties.Add("StrEmployeeId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTrxAllocation", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrPurposeDescriptionEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrPurposeDescriptionAr", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrEmployeePurposeId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)
		End Sub

		Protected Overrides Function GetRowType() As system.Type
			' DataTable uses this type to create the arrays returned by Select. Without it, the
			' DirectCast in the Select overloads would fail.
			Return GetType(EmployeeAllocationRow)
		End Function		
		

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Public Overloads Overrides Function Clone() As DataTable
			' Clone copies the schema only, not the rows. InitMembers rebinds the column fields to
			' the clone's own column collection by name.
			Dim cloneToReturn As EmployeeAllocationTypedView = CType(MyBase.Clone(), EmployeeAllocationTypedView)
			cloneToReturn.InitMembers()
			Return cloneToReturn
		End Function
		
		
		''' <summary>Creates a new, empty, DataTable of the same type as this table</summary>
		''' <returns>A new, empty DataTable of this table's runtime type.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' DataTable calls this when it needs a new table of the same runtime type. The new
			' instance runs InitClass and so has all fifteen columns.
			Return New EmployeeAllocationTypedView()
		End Function
		
		
		''' <summary>Gets the amount of rows in the table.</summary>
		Public ReadOnly Property Count() As Integer
			Get
				' Counts rows loaded in memory, unlike GetDbCount, which queries the database.
				Return Me.Rows.Count
			End Get
		End Property
		
		
#Region "Custom Properties"
		''' <summary>Returns the custom properties set in the xml schema for the table represented by this typed datatable</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				' Returns the shared instance itself. Changes made through it are seen by every
				' instance of this type.
				Return _customProperties
			End Get
		End Property
		
		''' <summary> Returns the custom properties set in the xml schema for the table represented by this typed datatable</summary>
		<System.ComponentModel.Browsable(false)>  _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				' Instance access to the same shared table as CustomProperties, hidden from
				' property grids.
				Return EmployeeAllocationTypedView.CustomProperties
			End Get
		End Property
		
		''' <summary> Returns the custom properties set in the xml schema for the fields of the table represented by this typed datatable</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		
		''' <summary> Returns the custom properties set in the xml schema for the fields of the table represented by this typed datatable</summary>
		<System.ComponentModel.Browsable(false)>  _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				' Same shared table as FieldsCustomProperties. One entry per column name, each
				' holding its own hashtable.
				Return EmployeeAllocationTypedView.FieldsCustomProperties
			End Get
		End Property
#End Region
		

		''' <summary>Returns the row at the specified index</summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As EmployeeAllocationRow
			Get
				' An index outside 0 to Count - 1 throws IndexOutOfRangeException from the row
				' collection.
				Return DirectCast(MyBase.Rows(index), EmployeeAllocationRow)
			End Get
		End Property
		
		
		''' <summary>Gets the DataColumn with name StrEntityType </summary>
		Friend ReadOnly Property StrEntityTypeColumn() As DataColumn
			Get
				' Friend so row classes in this assembly can read their values without looking up
				' columns by name.
				Return _columnStrEntityType
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name DtmTrxDate </summary>
		Friend ReadOnly Property DtmTrxDateColumn() As DataColumn
			Get
				Return _columnDtmTrxDate
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name StrTrxNo </summary>
		Friend ReadOnly Property StrTrxNoColumn() As DataColumn
			Get
				Return _columnStrTrxNo
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name DecTrxAmount </summary>
		Friend ReadOnly Property DecTrxAmountColumn() As DataColumn
			Get
				Return _columnDecTrxAmount
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name StrEmployeeId </summary>
		Friend ReadOnly Property StrEmployeeIdColumn() As DataColumn
			Get
				Return _columnStrEmployeeId
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name BlnPosted </summary>
		Friend ReadOnly Property BlnPostedColumn() As DataColumn
			Get
				Return _columnBlnPosted
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name BlnVoid </summary>
		Friend ReadOnly Property BlnVoidColumn() As DataColumn
			Get
				Return _columnBlnVoid
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name DecAmountAllocated </summary>
		Friend ReadOnly Property DecAmountAllocatedColumn() As DataColumn
			Get
				Return _columnDecAmountAllocated
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name BlnAllocated </summary>
		Friend ReadOnly Property BlnAllocatedColumn() As DataColumn
			Get
				Return _columnBlnAllocated
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name StrTrxAllocation </summary>
		Friend ReadOnly Property StrTrxAllocationColumn() As DataColumn
			Get
				Return _columnStrTrxAllocation
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name StrPurposeDescriptionEn </summary>
		Friend ReadOnly Property StrPurposeDescriptionEnColumn() As DataColumn
			Get
				Return _columnStrPurposeDescriptionEn
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name StrPurposeDescriptionAr </summary>
		Friend ReadOnly Property StrPurposeDescriptionArColumn() As DataColumn
			Get
				Return _columnStrPurposeDescriptionAr
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name StrEmployeePurposeId </summary>
		Friend ReadOnly Property StrEmployeePurposeIdColumn() As DataColumn
			Get
				Return _columnStrEmployeePurposeId
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name StrTransactionTypeEn </summary>
		Friend ReadOnly Property StrTransactionTypeEnColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeEn
			End Get
		End Property
		

		''' <summary>Gets the DataColumn with name StrTransactionTypeAr </summary>
		Friend ReadOnly Property StrTransactionTypeArColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeAr
			End Get
		End Property
		
	End Class
End Namespace
