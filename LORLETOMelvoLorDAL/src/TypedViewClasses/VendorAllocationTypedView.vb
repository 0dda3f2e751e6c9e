Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace TypedViewClasses
	''' <summary>Represents a strong typed in-memory cache of data.</summary>
	<Serializable(), DesignerCategory("Code"), System.ComponentModel.ToolboxItem(True), System.ComponentModel.DesignTimeVisible(True)> _
	Public Class VendorAllocationTypedView
		Inherits TypedViewBase(Of VendorAllocationRow)
		Implements ITypedView

#Region "Class Member Declarations"
		Private _columnStrEntityType As DataColumn
		Private _columnDtmTrxDate As DataColumn
		Private _columnStrTrxNo As DataColumn
		Private _columnDecTrxAmount As DataColumn
		Private _columnStrVendorId As DataColumn
		Private _columnBlnPosted As DataColumn
		Private _columnBlnVoid As DataColumn
		Private _columnDecAmountAllocated As DataColumn
		Private _columnBlnAllocated As DataColumn
		Private _columnStrTrxAllocation As DataColumn
		Private _columnStrTransactionTypeEn As DataColumn
		Private _columnStrTransactionTypeAr As DataColumn
		Private _columnAmountDue As DataColumn
		Private _columnAmountPaid As DataColumn
		''' <summary>
		''' Shared, so every instance reads and changes the same hashtable.
		''' </summary>
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable

#End Region

#Region "Class Constants"
		''' <summary>
		''' Twelve matches the stored fields registered in SetupCustomPropertyHashtables. AmountDue
		''' and AmountPaid are local columns and are not counted.
		''' </summary>
		Private Const AmountOfFields As Integer = 12
