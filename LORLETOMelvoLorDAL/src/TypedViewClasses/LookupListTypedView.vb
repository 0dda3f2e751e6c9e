Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace TypedViewClasses
	''' <summary>TypedView class which represents the TypedView for the Entity.</summary>
	<Serializable(), _
	 DesignTimeVisible(True), _
	 ToolboxItem(True), _
	 DesignerCategory("Code")> _
	Public Class LookupListTypedView
		Inherits TypedViewBase(Of LookupListRow)
		Implements ITypedView

		#Region "Class Member Declarations"
		Private _columnStrEntityType As DataColumn
		Private _columnStrEntityId As DataColumn
		Private _columnStrCompanyNameEn As DataColumn
		Private _columnStrCompanyNameAr As DataColumn
		Private _columnStrAccountId As DataColumn
		Private _columnAccountDescriptionEn As DataColumn
		Private _columnAccountDescriptionAr As DataColumn
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
		''' <summary>
		''' This equals the seven columns added in InitClass and the seven keys in the field custom
		''' property table. Change all three together.
		''' </summary>
		Private Const AmountOfFields As Integer = 7
		#End Region

		''' <summary> Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' This runs once per application domain, before the first use of the type, so all
			' instances share the same two hashtables.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary>Creates a new instance of the datatable class.</summary>
		Public Sub New()
			' The table is named here and again in InitClass. Both names must stay the same.
			MyBase.New("LookupList")
			InitClass()

		End Sub


		''' <summary>Creates a new instance of the datatable class.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Deserialization restores the columns without running InitClass, so the fields are
			' looked up by name here. If they stayed Nothing, every row property would fail.
			InitMembers() 
		End Sub


		''' <summary>Does a default 'select all from the root of this typed view' fetch using this view. </summary>
		Public Function [Fill]() As Boolean
			' A maximum of 0 and a page number and size of 0 mean no row limit and no paging, so
			' this loads every row of the view. Duplicates are allowed and nothing is sorted or
			' filtered.
			return [Fill](0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function


		''' <summary>Does a 'select all from the root of this typed view' fetch using this view. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass null for no sorting.</param>
		Public Function [Fill](ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			return [Fill](maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function


		''' <summary>Does a 'select all from the root of this typed view' fetch using this view. </summary>
		''' <param name="allowDuplicates">Flag which controls inclusion of duplicates for queries which target views with joins.</param> 
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass null for no sorting.</param>
		Public Function [Fill](ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean) As Boolean
			return [Fill](maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function


		''' <summary>Does a 'select all from the root of this typed view' fetch using this view. </summary>
		''' <param name="allowDuplicates">Flag which controls inclusion of duplicates for queries which target views with joins.</param> 
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass null for no sorting.</param>
		''' <param name="selectFilter">Predicate to be used as where clause.</param>
		Public Function [Fill](ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate) As Boolean
			return [Fill](maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function
		

		''' <summary>Does a 'select all from the root of this typed view' fetch using this view. </summary>
		''' <param name="allowDuplicates">Flag which controls inclusion of duplicates for queries which target views with joins.</param> 
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass null for no sorting.</param>
		''' <param name="selectFilter">Predicate to be used as where clause.</param>
		''' <param name="transactionToUse">Transaction object to use for running the specified query.</param>
		Public Function [Fill](ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean
			return [Fill](maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function
		

		''' <summary>Does a 'select all from the root of this typed view' fetch using this view. </summary>
		''' <param name="allowDuplicates">Flag which controls inclusion of duplicates for queries which target views with joins.</param> 
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass null for no sorting.</param>
		''' <param name="selectFilter">Predicate to be used as where clause.</param>
		''' <param name="transactionToUse">Transaction object to use for running the specified query.</param>
		''' <param name="groupByClause">Group by clause used in this query</param>
		Public Function [Fill](ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection) As Boolean
			return [Fill](maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function
		

		''' <summary>Does a 'select all from the root of this typed view' fetch using this view. </summary>
		''' <param name="groupByClause">Group by clause used in this query</param>
		''' <param name="transactionToUse">Transaction object to use for running the specified query.</param>
		''' <param name="selectFilter">Predicate to be used as where clause.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass null for no sorting.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="allowDuplicates">Flag which controls inclusion of duplicates for queries which target views with joins.</param> 
		''' <param name="pageSize">Amount of items per page to load, when paging is desired</param>
		''' <param name="pageNumber">Page number to retrieve, when paging is desired</param>
		Public Overridable Function [Fill](ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim dao As TypedListDAO
			' The loaded columns follow GetFields, so an override of GetFields changes what the
			' view fetches.
			Dim fieldsToReturn As IEntityFields = GetFields()
			dao = DAOFactory.CreateTypedListDAO()

			' Me is the target table, so fetched rows are added to this instance's Rows. The
			' Nothing argument passes no relations, so the query reads only the view's own fields.
			Return dao.GetMultiAsDataTable(fieldsToReturn, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		End Function
		

		''' <summary> Returns all rows from the table, but in a typesafe datarow array.</summary>
		Public Shadows Function [Select]() As LookupListRow()
			return CType(MyBase.Select(), LookupListRow())
		End Function

		''' <summary>Returns all rows from the table which match the filterexpression, sorted according to the sort string.</summary>
		''' <param name="filterExpression">A filterstring, SQL-based syntax, like the Filter property of a DataView</param>
		''' <param name="sort">A sort string like the Sort property of a DataView</param>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As LookupListRow()
			' The filter and sort are applied to the rows already in memory, not sent to the
			' database.
			return CType(MyBase.Select(filterExpression, sort), LookupListRow())
		End Function
		
		''' <summary>Returns all rows from the table which match the filterexpression.</summary>
		''' <param name="filterExpression">A filterstring, SQL-based syntax, like the Filter property of a DataView</param>
		Public Shadows Function [Select](ByVal filterExpression As String) As LookupListRow()
			return CType(MyBase.Select(filterExpression), LookupListRow())
		End Function

		''' <summary>Returns all rows from the table which match the filterexpression, sorted according to the sort string, and with rows matching the rowstate</summary>
		''' <param name="filterExpression">A filterstring, SQL-based syntax, like the Filter property of a DataView</param>
		''' <param name="sort">A sort string like the Sort property of a DataView</param>
		''' <param name="recordStates">A row state filter</param>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As LookupListRow()
			' The recordStates argument matters only if rows were added or changed locally after
			' loading.
			return CType(MyBase.Select(filterExpression, sort, recordStates), LookupListRow())
		End Function
		
		''' <summary>Get all fieldobjects in this view, in ordinal order</summary>
		Public Overridable Function GetFields() As IEntityFields Implements ITypedView.GetFields
			return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.LookupListTypedView)
		End Function


		''' <summary>Retrieves the amount of entities which would be returned using the passed filter. It does this by executing a Group By query with an DBCOUNT aggregate. 
		''' The Group By will not filter out duplicates.</summary>
		Public Function GetDbCount() As Integer
			' Duplicates are allowed by default, so with joins this can count more records than a
			' distinct fill would load.
			return GetDbCount(True, Nothing, Nothing)
		End Function

		
		''' <summary>Retrieves the amount of entities which would be returned using the passed filter. It does this by executing a Group By query with an DBCOUNT aggregate.</summary>
		''' <param name="allowDuplicates">Flag which controls inclusion of duplicates for queries which target views with joins.</param> 
		Public Function GetDbCount(ByVal allowDuplicates As Boolean) As Integer
			return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

	
		''' <summary>Retrieves the amount of entities which would be returned using the passed filter. It does this by executing a Group By query with an DBCOUNT aggregate.</summary>
		''' <param name="Filter">The filter to apply.</param>
		''' <param name="allowDuplicates">Flag which controls inclusion of duplicates for queries which target views with joins.</param> 
		Public Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression) As Integer
			' The filter here must be an IPredicateExpression, which is narrower than the
			' IPredicate accepted by Fill.
			return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function


		''' <summary>Retrieves the amount of entities which would be returned using the passed filter. It does this by executing a Group By query with an DBCOUNT aggregate..</summary>
		''' <param name="Filter">The filter to apply.</param>
		''' <param name="allowDuplicates">Flag which controls inclusion of duplicates for queries which target views with joins.</param> 
		''' <param name="groupByClause">Group By clause for the query.</param> 
		Public Overridable Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression, ByVal groupByClause As GroupByCollection) As Integer
			Dim dao As TypedListDAO
			' Fields are built straight from the factory here, not through GetFields, so an
			' override of GetFields changes what Fill loads but not what this counts. Keep both in
			' step when overriding either.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.LookupListTypedView)
			dao = DAOFactory.CreateTypedListDAO()
			' The count is computed by the database with the given filter and grouping. It does
			' not depend on what this table currently holds.
			return dao.GetDbCount(fieldsToReturn, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function


		#Region "ITypedView Methods"
		''' <summary>Creates a new typed datarow</summary>
		''' <param name="rowBuilder">Row builder object to use when building the row</param>
		''' <returns>A typed datarow</returns>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			Return New LookupListRow(rowBuilder)
		End Function

		
		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClass()
			' Keep this in line with the name passed to the base constructor.
			TableName = "LookupList"

			' Each column name must match the names used in InitMembers and in
			' SetupCustomPropertyHashtables. A name lookup that finds nothing returns Nothing
			' rather than throwing.
			_columnStrEntityType = New DataColumn("StrEntityType", GetType(System.String), Nothing, System.Data.MappingType.Element)
			' Rows mirror the database view and are meant to be read, not edited.
			_columnStrEntityType.ReadOnly = True
			_columnStrEntityType.Caption = "StrEntityType"
			Columns.Add(_columnStrEntityType)
			_columnStrEntityId = New DataColumn("StrEntityId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrEntityId.ReadOnly = True
			_columnStrEntityId.Caption = "StrEntityId"
			Columns.Add(_columnStrEntityId)
			_columnStrCompanyNameEn = New DataColumn("StrCompanyNameEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCompanyNameEn.ReadOnly = True
			_columnStrCompanyNameEn.Caption = "StrCompanyNameEn"
			Columns.Add(_columnStrCompanyNameEn)
			_columnStrCompanyNameAr = New DataColumn("StrCompanyNameAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCompanyNameAr.ReadOnly = True
			_columnStrCompanyNameAr.Caption = "StrCompanyNameAr"
			Columns.Add(_columnStrCompanyNameAr)
			_columnStrAccountId = New DataColumn("StrAccountId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrAccountId.ReadOnly = True
			_columnStrAccountId.Caption = "StrAccountId"
			Columns.Add(_columnStrAccountId)
			_columnAccountDescriptionEn = New DataColumn("AccountDescriptionEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnAccountDescriptionEn.ReadOnly = True
			_columnAccountDescriptionEn.Caption = "AccountDescriptionEn"
			Columns.Add(_columnAccountDescriptionEn)
			_columnAccountDescriptionAr = New DataColumn("AccountDescriptionAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnAccountDescriptionAr.ReadOnly = True
			_columnAccountDescriptionAr.Caption = "AccountDescriptionAr"
			Columns.Add(_columnAccountDescriptionAr)
			' This is called only after all seven columns have been added, so it sees the complete
			' schema.
			OnInitialized()
		End Sub


		''' <summary>Initializes the member objects and variables. To be used by Clone() and private ctors</summary>	
		Private Sub InitMembers()
			' These names must be the same as the column names created in InitClass.
			_columnStrEntityType = Columns("StrEntityType")
			_columnStrEntityId = Columns("StrEntityId")
			_columnStrCompanyNameEn = Columns("StrCompanyNameEn")
			_columnStrCompanyNameAr = Columns("StrCompanyNameAr")
			_columnStrAccountId = Columns("StrAccountId")
			_columnAccountDescriptionEn = Columns("AccountDescriptionEn")
			_columnAccountDescriptionAr = Columns("AccountDescriptionAr")
		End Sub


		''' <summary>Sets up the hashtables for the custom properties and fieldcustomproperties.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()

			Dim fieldHashtable As Hashtable = Nothing

			fieldHashtable = New Hashtable()
			' Each field gets its own empty table, keyed on the column name. A duplicate key makes
			' Add throw during type initialisation, which leaves the whole type unusable.
			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrEntityId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrCompanyNameEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrCompanyNameAr", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("AccountDescriptionEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("AccountDescriptionAr", fieldHashtable)

		End Sub


		''' <summary>Returns Type of the Typed Row</summary>
		''' <returns>Type instance</returns>
		Protected Overrides Function GetRowType() As System.Type
			' The base table uses this type to build the arrays that Select returns. The CType
			' casts in the Select overloads only succeed because those arrays are LookupListRow
			' arrays.
			return GetType(LookupListRow)
		End Function


		''' <summary>Clones this instance.</summary>
		''' <returns>A clone of this instance</returns>
		Public Overrides Function Clone() As DataTable
			Dim cloneToReturn As LookupListTypedView = CType(MyBase.Clone(), LookupListTypedView)
			' InitMembers rebinds the private column fields by name to the columns the clone
			' holds. Without it the clone's row accessors would go through column objects that are
			' not the clone's own.
			cloneToReturn.InitMembers()
			Return cloneToReturn
		End Function


		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' Must return this exact type, because Clone casts the base result back to
			' LookupListTypedView.
			Return New LookupListTypedView()
		End Function


		#End Region


		#Region "Custom Methods"



		#End Region

		#Region "Custom Properties"
		''' <summary>Returns the amount of rows in this view.</summary>
		<Browsable(False)> _
		Public ReadOnly Property Count() As Integer
			Get
				' This counts only the rows already loaded into this instance, without a database
				' round trip. It differs from GetDbCount when paging or a row limit was used.
				return Rows.Count
			End Get
		End Property


		''' <summary>Hashtable with custom properties for this TypedView type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				' This returns the shared table itself, so a change made through any instance is
				' seen by every instance.
				return _customProperties
			End Get
		End Property


		''' <summary>Hashtable with custom properties for this TypedView instance.</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable Implements ITypedView.CustomPropertiesOfType
			Get
				return CustomProperties
			End Get
		End Property


		''' <summary>Hashtable with fieldcustomproperties for this TypedView type. The dictionary is keyed on fieldname, the value is the hashtable with the customproperties for the field.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				' The same shared table is returned to all callers. Values are per-field
				' hashtables, keyed on the field name.
				return _fieldsCustomProperties
			End Get
		End Property


		''' <summary>Hashtable with fieldcustomproperties for this TypedView instance. The dictionary is keyed on fieldname, the value is the hashtable with the customproperties for the field.</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable Implements ITypedView.FieldsCustomPropertiesOfType
			Get
				return FieldsCustomProperties
			End Get
		End Property


		''' <summary>Indexer of this strong typed view</summary>
		Default Public ReadOnly Property Item(ByVal index As Integer) As LookupListRow
			Get
				' An index outside the loaded rows throws IndexOutOfRangeException.
				Return CType(Rows(index), LookupListRow)
			End Get
		End Property


		''' <summary>Gets the related datacolumns object in this datatable instance. Not for general use.</summary>
		Friend ReadOnly Property StrEntityTypeColumn() As DataColumn
			Get
				return _columnStrEntityType
			End Get
		End Property
		

		''' <summary>Gets the related datacolumns object in this datatable instance. Not for general use.</summary>
		Friend ReadOnly Property StrEntityIdColumn() As DataColumn
			Get
				return _columnStrEntityId
			End Get
		End Property
		

		''' <summary>Gets the related datacolumns object in this datatable instance. Not for general use.</summary>
		Friend ReadOnly Property StrCompanyNameEnColumn() As DataColumn
			Get
				return _columnStrCompanyNameEn
			End Get
		End Property
		

		''' <summary>Gets the related datacolumns object in this datatable instance. Not for general use.</summary>
		Friend ReadOnly Property StrCompanyNameArColumn() As DataColumn
			Get
				return _columnStrCompanyNameAr
			End Get
		End Property
		

		''' <summary>Gets the related datacolumns object in this datatable instance. Not for general use.</summary>
		Friend ReadOnly Property StrAccountIdColumn() As DataColumn
			Get
				return _columnStrAccountId
			End Get
		End Property
		

		''' <summary>Gets the related datacolumns object in this datatable instance. Not for general use.</summary>
		Friend ReadOnly Property AccountDescriptionEnColumn() As DataColumn
			Get
				return _columnAccountDescriptionEn
			End Get
		End Property
		

		''' <summary>Gets the related datacolumns object in this datatable instance. Not for general use.</summary>
		Friend ReadOnly Property AccountDescriptionArColumn() As DataColumn
			Get
				return _columnAccountDescriptionAr
			End Get
		End Property
		
		#End Region

	End Class


	''' <summary>TypedViewRow class which represents a row in the 'LookupListTypedView' TypedView.</summary>
	Public Class LookupListRow
		Inherits DataRow
		Private _parent As LookupListTypedView

		''' <summary>CTor, only callable from derived classess.</summary>
		''' <param name="rowBuilder"></param>
		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' The row keeps a typed reference to its table for column lookups. Rows come from
			' NewRowFromBuilder of this table, so the cast holds; a builder for any other table
			' type makes it throw InvalidCastException.
			_parent = CType(Me.Table, LookupListTypedView)
		End Sub


		#Region "Class Property Declarations"
		Public Property StrEntityType() As System.String
			Get
				If Me.IsStrEntityTypeNull() Then
					' A database null comes back as the default string value, which callers cannot
					' tell apart from a stored value. Use IsStrEntityTypeNull when the difference
					' matters. The other properties behave the same way.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrEntityTypeColumn), System.String)
				End If
			End Get
			Set
				' All columns are ReadOnly, so this assignment throws ReadOnlyException once the
				' row belongs to the table. The same applies to each setter and SetXxxNull below.
				Me(_parent.StrEntityTypeColumn) = value
			End Set
		End Property

		Public Function IsStrEntityTypeNull() As Boolean
			' This reports a database null, which the getter hides by returning a default.
			Return Me.IsNull(_parent.StrEntityTypeColumn)
		End Function

		Public Sub SetStrEntityTypeNull()
			' Writing DBNull makes IsStrEntityTypeNull return True, and the getter then returns
			' the default value.
			Me(_parent.StrEntityTypeColumn) = System.Convert.DBNull
		End Sub

		Public Property StrEntityId() As System.String
			Get
				If Me.IsStrEntityIdNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrEntityIdColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.StrEntityIdColumn) = value
			End Set
		End Property

		Public Function IsStrEntityIdNull() As Boolean
			Return Me.IsNull(_parent.StrEntityIdColumn)
		End Function

		Public Sub SetStrEntityIdNull()
			Me(_parent.StrEntityIdColumn) = System.Convert.DBNull
		End Sub

		Public Property StrCompanyNameEn() As System.String
			Get
				If Me.IsStrCompanyNameEnNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrCompanyNameEnColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.StrCompanyNameEnColumn) = value
			End Set
		End Property

		Public Function IsStrCompanyNameEnNull() As Boolean
			Return Me.IsNull(_parent.StrCompanyNameEnColumn)
		End Function

		Public Sub SetStrCompanyNameEnNull()
			Me(_parent.StrCompanyNameEnColumn) = System.Convert.DBNull
		End Sub

		Public Property StrCompanyNameAr() As System.String
			Get
				If Me.IsStrCompanyNameArNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrCompanyNameArColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.StrCompanyNameArColumn) = value
			End Set
		End Property

		Public Function IsStrCompanyNameArNull() As Boolean
			Return Me.IsNull(_parent.StrCompanyNameArColumn)
		End Function

		Public Sub SetStrCompanyNameArNull()
			Me(_parent.StrCompanyNameArColumn) = System.Convert.DBNull
		End Sub

		Public Property StrAccountId() As System.String
			Get
				If Me.IsStrAccountIdNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrAccountIdColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.StrAccountIdColumn) = value
			End Set
		End Property

		Public Function IsStrAccountIdNull() As Boolean
			Return Me.IsNull(_parent.StrAccountIdColumn)
		End Function

		Public Sub SetStrAccountIdNull()
			Me(_parent.StrAccountIdColumn) = System.Convert.DBNull
		End Sub

		Public Property AccountDescriptionEn() As System.String
			Get
				If Me.IsAccountDescriptionEnNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.AccountDescriptionEnColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.AccountDescriptionEnColumn) = value
			End Set
		End Property

		Public Function IsAccountDescriptionEnNull() As Boolean
			Return Me.IsNull(_parent.AccountDescriptionEnColumn)
		End Function

		Public Sub SetAccountDescriptionEnNull()
			Me(_parent.AccountDescriptionEnColumn) = System.Convert.DBNull
		End Sub

		Public Property AccountDescriptionAr() As System.String
			Get
				If Me.IsAccountDescriptionArNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.AccountDescriptionArColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.AccountDescriptionArColumn) = value
			End Set
		End Property

		Public Function IsAccountDescriptionArNull() As Boolean
			Return Me.IsNull(_parent.AccountDescriptionArColumn)
		End Function

		Public Sub SetAccountDescriptionArNull()
			Me(_parent.AccountDescriptionArColumn) = System.Convert.DBNull
		End Sub

		#End Region
	End Class
End Namespace
