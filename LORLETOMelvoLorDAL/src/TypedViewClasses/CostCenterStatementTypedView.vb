Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.TypedViewClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.ElementCreatorClasses


Namespace TypedViewClasses
	''' <summary>Typed datatable for the view 'CostCenterStatement'<br/><br/></summary>
	<Serializable(), System.ComponentModel.DesignerCategory("Code"), ToolboxItem(True), DesignTimeVisible(True)> _
	Public  Class CostCenterStatementTypedView
		Inherits TypedViewBase(Of CostCenterStatementRow)
		Implements ITypedView
	
		''' <summary>
		''' Cached column references used by the row accessors. They must always point into this
		''' instance's own Columns, which is why InitMembers re-reads them after cloning or
		''' deserialization.
		''' </summary>
		Private _columnStrEntityType As DataColumn
		Private _columnDtmDate As DataColumn
		Private _columnStrTransactionId As DataColumn
		Private _columnIntTransactionLineNo As DataColumn
		Private _columnStrCostCenterId As DataColumn
		Private _columnStrAccountId As DataColumn
		Private _columnStrDescriptionEn As DataColumn
		Private _columnStrDescriptionAr As DataColumn
		Private _columnDecAmount As DataColumn
		Private _columnIntAmountType As DataColumn
		Private _columnBlnVoid As DataColumn
		Private _columnBlnPosted As DataColumn
		Private _columnStrTransactionTypeEn As DataColumn
		Private _columnStrTransactionTypeAr As DataColumn
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
		''' <summary>
		''' Equals the fourteen columns added in InitClass and the fourteen keys added to the fields
		''' hashtable; keep all three in step.
		''' </summary>
		Private Const AmountOfFields As Integer = 14
		
		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this class or derived classes is constructed. </summary>
		Shared Sub New()
			' Runs once per type, before any instance exists, so both hashtables are shared by
			' every instance.
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("CostCenterStatement")
			' The base constructor runs first with the table name. InitClass then adds the
			' columns, so the column fields are only valid once this line has run.
			InitClass()
		End Sub
		
		''' <summary> CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
			' The deserialized schema already holds the columns, so only the fields are rebound.
			' Calling InitClass here would add columns with names already present and throw
			' DuplicateNameException.
			InitMembers()
		End Sub
		
		''' <summary> Fills itself with all found rows of the view 'CostCenterStatement' </summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function Fill() As Boolean
			' Uses a zero row limit and zero paging, allows duplicates, and passes no filter,
			' grouping or transaction. The summary treats this as all rows.
			Return Fill(0, Nothing, True, Nothing, Nothing, Nothing,0,0)
		End Function

		''' <summary> Fills itself with all found rows of the view 'CostCenterStatement' </summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing,0,0)
		End Function

		''' <summary> Fills itself with all found rows of the view 'CostCenterStatement' </summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing,0,0)
		End Function

		''' <summary> Fills itself with all found rows of the view 'CostCenterStatement' </summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing,0,0)
		End Function

		''' <summary> Fills itself with all found rows of the view 'CostCenterStatement' </summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing,0,0)
		End Function

		''' <summary> Fills itself with all found rows of the view 'CostCenterStatement' </summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause,0,0)
		End Function

		''' <summary> Fills itself with all found rows of the view 'CostCenterStatement' </summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Goes through the overridable GetFields, so a derived class can change the selected
			' fields for every Fill overload.
			Dim fields As IEntityFields = GetFields()
			Dim tlDao As TypedListDAO = DAOFactory.CreateTypedListDAO()
			' Rows are loaded into this table itself, and the DAO's success flag is returned
			' unchanged. The relations argument is always Nothing here.
			Return tlDao.GetMultiAsDataTable(fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		End Function
		
		''' <summary> Typed implementation of the Select method, returning the matching rows as CostCenterStatementRow objects.</summary>
		''' <returns>Array of CostCenterStatementRow objects</returns>
		Public Overloads Function [Select]() As CostCenterStatementRow()
			' The array cast works only because GetRowType reports CostCenterStatementRow, which
			' makes the base Select allocate an array of that element type. If the override is
			' removed, all four Select overloads throw InvalidCastException.
			Return DirectCast(MyBase.Select(), CostCenterStatementRow())
		End Function
		
		''' <summary> Typed implementation of the Select method, returning the matching rows as CostCenterStatementRow objects.</summary>
		''' <returns>Array of CostCenterStatementRow objects</returns>
		Public Overloads Function [Select](ByVal filterExpression As String) As CostCenterStatementRow()
			Return DirectCast(MyBase.Select(filterExpression), CostCenterStatementRow())
		End Function
		
		''' <summary> Typed implementation of the Select method, returning the matching rows as CostCenterStatementRow objects.</summary>
		''' <returns>Array of CostCenterStatementRow objects</returns>
		Public Overloads Function [Select](ByVal filterExpression As String, ByVal sort As String) As CostCenterStatementRow()
			Return DirectCast(MyBase.Select(filterExpression, sort), CostCenterStatementRow())
		End Function
		
		''' <summary> Typed implementation of the Select method, returning the matching rows as CostCenterStatementRow objects.</summary>
		''' <returns>Array of CostCenterStatementRow objects</returns>
		Public Overloads Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As CostCenterStatementRow()
			Return DirectCast(MyBase.Select(filterExpression, sort, recordStates), CostCenterStatementRow())
		End Function
	
		''' <summary> Returns the fields currently in use by a Fill method from a derived class. </summary>
		''' <returns>IEntityFields object with the fields currently in use.</returns>
		Public Overridable Overloads Function GetFields() As IEntityFields
			Return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.CostCenterStatementTypedView)
		End Function
		
		''' <summary>
		''' Gets the amount of rows in the database for this typed view, not skipping duplicates
		''' </summary>
		''' <returns>Amount of rows in db</returns>
		Public Overloads Function GetDbCount() As Integer
			' Counts with duplicates allowed and with no filter or grouping.
			Return GetDbCount(True, Nothing, Nothing)
		End Function

		''' <summary>
		''' Gets the amount of rows in the database for this typed view, skipping duplicates or not
		''' </summary>
		''' <param name="allowDuplicates">When false, it will omit rows which are duplicates</param>
		''' <returns>Amount of rows in db</returns>
		Public Overloads Function GetDbCount(allowDuplicates As Boolean) As Integer
			Return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		''' <summary>
		''' Gets the amount of rows in the database for this typed view, based on the filter supplied
		''' </summary>
		''' <param name="allowDuplicates">When false, it will omit rows which are duplicates</param>
		''' <param name="Filter">Filter to apply to the view</param>
		''' <returns>Amount of rows in db</returns>
		Public Overloads Function GetDbCount(allowDuplicates As Boolean, Filter As IPredicateExpression) As Integer
			Return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function

		''' <summary>
		''' Gets the amount of rows in the database for this typed view, based on the filter supplied
		''' </summary>
		''' <param name="allowDuplicates">When false, it will omit rows which are duplicates</param>
		''' <param name="Filter">Filter to apply to the view</param>
		''' <param name="groupByClause">Group by clause to apply</param>
		''' <returns>Amount of rows in db</returns>
		Public Overridable Overloads Function GetDbCount(allowDuplicates As Boolean, Filter As IPredicateExpression, groupByClause As GroupByCollection) As Integer
			' Builds the field set directly instead of calling GetFields, so a derived class that
			' overrides GetFields still counts over the view's full field set.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.CostCenterStatementTypedView)
			Dim dao As TypedListDAO = DAOFactory.CreateTypedListDAO()
			' Issues a query against the database. Unlike Count, it ignores whatever rows are
			' currently loaded.
			Return dao.GetDbCount(fields, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function
		
		''' <summary> Creates a new typed datarow of the requested type</summary>
		''' <param name="rowBuilder">Row builder object to use when building the row</param>
		''' <returns>New CostCenterStatementRow</returns>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Every row added to this table becomes a CostCenterStatementRow, and the DirectCast
			' in Item depends on it.
			Return New CostCenterStatementRow(rowBuilder)
		End Function
	
		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClass()
			' Column names set here must match the names looked up in InitMembers and the keys in
			' SetupCustomPropertyHashtables. A mismatch leaves a column field as Nothing after a
			' clone.
			TableName = "CostCenterStatement"
			_columnStrEntityType = New DataColumn("StrEntityType", GetType(System.String), Nothing, System.Data.MappingType.Element)
			' All columns are ReadOnly. Loading by Fill still sets them, but changing a value on a
			' row already in the table throws ReadOnlyException.
			_columnStrEntityType.ReadOnly = true
			_columnStrEntityType.Caption = "StrEntityType"
			Columns.Add(_columnStrEntityType)
			_columnDtmDate = New DataColumn("DtmDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			_columnDtmDate.ReadOnly = true
			_columnDtmDate.Caption = "DtmDate"
			Columns.Add(_columnDtmDate)
			_columnStrTransactionId = New DataColumn("StrTransactionId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionId.ReadOnly = true
			_columnStrTransactionId.Caption = "StrTransactionId"
			Columns.Add(_columnStrTransactionId)
			_columnIntTransactionLineNo = New DataColumn("IntTransactionLineNo", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			_columnIntTransactionLineNo.ReadOnly = true
			_columnIntTransactionLineNo.Caption = "IntTransactionLineNo"
			Columns.Add(_columnIntTransactionLineNo)
			_columnStrCostCenterId = New DataColumn("StrCostCenterId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCostCenterId.ReadOnly = true
			_columnStrCostCenterId.Caption = "StrCostCenterId"
			Columns.Add(_columnStrCostCenterId)
			_columnStrAccountId = New DataColumn("StrAccountId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrAccountId.ReadOnly = true
			_columnStrAccountId.Caption = "StrAccountId"
			Columns.Add(_columnStrAccountId)
			_columnStrDescriptionEn = New DataColumn("StrDescriptionEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrDescriptionEn.ReadOnly = true
			_columnStrDescriptionEn.Caption = "StrDescriptionEn"
			Columns.Add(_columnStrDescriptionEn)
			_columnStrDescriptionAr = New DataColumn("StrDescriptionAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrDescriptionAr.ReadOnly = true
			_columnStrDescriptionAr.Caption = "StrDescriptionAr"
			Columns.Add(_columnStrDescriptionAr)
			_columnDecAmount = New DataColumn("DecAmount", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecAmount.ReadOnly = true
			_columnDecAmount.Caption = "DecAmount"
			Columns.Add(_columnDecAmount)
			' Byte type, so amount type values are limited to 0 to 255.
			_columnIntAmountType = New DataColumn("IntAmountType", GetType(System.Byte), Nothing, System.Data.MappingType.Element)
			_columnIntAmountType.ReadOnly = true
			_columnIntAmountType.Caption = "IntAmountType"
			Columns.Add(_columnIntAmountType)
			_columnBlnVoid = New DataColumn("BlnVoid", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			_columnBlnVoid.ReadOnly = true
			_columnBlnVoid.Caption = "BlnVoid"
			Columns.Add(_columnBlnVoid)
			_columnBlnPosted = New DataColumn("BlnPosted", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			_columnBlnPosted.ReadOnly = true
			_columnBlnPosted.Caption = "BlnPosted"
			Columns.Add(_columnBlnPosted)
			_columnStrTransactionTypeEn = New DataColumn("StrTransactionTypeEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeEn.ReadOnly = true
			_columnStrTransactionTypeEn.Caption = "StrTransactionTypeEn"
			Columns.Add(_columnStrTransactionTypeEn)
			_columnStrTransactionTypeAr = New DataColumn("StrTransactionTypeAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeAr.ReadOnly = true
			_columnStrTransactionTypeAr.Caption = "StrTransactionTypeAr"
			Columns.Add(_columnStrTransactionTypeAr)
			' Called only after all fourteen columns exist.
			OnInitialized()
		End Sub


		''' <summary> Initializes the members, after a clone action.</summary>
		Private Sub InitMembers()
			' Columns(name) returns Nothing for an unknown name, so a renamed column here silently
			' leaves its field unset rather than failing.
			_columnStrEntityType = Columns("StrEntityType")
			_columnDtmDate = Columns("DtmDate")
			_columnStrTransactionId = Columns("StrTransactionId")
			_columnIntTransactionLineNo = Columns("IntTransactionLineNo")
			_columnStrCostCenterId = Columns("StrCostCenterId")
			_columnStrAccountId = Columns("StrAccountId")
			_columnStrDescriptionEn = Columns("StrDescriptionEn")
			_columnStrDescriptionAr = Columns("StrDescriptionAr")
			_columnDecAmount = Columns("DecAmount")
			_columnIntAmountType = Columns("IntAmountType")
			_columnBlnVoid = Columns("BlnVoid")
			_columnBlnPosted = Columns("BlnPosted")
			_columnStrTransactionTypeEn = Columns("StrTransactionTypeEn")
			_columnStrTransactionTypeAr = Columns("StrTransactionTypeAr")

		End Sub
	
		''' <summary> Sets up the custom property hashtables. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			' A fresh Hashtable is created before each Add, so no two fields share the same
			' property table.
			Dim fieldHashtable As Hashtable = Nothing
			fieldHashtable = New Hashtable()
			' Hashtable.Add throws on a repeated key. Listing a field twice would fail inside the
			' shared constructor and make the type unusable.
			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("IntTransactionLineNo", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrCostCenterId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("IntAmountType", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)

		End Sub
		
		''' <summary> Returns the datarowtype of this table, being the strong type of the datarow of this table</summary>
		''' <returns>Type of datarow of this table</returns>
		Protected Overrides Function GetRowType() As System.Type
			' The base DataTable uses this type to allocate the arrays returned by Select.
			Return GetType(CostCenterStatementRow)
		End Function
		

		''' <summary> Creates a copy of this datatable with the same structure.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Public Overrides Function Clone() As DataTable
			' The base clone obtains its instance through CreateInstance and copies the schema
			' into it, so the cast holds.
			Dim cloneToReturn As CostCenterStatementTypedView = DirectCast(MyBase.Clone, CostCenterStatementTypedView)
			' Re-reads the column fields from the clone's own Columns. The row accessors on the
			' clone then index columns that belong to the clone.
			cloneToReturn.InitMembers()
			Return cloneToReturn
		End Function

		''' <summary> Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of this datatable.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' Must return this type; the base clone and the cast in Clone depend on it.
			Return New CostCenterStatementTypedView()
		End Function


		''' <summary>Returns the amount of rows in this table.</summary>
		''' <returns>Amount of visible rows.</returns>
		Public ReadOnly Property Count() As Integer
			Get
				' Counts every entry in Rows, including rows marked Deleted but not yet accepted.
				' It does not query the database.
				Return Rows.Count
			End Get
		End Property

		''' <summary> Property which forces overload resolution with .NET languages when accessing the custom properties collection.</summary>
		''' <remarks>All generated entity objects have an extra namespace in the object model to avoid collisions with property names in the PropertiesClass,
		'''  so this property can't be defined in a base class. To avoid that this property has to be manually added in all generated entity / self servicing classes,
		''' it's placed in this generated class, which is inherited by the entity and self servicing framework classes, forcing overload resolution.</remarks>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				' One instance is shared by all tables of this type, and
				' SetupCustomPropertyHashtables adds no entries to it.
				Return _customProperties
			End Get
		End Property


		''' <summary> Property which provides direct access to the CustomProperties hashtable of this type. Used by the databinding to determine if a property is a custom property which should not be considered for databinding.</summary>
		<Browsable(false)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				Return CustomProperties
			End Get
		End Property


		''' <summary> Property which enables referring to field information from the code generator by enum value. Usage: FieldsCustomProperties(int)("PropertyName").</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				' Keyed by column name; each value is its own empty Hashtable. For example,
				' FieldsCustomProperties("DecAmount") returns an empty Hashtable, and an unknown
				' name returns Nothing.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary> Property which forces overload resolution with .NET languages when accessing the fields custom properties collection.</summary>
		''' <remarks>All generated entity objects have an extra namespace in the object model to avoid collisions with property names in the PropertiesClass,
		'''  so this property can't be defined in a base class. To avoid that this property has to be manually added in all generated entity / self servicing classes,
		''' it's placed in this generated class, which is inherited by the entity and self servicing framework classes, forcing overload resolution.</remarks>
		<Browsable(false)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				Return FieldsCustomProperties
			End Get
		End Property
		
		''' <summary> Returns a row of this table based on its index.</summary>
		''' <remarks> To access rows of this table which aren't deleted.</remarks>
		''' <returns>CostCenterStatementRow object</returns>
		Public Default ReadOnly Property Item(ByVal index As Integer) As CostCenterStatementRow
			Get
				' An index outside 0 to Rows.Count - 1 throws IndexOutOfRangeException.
				Return DirectCast(Me.Rows(index), CostCenterStatementRow)
			End Get
		End Property

	#Region "Class Property Declarations"

		''' <summary>
		''' Friend so the row class can resolve its columns. These return Nothing until InitClass or
		''' InitMembers has run.
		''' </summary>
		Friend ReadOnly Property StrEntityTypeColumn As DataColumn
			Get
				Return _columnStrEntityType
			End Get
		End Property
		Friend ReadOnly Property DtmDateColumn As DataColumn
			Get
				Return _columnDtmDate
			End Get
		End Property
		Friend ReadOnly Property StrTransactionIdColumn As DataColumn
			Get
				Return _columnStrTransactionId
			End Get
		End Property
		Friend ReadOnly Property IntTransactionLineNoColumn As DataColumn
			Get
				Return _columnIntTransactionLineNo
			End Get
		End Property
		Friend ReadOnly Property StrCostCenterIdColumn As DataColumn
			Get
				Return _columnStrCostCenterId
			End Get
		End Property
		Friend ReadOnly Property StrAccountIdColumn As DataColumn
			Get
				Return _columnStrAccountId
			End Get
		End Property
		Friend ReadOnly Property StrDescriptionEnColumn As DataColumn
			Get
				Return _columnStrDescriptionEn
			End Get
		End Property
		Friend ReadOnly Property StrDescriptionArColumn As DataColumn
			Get
				Return _columnStrDescriptionAr
			End Get
		End Property
		Friend ReadOnly Property DecAmountColumn As DataColumn
			Get
				Return _columnDecAmount
			End Get
		End Property
		Friend ReadOnly Property IntAmountTypeColumn As DataColumn
			Get
				Return _columnIntAmountType
			End Get
		End Property
		Friend ReadOnly Property BlnVoidColumn As DataColumn
			Get
				Return _columnBlnVoid
			End Get
		End Property
		Friend ReadOnly Property BlnPostedColumn As DataColumn
			Get
				Return _columnBlnPosted
			End Get
		End Property
		Friend ReadOnly Property StrTransactionTypeEnColumn As DataColumn
			Get
				Return _columnStrTransactionTypeEn
			End Get
		End Property
		Friend ReadOnly Property StrTransactionTypeArColumn As DataColumn
			Get
				Return _columnStrTransactionTypeAr
			End Get
		End Property


	#End Region
	

	End Class

End Namespace