#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this type is created. </summary>
		Shared Sub New()
			' This runs once per application domain, before the first instance is created or a
			' shared member is used, so the shared property tables exist before anything reads
			' them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' The base receives the table name, and InitClass then creates all fourteen columns
			' and assigns the cached fields directly.
			MyBase.New("VendorAllocation")
			InitClass()
		End Sub

		''' <summary>Constructor to deserialize an instance</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base deserializing constructor restores the columns from the serialized schema.
			' Only the cached column fields are looked up here, because calling InitClass would
			' add columns whose names already exist and raise DuplicateNameException.
			MyBase.New(info, context)
			InitMembers()
		End Sub

		''' <summary>Fills itself with all values read from the persistent storage</summary>
		''' <returns>True if Succeeded, false otherwise</returns>
		Public Overloads Function Fill() As Boolean
			' The zeros mean no limit and no paging: LLBLGen treats a maximum of 0 as all rows and
			' a page number or size of 0 as unpaged. Duplicates are allowed by default.
			Return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with all values read from the persistent storage</summary>
		''' <returns>True if Succeeded, false otherwise</returns>
		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with all values read from the persistent storage</summary>
		''' <returns>True if Succeeded, false otherwise</returns>
		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates as Boolean) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with all values read from the persistent storage</summary>
		''' <returns>True if Succeeded, false otherwise</returns>
		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates as Boolean, ByVal selectFilter As IPredicate) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with all values read from the persistent storage</summary>
		''' <returns>True if Succeeded, false otherwise</returns>
		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with all values read from the persistent storage</summary>
		''' <returns>True if Succeeded, false otherwise</returns>
		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates as Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function

		''' <summary>Fills itself with all values read from the persistent storage</summary>
		''' <returns>True if Succeeded, false otherwise</returns>
		Public Overridable Overloads Function Fill(ByVal maxNumberOfItemsToReturn as Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer ) As Boolean
			' GetFields is overridable and decides which fields the query selects.
			Dim fieldsToFill As IEntityFields = GetFields()
			' Me is passed as the target, so the fetched rows are added to this instance. The
			' result reports whether the fetch succeeded.
			Dim toReturn as Boolean = DAOFactory.CreateTypedListDAO().GetMultiAsDataTable(fieldsToFill, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
			Return toReturn
		End Function

		''' <summary>Shadow overload for typed DataTable Select() method.</summary>
		''' <returns>Typed array</returns>
		Public Shadows Function [Select]() As VendorAllocationRow()
			' This converts the whole array at once and relies on GetRowType. An empty result
			' gives an empty typed array.
			Return CType(MyBase.Select(), VendorAllocationRow())
		End Function

		''' <summary>Shadow overload for typed DataTable Select(string expression ) method.</summary>
		''' <returns>Typed array</returns>
		Public Shadows Function [Select](ByVal filterExpression As String) As VendorAllocationRow()
			Return CType(MyBase.Select(filterExpression), VendorAllocationRow())
		End Function

		''' <summary>Shadow overload for typed DataTable Select( string expression, string sort) method.</summary>
		''' <returns>Typed array</returns>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As VendorAllocationRow()
			Return CType(MyBase.Select(filterExpression, sort), VendorAllocationRow())
		End Function

		''' <summary>Shadow overload for typed DataTable  Select( string expression, string sort, DataViewRowState recordStates) method.</summary>
		''' <returns>Typed array</returns>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As VendorAllocationRow()
			Return CType(MyBase.Select(filterExpression, sort, recordStates), VendorAllocationRow())
		End Function

		''' <summary>Creates a new IEntityFields object which has the same type as the rows in this typed view expect, and will contain all fields
		''' defined for this type.</summary>
		''' <returns>Fresh IEntityFields object of the right type to use with this typed view.</returns>
		Public Overridable Function GetFields() As IEntityFields
			Return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.VendorAllocationTypedView)
		End Function

		''' <summary>Retrieves the number of rows of this typed view in the persistent storage</summary>
		''' <returns>The number of rows in the persistent storage.</returns>
		''' <remarks>Uses no filter and counts all available rows.</remarks>
		Public Overloads Function GetDbCount() As Integer
			Return GetDbCount(True, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the number of rows of this typed view in the persistent storage</summary>
		''' <returns>The number of rows in the persistent storage.</returns>
		''' <remarks>Uses no filter and counts all available rows.</remarks>
		Public Overloads Function GetDbCount(ByVal allowDuplicates as Boolean) As Integer
			Return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the number of rows of this typed view in the persistent storage</summary>
		''' <param name="Filter">An IPredicate instance which will contain the filter(s) to apply to the query</param>
		''' <returns>The number of rows in the persistent storage.</returns>
		Public Overloads Function GetDbCount(ByVal allowDuplicates as Boolean, ByVal Filter As IPredicateExpression) As Integer
			' The filter here is an IPredicateExpression, unlike Fill, which accepts any
			' IPredicate.
			Return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function

		''' <summary>Retrieves the number of rows of this typed view in the persistent storage</summary>
		''' <param name="Filter">An IPredicate instance which will contain the filter(s) to apply to the query</param>
		''' <returns>The number of rows in the persistent storage.</returns>
		Public Overridable Overloads Function GetDbCount(ByVal allowDuplicates as Boolean, ByVal Filter As IPredicateExpression, ByVal groupByClause As GroupByCollection) As Integer
			' The fields come straight from the factory rather than from GetFields. A subclass
			' override of GetFields changes what Fill loads but not what is counted here.
			Dim fieldsToFill As IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.VendorAllocationTypedView)
			' No sort or paging applies to a count. With allowDuplicates False only distinct rows
			' are counted, so the number can be lower than the row count of a fill that allows
			' duplicates.
			Dim toReturn as Integer = DAOFactory.CreateTypedListDAO().GetDbCount(fieldsToFill, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
			Return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>Returns the column object belonging to the TypedView field StrEntityType</summary>
		Friend ReadOnly Property StrEntityTypeColumn() As DataColumn
			Get
				Return _columnStrEntityType
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field DtmTrxDate</summary>
		Friend ReadOnly Property DtmTrxDateColumn() As DataColumn
			Get
				Return _columnDtmTrxDate
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field StrTrxNo</summary>
		Friend ReadOnly Property StrTrxNoColumn() As DataColumn
			Get
				Return _columnStrTrxNo
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field DecTrxAmount</summary>
		Friend ReadOnly Property DecTrxAmountColumn() As DataColumn
			Get
				Return _columnDecTrxAmount
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field StrVendorId</summary>
		Friend ReadOnly Property StrVendorIdColumn() As DataColumn
			Get
				Return _columnStrVendorId
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field BlnPosted</summary>
		Friend ReadOnly Property BlnPostedColumn() As DataColumn
			Get
				Return _columnBlnPosted
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field BlnVoid</summary>
		Friend ReadOnly Property BlnVoidColumn() As DataColumn
			Get
				Return _columnBlnVoid
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field DecAmountAllocated</summary>
		Friend ReadOnly Property DecAmountAllocatedColumn() As DataColumn
			Get
				Return _columnDecAmountAllocated
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field BlnAllocated</summary>
		Friend ReadOnly Property BlnAllocatedColumn() As DataColumn
			Get
				Return _columnBlnAllocated
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field StrTrxAllocation</summary>
		Friend ReadOnly Property StrTrxAllocationColumn() As DataColumn
			Get
				Return _columnStrTrxAllocation
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field StrTransactionTypeEn</summary>
		Friend ReadOnly Property StrTransactionTypeEnColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeEn
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field StrTransactionTypeAr</summary>
		Friend ReadOnly Property StrTransactionTypeArColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeAr
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field AmountDue</summary>
		Friend ReadOnly Property AmountDueColumn() As DataColumn
			Get
				Return _columnAmountDue
			End Get
		End Property

		''' <summary>Returns the column object belonging to the TypedView field AmountPaid</summary>
		Friend ReadOnly Property AmountPaidColumn() As DataColumn
			Get
				Return _columnAmountPaid
			End Get
		End Property

		''' <summary>Returns the amount of rows in this TypedView</summary>
		<Browsable(False)> _
		Public ReadOnly Property Count() As Integer
			Get
				' This counts rows held in memory, including rows marked deleted, not rows in the
				' database. Use GetDbCount for the stored count.
				Return Me.Rows.Count
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of this TypedView. Only available in the generated derived classes.</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of this TypedView and all fields. Only available in the generated derived classes.</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable 
			Get
				' Returns the shared table, not a copy; a change made through one instance is seen
				' by all instances.
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of all the fields of this TypedView. Only available in the generated derived classes.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of all the fields of this TypedView and all its fields. Only available in the generated derived classes.</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable 
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the VendorAllocationRow object on the specified index</summary>
		''' <param name="index">index of the row to return</param>
		Default public ReadOnly Property Item(ByVal index As Integer) As VendorAllocationRow
			Get
				' Rows are always VendorAllocationRow because NewRowFromBuilder creates them, so
				' the cast holds. An index outside 0 to Count - 1 raises IndexOutOfRangeException.
				Return CType(Me.Rows(index), VendorAllocationRow)
			End Get
		End Property

#End Region

#Region "Custom TypedView code"


#End Region

#Region "Included code"

#End Region

#Region "Class Implementation Members"
		''' <summary>Creates a new typed row during the build of the datatable during a Fill session by a dataadapter.</summary>
		''' <param name="rowBuilder">A DataRowBuilder instance to build the row</param>
		''' <returns>the new VendorAllocationRow created</returns>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Every row the fill or NewRow creates comes through here. This is what guarantees the
			' typed row class that Item, Select and the row accessors depend on.
			Return New VendorAllocationRow(rowBuilder)
		End Function

		''' <summary>Initializes the hashtables for the typed view type and typed view field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty hashtable. Hashtable.Add raises ArgumentException on a
			' duplicate key, so each field name may appear only once. AmountDue and AmountPaid
			' have no entry, so looking them up returns Nothing.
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
			_fieldsCustomProperties.Add("StrVendorId", fieldHashtable)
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
			_fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)
		End Sub

		''' <summary>Returns the Type instance for the row type of this TypedView</summary>
		Protected Overrides Function GetRowType() As Type
			' The base DataTable creates the arrays returned by Select with this type, which is
			' why the array casts in the Select overloads succeed. Returning DataRow here would
			' make those casts raise InvalidCastException.
			Return GetType(VendorAllocationRow)
		End Function

		''' <summary>Clones this instance</summary>
		''' <returns>A clone of this instance</returns>
		Public Overrides Function Clone() As DataTable
			Dim toReturn As VendorAllocationTypedView = CType(MyBase.Clone(), VendorAllocationTypedView)
			' The clone's column objects are not the ones cached in this instance. InitMembers
			' rebinds the fields by name; otherwise the clone's row accessors would use columns
			' that do not belong to its table.
			toReturn.InitMembers()
			Return toReturn
		End Function

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' Clone and other base operations call this to make a new table, so copies stay
			' VendorAllocationTypedView and keep building typed rows.
			Return New VendorAllocationTypedView()
		End Function


		''' <summary>Looks up the generated columns and stores these in member variables</summary>
		Private Sub InitMembers()
			Me._columnStrEntityType = MyBase.Columns("StrEntityType")
			Me._columnDtmTrxDate = MyBase.Columns("DtmTrxDate")
			Me._columnStrTrxNo = MyBase.Columns("StrTrxNo")
			Me._columnDecTrxAmount = MyBase.Columns("DecTrxAmount")
			Me._columnStrVendorId = MyBase.Columns("StrVendorId")
			Me._columnBlnPosted = MyBase.Columns("BlnPosted")
			Me._columnBlnVoid = MyBase.Columns("BlnVoid")
			Me._columnDecAmountAllocated = MyBase.Columns("DecAmountAllocated")
			Me._columnBlnAllocated = MyBase.Columns("BlnAllocated")
			Me._columnStrTrxAllocation = MyBase.Columns("StrTrxAllocation")
			Me._columnStrTransactionTypeEn = MyBase.Columns("StrTransactionTypeEn")
			Me._columnStrTransactionTypeAr = MyBase.Columns("StrTransactionTypeAr")
			Me._columnAmountDue = MyBase.Columns("AmountDue")
			Me._columnAmountPaid = MyBase.Columns("AmountPaid")
		
		End Sub

		''' <summary>Initializes the columns and the expressions for the columns of this typed view during construction</summary>
		Protected Overrides Sub InitClass()
			' This must match the name passed to the base constructor.
			Me.TableName = "VendorAllocation"
			' InitMembers finds columns by these names after deserialization and cloning, so
			' renaming a column must be done in both places.
			Me._columnStrEntityType = New DataColumn("StrEntityType", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnStrEntityType.ReadOnly = True
			Me._columnStrEntityType.Caption = "StrEntityType"
			MyBase.Columns.Add(_columnStrEntityType)
			Me._columnDtmTrxDate = New DataColumn("DtmTrxDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			Me._columnDtmTrxDate.ReadOnly = True
			Me._columnDtmTrxDate.Caption = "DtmTrxDate"
			MyBase.Columns.Add(_columnDtmTrxDate)
			Me._columnStrTrxNo = New DataColumn("StrTrxNo", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnStrTrxNo.ReadOnly = True
			Me._columnStrTrxNo.Caption = "StrTrxNo"
			MyBase.Columns.Add(_columnStrTrxNo)
			' Stored as Double, while AmountDue and AmountPaid are Decimal. Arithmetic between
			' them in calling code converts between binary and decimal types.
			Me._columnDecTrxAmount = New DataColumn("DecTrxAmount", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			Me._columnDecTrxAmount.ReadOnly = True
			Me._columnDecTrxAmount.Caption = "DecTrxAmount"
			MyBase.Columns.Add(_columnDecTrxAmount)
			Me._columnStrVendorId = New DataColumn("StrVendorId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnStrVendorId.ReadOnly = True
			Me._columnStrVendorId.Caption = "StrVendorId"
			MyBase.Columns.Add(_columnStrVendorId)
			' Held as Int32, unlike BlnAllocated which is Boolean, so callers compare it against
			' integers.
			Me._columnBlnPosted = New DataColumn("BlnPosted", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			Me._columnBlnPosted.ReadOnly = True
			Me._columnBlnPosted.Caption = "BlnPosted"
			MyBase.Columns.Add(_columnBlnPosted)
			Me._columnBlnVoid = New DataColumn("BlnVoid", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			Me._columnBlnVoid.ReadOnly = True
			Me._columnBlnVoid.Caption = "BlnVoid"
			MyBase.Columns.Add(_columnBlnVoid)
			Me._columnDecAmountAllocated = New DataColumn("DecAmountAllocated", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			Me._columnDecAmountAllocated.ReadOnly = True
			Me._columnDecAmountAllocated.Caption = "DecAmountAllocated"
			MyBase.Columns.Add(_columnDecAmountAllocated)
			Me._columnBlnAllocated = New DataColumn("BlnAllocated", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			Me._columnBlnAllocated.ReadOnly = True
			Me._columnBlnAllocated.Caption = "BlnAllocated"
			MyBase.Columns.Add(_columnBlnAllocated)
			Me._columnStrTrxAllocation = New DataColumn("StrTrxAllocation", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnStrTrxAllocation.ReadOnly = True
			Me._columnStrTrxAllocation.Caption = "StrTrxAllocation"
			MyBase.Columns.Add(_columnStrTrxAllocation)
			Me._columnStrTransactionTypeEn = New DataColumn("StrTransactionTypeEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnStrTransactionTypeEn.ReadOnly = True
			Me._columnStrTransactionTypeEn.Caption = "StrTransactionTypeEn"
			MyBase.Columns.Add(_columnStrTransactionTypeEn)
			Me._columnStrTransactionTypeAr = New DataColumn("StrTransactionTypeAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			Me._columnStrTransactionTypeAr.ReadOnly = True
			Me._columnStrTransactionTypeAr.Caption = "StrTransactionTypeAr"
			MyBase.Columns.Add(_columnStrTransactionTypeAr)
			' AmountDue is computed by the table from the two stored amounts and is never read
			' from the database. For example, DecTrxAmount 1500.75 and DecAmountAllocated 500.25
			' give AmountDue 1000.5. Both sources are Double, so their Double difference is
			' converted into this Decimal column. When either source is null the result is null,
			' and the AmountDue property then returns the type's default value. An expression
			' column cannot be assigned, so the AmountDue setter cannot change it.
			Me._columnAmountDue = New DataColumn("AmountDue", GetType(System.Decimal), "DecTrxAmount - DecAmountAllocated", System.Data.MappingType.Element)
			Me._columnAmountDue.ReadOnly = True
			Me._columnAmountDue.Caption = "AmountDue"
			MyBase.Columns.Add(_columnAmountDue)
			' AmountPaid has no expression, so after a fill it holds null until the user or
			' calling code sets it. It does not feed AmountDue, which depends only on DecTrxAmount
			' and DecAmountAllocated, so entering a payment leaves AmountDue unchanged in this
			' table.
			Me._columnAmountPaid = New DataColumn("AmountPaid", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			' This is the only writable column; every other column is ReadOnly. ADO.NET raises
			' ReadOnlyException when a read-only column is assigned on a row that already belongs
			' to the table, so those generated setters only work on rows not yet added.
			Me._columnAmountPaid.ReadOnly = False
			Me._columnAmountPaid.Caption = "AmountPaid"
			MyBase.Columns.Add(_columnAmountPaid)
	

			' This is called after all fourteen columns exist, so the hook sees the full schema.
			Me.OnInitialized()
		End Sub

#End Region

	End Class
	
	''' <summary>Represents strongly named DataRow class.</summary>
	Public Class VendorAllocationRow
		Inherits DataRow

		''' <summary>
		''' Cached once in the constructor; every accessor uses it to reach the typed column
		''' objects.
		''' </summary>
		Private _parent As VendorAllocationTypedView

#Region "Class Property Declarations"
		''' <summary>Gets or sets the value of the  StrEntityType  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property StrEntityType() As System.String
			Get
				' The null check comes first because converting DBNull with CType raises
				' InvalidCastException. Through this property a null reads the same as the default
				' value; use IsStrEntityTypeNull to tell them apart.
				If Me.IsStrEntityTypeNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrEntityTypeColumn), System.String)
				End If
			End Get
			Set(ByVal Value As System.String)
				Me(_parent.StrEntityTypeColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  StrEntityType  field in this row is set to null, false otherwise</summary>
		Public Function IsStrEntityTypeNull() As Boolean
			Return Me.IsNull(_parent.StrEntityTypeColumn)
		End Function

		''' <summary>Sets the  StrEntityType  field in this row of type System.String to null . is not set. </summary>
		Public Sub SetStrEntityTypeNull()
			' On a read-only column this assignment raises ReadOnlyException once the row is in
			' the table.
			Me(_parent.StrEntityTypeColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  DtmTrxDate  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property DtmTrxDate() As System.DateTime
			Get
				If Me.IsDtmTrxDateNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
				Else
					Return CType(Me(_parent.DtmTrxDateColumn), System.DateTime)
				End If
			End Get
			Set(ByVal Value As System.DateTime)
				Me(_parent.DtmTrxDateColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  DtmTrxDate  field in this row is set to null, false otherwise</summary>
		Public Function IsDtmTrxDateNull() As Boolean
			Return Me.IsNull(_parent.DtmTrxDateColumn)
		End Function

		''' <summary>Sets the  DtmTrxDate  field in this row of type System.DateTime to null . is not set. </summary>
		Public Sub SetDtmTrxDateNull()
			Me(_parent.DtmTrxDateColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  StrTrxNo  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property StrTrxNo() As System.String
			Get
				If Me.IsStrTrxNoNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrTrxNoColumn), System.String)
				End If
			End Get
			Set(ByVal Value As System.String)
				Me(_parent.StrTrxNoColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  StrTrxNo  field in this row is set to null, false otherwise</summary>
		Public Function IsStrTrxNoNull() As Boolean
			Return Me.IsNull(_parent.StrTrxNoColumn)
		End Function

		''' <summary>Sets the  StrTrxNo  field in this row of type System.String to null . is not set. </summary>
		Public Sub SetStrTrxNoNull()
			Me(_parent.StrTrxNoColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  DecTrxAmount  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property DecTrxAmount() As System.Double
			Get
				If Me.IsDecTrxAmountNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				Else
					Return CType(Me(_parent.DecTrxAmountColumn), System.Double)
				End If
			End Get
			Set(ByVal Value As System.Double)
				Me(_parent.DecTrxAmountColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  DecTrxAmount  field in this row is set to null, false otherwise</summary>
		Public Function IsDecTrxAmountNull() As Boolean
			Return Me.IsNull(_parent.DecTrxAmountColumn)
		End Function

		''' <summary>Sets the  DecTrxAmount  field in this row of type System.Double to null . is not set. </summary>
		Public Sub SetDecTrxAmountNull()
			Me(_parent.DecTrxAmountColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  StrVendorId  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property StrVendorId() As System.String
			Get
				If Me.IsStrVendorIdNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrVendorIdColumn), System.String)
				End If
			End Get
			Set(ByVal Value As System.String)
				Me(_parent.StrVendorIdColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  StrVendorId  field in this row is set to null, false otherwise</summary>
		Public Function IsStrVendorIdNull() As Boolean
			Return Me.IsNull(_parent.StrVendorIdColumn)
		End Function

		''' <summary>Sets the  StrVendorId  field in this row of type System.String to null . is not set. </summary>
		Public Sub SetStrVendorIdNull()
			Me(_parent.StrVendorIdColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  BlnPosted  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property BlnPosted() As System.Int32
			Get
				If Me.IsBlnPostedNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Int32)), System.Int32)
				Else
					Return CType(Me(_parent.BlnPostedColumn), System.Int32)
				End If
			End Get
			Set(ByVal Value As System.Int32)
				Me(_parent.BlnPostedColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  BlnPosted  field in this row is set to null, false otherwise</summary>
		Public Function IsBlnPostedNull() As Boolean
			Return Me.IsNull(_parent.BlnPostedColumn)
		End Function

		''' <summary>Sets the  BlnPosted  field in this row of type System.Int32 to null . is not set. </summary>
		Public Sub SetBlnPostedNull()
			Me(_parent.BlnPostedColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  BlnVoid  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property BlnVoid() As System.Int32
			Get
				If Me.IsBlnVoidNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Int32)), System.Int32)
				Else
					Return CType(Me(_parent.BlnVoidColumn), System.Int32)
				End If
			End Get
			Set(ByVal Value As System.Int32)
				Me(_parent.BlnVoidColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  BlnVoid  field in this row is set to null, false otherwise</summary>
		Public Function IsBlnVoidNull() As Boolean
			Return Me.IsNull(_parent.BlnVoidColumn)
		End Function

		''' <summary>Sets the  BlnVoid  field in this row of type System.Int32 to null . is not set. </summary>
		Public Sub SetBlnVoidNull()
			Me(_parent.BlnVoidColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  DecAmountAllocated  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property DecAmountAllocated() As System.Double
			Get
				If Me.IsDecAmountAllocatedNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				Else
					Return CType(Me(_parent.DecAmountAllocatedColumn), System.Double)
				End If
			End Get
			Set(ByVal Value As System.Double)
				Me(_parent.DecAmountAllocatedColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  DecAmountAllocated  field in this row is set to null, false otherwise</summary>
		Public Function IsDecAmountAllocatedNull() As Boolean
			Return Me.IsNull(_parent.DecAmountAllocatedColumn)
		End Function

		''' <summary>Sets the  DecAmountAllocated  field in this row of type System.Double to null . is not set. </summary>
		Public Sub SetDecAmountAllocatedNull()
			Me(_parent.DecAmountAllocatedColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  BlnAllocated  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property BlnAllocated() As System.Boolean
			Get
				If Me.IsBlnAllocatedNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), System.Boolean)
				Else
					Return CType(Me(_parent.BlnAllocatedColumn), System.Boolean)
				End If
			End Get
			Set(ByVal Value As System.Boolean)
				Me(_parent.BlnAllocatedColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  BlnAllocated  field in this row is set to null, false otherwise</summary>
		Public Function IsBlnAllocatedNull() As Boolean
			Return Me.IsNull(_parent.BlnAllocatedColumn)
		End Function

		''' <summary>Sets the  BlnAllocated  field in this row of type System.Boolean to null . is not set. </summary>
		Public Sub SetBlnAllocatedNull()
			Me(_parent.BlnAllocatedColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  StrTrxAllocation  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property StrTrxAllocation() As System.String
			Get
				If Me.IsStrTrxAllocationNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrTrxAllocationColumn), System.String)
				End If
			End Get
			Set(ByVal Value As System.String)
				Me(_parent.StrTrxAllocationColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  StrTrxAllocation  field in this row is set to null, false otherwise</summary>
		Public Function IsStrTrxAllocationNull() As Boolean
			Return Me.IsNull(_parent.StrTrxAllocationColumn)
		End Function

		''' <summary>Sets the  StrTrxAllocation  field in this row of type System.String to null . is not set. </summary>
		Public Sub SetStrTrxAllocationNull()
			Me(_parent.StrTrxAllocationColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  StrTransactionTypeEn  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property StrTransactionTypeEn() As System.String
			Get
				If Me.IsStrTransactionTypeEnNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrTransactionTypeEnColumn), System.String)
				End If
			End Get
			Set(ByVal Value As System.String)
				Me(_parent.StrTransactionTypeEnColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  StrTransactionTypeEn  field in this row is set to null, false otherwise</summary>
		Public Function IsStrTransactionTypeEnNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeEnColumn)
		End Function

		''' <summary>Sets the  StrTransactionTypeEn  field in this row of type System.String to null . is not set. </summary>
		Public Sub SetStrTransactionTypeEnNull()
			Me(_parent.StrTransactionTypeEnColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  StrTransactionTypeAr  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property StrTransactionTypeAr() As System.String
			Get
				If Me.IsStrTransactionTypeArNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrTransactionTypeArColumn), System.String)
				End If
			End Get
			Set(ByVal Value As System.String)
				Me(_parent.StrTransactionTypeArColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  StrTransactionTypeAr  field in this row is set to null, false otherwise</summary>
		Public Function IsStrTransactionTypeArNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeArColumn)
		End Function

		''' <summary>Sets the  StrTransactionTypeAr  field in this row of type System.String to null . is not set. </summary>
		Public Sub SetStrTransactionTypeArNull()
			Me(_parent.StrTransactionTypeArColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  AmountDue  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property AmountDue() As System.Decimal
			Get
				' This is null whenever DecTrxAmount or DecAmountAllocated is null, since the
				' expression then yields null.
				If Me.IsAmountDueNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(_parent.AmountDueColumn), System.Decimal)
				End If
			End Get
			Set(ByVal Value As System.Decimal)
				Me(_parent.AmountDueColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  AmountDue  field in this row is set to null, false otherwise</summary>
		Public Function IsAmountDueNull() As Boolean
			Return Me.IsNull(_parent.AmountDueColumn)
		End Function

		''' <summary>Sets the  AmountDue  field in this row of type System.Decimal to null . is not set. </summary>
		Public Sub SetAmountDueNull()
			Me(_parent.AmountDueColumn) = System.Convert.DBNull
		End Sub

		''' <summary>Gets or sets the value of the  AmountPaid  field in this row; if not set will return the type's default value. </summary>
		Public Overloads Property AmountPaid() As System.Decimal
			Get
				' After a fill this is null until set, so the property returns the default value.
				' Check IsAmountPaidNull to tell an unentered payment from an entered value equal
				' to the default.
				If Me.IsAmountPaidNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), System.Decimal)
				Else
					Return CType(Me(_parent.AmountPaidColumn), System.Decimal)
				End If
			End Get
			Set(ByVal Value As System.Decimal)
				' No range check is made; any Decimal, including a negative amount or one above
				' AmountDue, is stored as given.
				Me(_parent.AmountPaidColumn) = Value
			End Set
		End Property

		''' <summary>Returns true if the  AmountPaid  field in this row is set to null, false otherwise</summary>
		Public Function IsAmountPaidNull() As Boolean
			Return Me.IsNull(_parent.AmountPaidColumn)
		End Function

		''' <summary>Sets the  AmountPaid  field in this row of type System.Decimal to null . is not set. </summary>
		Public Sub SetAmountPaidNull()
			' Returns an entered payment to the unentered state a fill leaves.
			Me(_parent.AmountPaidColumn) = System.Convert.DBNull
		End Sub
#End Region


#Region "Custom Typed View Row Code"

#End Region

#Region "Class Implementation Members"

		''' <summary>CTor</summary>
		''' <param name="rowBuilder">DataRowBuilder instance for the DataRow class</param>
		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' The row builder has already set Me.Table. The cast holds because only this table's
			' NewRowFromBuilder creates these rows.
			_parent = CType(Me.Table, VendorAllocationTypedView)
		End Sub

#End Region

	End Class
	
End Namespace
