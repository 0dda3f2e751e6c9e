Imports System
Imports System.Xml.Serialization
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Collections
Imports System.ComponentModel
Imports System.Security.Permissions
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace TypedViewClasses

	'<summary>Represents the strongly typed datatable TransactionUnionTypedView.</summary>
	<Serializable(), System.ComponentModel.DesignTimeVisible(True), System.ComponentModel.ToolboxItem(True), System.ComponentModel.DesignerCategory("Code")> _
	Public Class TransactionUnionTypedView
		Inherits TypedViewBase(Of TransactionUnionRow)
		Implements ITypedView

#Region "Class Member Declarations"
		Private _columnTrxType As DataColumn
		Private _columnTrxDate As DataColumn
		Private _columnTrxNo As DataColumn
		Private _columnParty As DataColumn
		Private _columnPartyName As DataColumn
		Private _columnQty As DataColumn
		Private _columnAmount As DataColumn
		Private _columnPartyNameAr As DataColumn
		Private _columnStrTransactionTypeEn As DataColumn
		Private _columnStrTransactionTypeAr As DataColumn
    ''' <summary>
    ''' Shared tables, so every instance of this view sees and changes the same custom property
    ''' data.
    ''' </summary>
    Private Shared _customProperties As Hashtable
    Private Shared _fieldsCustomProperties As Hashtable

#End Region

#Region "Class Constants"
        ''' <summary>
        ''' This must equal the number of columns added in InitClass, which is ten.
        ''' </summary>
        Private Const AmountOfFields As Integer = 10
#End Region

		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
      ' A shared constructor runs once, before the first instance is created or a shared member is
      ' used, so the hashtables always exist when they are read.
      SetupCustomPropertyHashtables()
		End Sub 

		''' <summary>CTor</summary>
		Public Sub New()
			' The name passed here is the same one assigned to TableName in InitClass, and the two
			' must be kept equal.
			MyBase.New("TransactionUnion")
			' InitClass creates the columns fresh, and this constructor is the only place it is
			' called; the deserialization path does not call it.
			InitClass()
		End Sub

		''' <summary>DeSerialization constructor. Will initialize all members typed-view specific, using the passed SerializationInfo.</summary>
		''' <remarks>Called during deserialization of a typed datatable.</remarks>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base constructor restores the serialized columns, so this path rebinds the
			' fields by name instead of calling InitClass; adding the same column names again
			' would throw DuplicateNameException.
			MyBase.New(info, context)
			InitMembers()
		End Sub

#Region "Standard DataTable Methods"

		''' <summary> Fills the datatable based on a predicate defined in the current dynamic relations. Only rows that have met the predicate are
		'''    retrieved. If there are no dynamic relations in the relation collection, all rows are returned.</summary>
		''' <returns>True if Succeeded, False otherwise</returns>
	 	Public Function Fill() As Boolean 
			' Zero means no maximum, and no sort, filter, transaction or group by is used. The two
			' zeros at the end are the page number and page size that every overload passes when
			' no page is requested.
			Return Fill(0, Nothing, True, DirectCast(Nothing, IPredicate), Nothing, DirectCast(Nothing, IGroupByCollection), 0, 0)
		End Function

		''' <summary>Fills the current datatable with rows off the database using the information found inside the passed in filter, sort clauses
		''' and page information.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to have no maximum</param>
		''' <param name="sortClauses">The sort clauses. Pass Nothing to have no sorting in the query specified.</param>
		''' <returns>True if Succeeded, False otherwise</returns>
	 	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, DirectCast(Nothing, IPredicate), Nothing, DirectCast(Nothing, IGroupByCollection), 0, 0)
		End Function

        ''' <summary>Fills the current datatable with rows off the database using the information found inside the passed in filter, sort clauses
        ''' and page information.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to have no maximum</param>
        ''' <param name="sortClauses">The sort clauses. Pass Nothing to have no sorting in the query specified.</param>
        ''' <param name="allowDuplicates">When set to false, this method will check for duplicate entries and won't add them (based on the current sort and current columns)</param>
        ''' <returns>True if Succeeded, False otherwise</returns>
        Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean) As Boolean
            Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, DirectCast(Nothing, IPredicate), Nothing, DirectCast(Nothing, IGroupByCollection), 0, 0)
        End Function

        ''' <summary>Fills the current datatable with rows off the database using the information found inside the passed in filter, sort clauses
        ''' and page information.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to have no maximum</param>
        ''' <param name="sortClauses">The sort clauses. Pass Nothing to have no sorting in the query specified.</param>
        ''' <param name="allowDuplicates">When set to false, this method will check for duplicate entries and won't add them (based on the current sort and current columns)</param>
        ''' <param name="selectFilter">The select expression to filter the retrieval of the entity fields.</param>
        ''' <returns>True if Succeeded, False otherwise</returns>
        Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate) As Boolean
            Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, DirectCast(Nothing, IGroupByCollection), 0, 0)
        End Function

		''' <summary>Fills the current datatable with rows off the database using the information found inside the passed in filter, sort clauses
		''' and page information.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to have no maximum</param>
		''' <param name="sortClauses">The sort clauses. Pass Nothing to have no sorting in the query specified.</param>
		''' <param name="allowDuplicates">When set to false, this method will check for duplicate entries and won't add them (based on the current sort and current columns)</param>
		''' <param name="selectFilter">The select expression to filter the retrieval of the entity fields.</param>
		''' <param name="transactionToUse">The transaction to use with this Fill() query.</param>
		''' <returns>True if Succeeded, False otherwise</returns>
	 	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, DirectCast(Nothing, IGroupByCollection), 0, 0)
		End Function

		''' <summary>Fills the current datatable with rows off the database using the information found inside the passed in filter, sort clauses
		''' and page information.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to have no maximum</param>
		''' <param name="sortClauses">The sort clauses. Pass Nothing to have no sorting in the query specified.</param>
		''' <param name="allowDuplicates">When set to false, this method will check for duplicate entries and won't add them (based on the current sort and current columns)</param>
		''' <param name="selectFilter">The select expression to filter the retrieval of the entity fields.</param>
		''' <param name="transactionToUse">The transaction to use with this Fill() query.</param>
		''' <param name="groupByClause">The group by clause to use with this Fill() query.</param>
		''' <returns>True if Succeeded, False otherwise</returns>
	 	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function

		''' <summary>Fills the current datatable with rows off the database using the information found inside the passed in filter, sort clauses
		''' and page information.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to have no maximum</param>
		''' <param name="sortClauses">The sort clauses. Pass Nothing to have no sorting in the query specified.</param>
		''' <param name="allowDuplicates">When set to false, this method will check for duplicate entries and won't add them (based on the current sort and current columns)</param>
		''' <param name="selectFilter">The select expression to filter the retrieval of the entity fields.</param>
		''' <param name="transactionToUse">The transaction to use with this Fill() query.</param>
		''' <param name="groupByClause">The group by clause to use with this Fill() query.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Page size of the dataset to load</param>
		''' <returns>True if Succeeded, False otherwise</returns>
	 	Public Overridable Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Every other Fill overload ends here, so overriding this one changes them all.
			Dim fields As IEntityFields
			Dim dao As TypedListDAO

			' The fields come from the overridable GetFields, so a subclass can change the
			' selected fields without touching this method.
			fields = GetFields()
			dao = DAOFactory.CreateTypedListDAO()
			' Me is the table that receives the rows, built through NewRowFromBuilder. No
			' relations are passed, and the result is the DAO's success flag.
			Return dao.GetMultiAsDataTable(fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
	 	End Function

		''' <summary>Selects all rows from the datatable</summary>
		Public Shadows Function [Select]() As TransactionUnionRow()
			' The DirectCast succeeds only if the returned array's element type is
			' TransactionUnionRow; an array of plain DataRow throws InvalidCastException.
			Return DirectCast(MyBase.Select(), TransactionUnionRow())
		End Function

		''' <summary>Selects all rows from the datatable which match the filter, sorted by the sort parameter</summary>
		Public Shadows Function [Select](ByVal filterExpression As String) As TransactionUnionRow()
			' The filter uses DataTable expression syntax on the column names defined in InitClass
			' and runs only over rows already in memory.
			Return DirectCast(MyBase.Select(filterExpression), TransactionUnionRow())
		End Function

		''' <summary>Selects all rows from the datatable which match the filter, sorted by the sort parameter</summary>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As TransactionUnionRow()
			Return DirectCast(MyBase.Select(filterExpression, sort), TransactionUnionRow())
		End Function

		''' <summary>Selects all rows from the datatable which match the filter, sorted by the sort parameter. Also passes the filter down to the RowStates
		''' parameter of the original select method.</summary>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As TransactionUnionRow()
			' Passing recordStates limits the result to rows in those states, applied together
			' with the filter and sort.
			Return DirectCast(MyBase.Select(filterExpression, sort, recordStates), TransactionUnionRow())
		End Function

		''' <summary> Gets the fields object for a typed view, so it can be used to execute queries. Subclasses can override this method if they need to provide
		'''    custom fields.</summary>
		''' <returns>IEntityFields implementation</returns>
		Public Overridable Function GetFields() As IEntityFields
			 Return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.TransactionUnionTypedView)
		End Function

		''' <summary>
		''' Returns the count of rows directly from the db table.
		''' </summary>
		''' <returns>count of rows in db table based on rows in datatable</returns>
		Public Function GetDbCount() As Integer
			 ' Duplicates are counted, and no filter or group by is used.
			 Return GetDbCount(True, Nothing, Nothing)
		End Function

		''' <summary>
		''' Returns the count of rows directly from the db table based on filter.
		''' </summary>
        ''' <param name="allowDuplicates">When set to false, the method will return the amount of unique rows in the resultset as effectively returned by a query.</param>
		''' <returns>count of rows in db table based on rows in datatable</returns>
		Public Function GetDbCount(allowDuplicates As Boolean) As Integer
			 ' Only the duplicate handling is set by the caller; there is no filter and no group
			 ' by.
			 Return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		''' <summary> 
		''' Returns the count of rows directly from the db table based on filter.
		''' </summary>
        ''' <param name="allowDuplicates">When set to false, the method will return the amount of unique rows in the resultset as effectively returned by a query.</param>
		''' <param name="Filter">Predicate to use.</param>
		''' <returns>count of rows in db table based on filter
		''' </returns>
		Public Function GetDbCount(allowDuplicates As Boolean, Filter As IPredicateExpression) As Integer
			Return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function 	

		''' <summary> 
		''' Returns the count of rows directly from the db table based on filter.
		''' </summary>
        ''' <param name="allowDuplicates">When set to false, the method will return the amount of unique rows in the resultset as effectively returned by a query.</param>
		''' <param name="Filter">Predicate to use.</param>
		''' <param name="groupByClause">A groupByclause. If columns are aggregated, allowDuplicates is not applicable.</param>
		''' <returns>count of rows in db table based on filter
		''' </returns>
		Public Overridable Function GetDbCount(allowDuplicates As Boolean, Filter As IPredicateExpression, groupByClause As GroupByCollection) As Integer
			Dim fields As IEntityFields
			Dim dao As TypedListDAO

			' This builds the fields directly rather than calling GetFields, so a subclass
			' override of GetFields changes what Fill loads but not what GetDbCount counts.
			fields  = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.TransactionUnionTypedView)
			dao     = DAOFactory.CreateTypedListDAO()
			' No transaction is passed, so the count cannot take part in a transaction used by a
			' Fill call.
			Return dao.GetDbCount(fields, DirectCast(Nothing, ITransaction), Filter, DirectCast(Nothing, IRelationCollection), groupByClause, allowDuplicates)
	 	End Function 

		''' <summary>Creates a new typed row during the build of the datatable during a Fill session by a dataadapter.</summary>
		''' <returns>the new row</returns>
        Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Every row this table builds is a TransactionUnionRow, which the casts in Item and
			' Select depend on.
			Return New TransactionUnionRow(rowBuilder)
	 	End Function

		''' <summary>Initializes the hashtables for the typed view type and typed view field type converters and default values.</summary>
		Protected Overrides Sub InitClass()
    		TableName = "TransactionUnion"
			' The column names added below must stay identical to the names looked up in
			' InitMembers and the keys in SetupCustomPropertyHashtables.
			_columnTrxType = New DataColumn("TrxType", GetType(System.String), Nothing, MappingType.Element)
			' A ReadOnly column rejects writes through the row setters with ReadOnlyException once
			' the row belongs to the table, and this applies to every column here.
			_columnTrxType.ReadOnly = true
			_columnTrxType.Caption = "TrxType"
			Columns.Add(_columnTrxType)
			_columnTrxDate = New DataColumn("TrxDate", GetType(System.DateTime), Nothing, MappingType.Element)
			_columnTrxDate.ReadOnly = true
			_columnTrxDate.Caption = "TrxDate"
			Columns.Add(_columnTrxDate)
			_columnTrxNo = New DataColumn("TrxNo", GetType(System.String), Nothing, MappingType.Element)
			_columnTrxNo.ReadOnly = true
			_columnTrxNo.Caption = "TrxNo"
			Columns.Add(_columnTrxNo)
			_columnParty = New DataColumn("Party", GetType(System.String), Nothing, MappingType.Element)
			_columnParty.ReadOnly = true
			_columnParty.Caption = "Party"
			Columns.Add(_columnParty)
			_columnPartyName = New DataColumn("PartyName", GetType(System.String), Nothing, MappingType.Element)
			_columnPartyName.ReadOnly = true
			_columnPartyName.Caption = "PartyName"
			Columns.Add(_columnPartyName)
			' The Qty and Amount columns are typed Double, so the values read from the database
			' must convert to Double when the rows are filled.
			_columnQty = New DataColumn("Qty", GetType(System.Double), Nothing, MappingType.Element)
			_columnQty.ReadOnly = true
			_columnQty.Caption = "Qty"
			Columns.Add(_columnQty)
			_columnAmount = New DataColumn("Amount", GetType(System.Double), Nothing, MappingType.Element)
			_columnAmount.ReadOnly = true
			_columnAmount.Caption = "Amount"
			Columns.Add(_columnAmount)
			_columnPartyNameAr = New DataColumn("PartyNameAr", GetType(System.String), Nothing, MappingType.Element)
			_columnPartyNameAr.ReadOnly = true
			_columnPartyNameAr.Caption = "PartyNameAr"
			Columns.Add(_columnPartyNameAr)
			_columnStrTransactionTypeEn = New DataColumn("StrTransactionTypeEn", GetType(System.String), Nothing, MappingType.Element)
			_columnStrTransactionTypeEn.ReadOnly = true
			_columnStrTransactionTypeEn.Caption = "StrTransactionTypeEn"
			Columns.Add(_columnStrTransactionTypeEn)
			_columnStrTransactionTypeAr = New DataColumn("StrTransactionTypeAr", GetType(System.String), Nothing, MappingType.Element)
			_columnStrTransactionTypeAr.ReadOnly = true
			_columnStrTransactionTypeAr.Caption = "StrTransactionTypeAr"
			Columns.Add(_columnStrTransactionTypeAr)


			' The hook runs only after all ten columns have been added, so it can rely on the full
			' schema.
			OnInitialized()
	 	End Sub

		''' <summary>Initialize the members of this instance of the TypedView class. Called after deserialization calls DoInitAndInitIndexes()</summary>
		Private Sub InitMembers()
			' Columns(name) returns Nothing for an absent name, so a column renamed in InitClass
			' but not here leaves its field Nothing after deserialization or Clone, and the row
			' accessors that use it then fail.
			_columnTrxType = Me.Columns("TrxType")
			_columnTrxDate = Me.Columns("TrxDate")
			_columnTrxNo = Me.Columns("TrxNo")
			_columnParty = Me.Columns("Party")
			_columnPartyName = Me.Columns("PartyName")
			_columnQty = Me.Columns("Qty")
			_columnAmount = Me.Columns("Amount")
			_columnPartyNameAr = Me.Columns("PartyNameAr")
			_columnStrTransactionTypeEn = Me.Columns("StrTransactionTypeEn")
			_columnStrTransactionTypeAr = Me.Columns("StrTransactionTypeAr")
        End Sub

        ''' <summary>Setups the custom property hashtables.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Both tables are replaced here, so anything added earlier would be lost; this runs
            ' only once, from the shared constructor.
            _customProperties = New Hashtable()
            _fieldsCustomProperties = New Hashtable()
            Dim fieldHashtable As Hashtable = Nothing 
            ' A new hashtable is made for each field, so no two fields share one, even though one
            ' variable is reused for all of them.
            fieldHashtable = New Hashtable()
            ' Hashtable.Add throws ArgumentException on a repeated key, so each field name can
            ' appear only once in this list.
            _fieldsCustomProperties.Add("TrxType", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("TrxDate", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("TrxNo", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Party", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("PartyName", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Qty", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("Amount", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("PartyNameAr", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
            fieldHashtable = New Hashtable()
            _fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)
        End Sub

		''' <summary>Gets the type of the rows of this datatable.</summary>
		''' <returns>the row type</returns>
		Protected Overrides Function GetRowType() As Type
			Return GetType(TransactionUnionRow)
		End Function

		''' <summary>Clones this instance. </summary>
		''' <returns>clone of this instance</returns>
		Public Overrides Function Clone() As DataTable
			Dim toReturn As TransactionUnionTypedView
			' The base Clone copies the schema but not the rows, and the cast holds because
			' CreateInstance returns this type.
			toReturn = DirectCast(MyBase.Clone(), TransactionUnionTypedView)
			' The clone's column fields are rebound by name to the clone's own columns, so its
			' rows never read columns that belong to another table instance.
			toReturn.InitMembers()

			Return toReturn
	 	End Function

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' Clone relies on this override to produce a TransactionUnionTypedView; without it the
			' DirectCast in Clone would throw InvalidCastException.
			Return New TransactionUnionTypedView()
	 	End Function


#End Region

#Region "Class Property Declarations"
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				Return _customProperties
			End Get
		End Property

  <Browsable(False)> _
  Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
   Get
    ' This returns the shared table, so a change made through one instance is seen by all
    ' instances.
    Return CustomProperties
   End Get
  End Property

		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

  <Browsable(False)> _
  Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
   Get
    ' This also returns the shared table, with the same effect as CustomPropertiesOfType.
    Return FieldsCustomProperties
   End Get
  End Property

		''' <summary>Returns the amount of rows in this table</summary>
		<Browsable(False)> _
		Public ReadOnly Property Count() As Integer
			Get
				' This counts the rows loaded into memory by the last fill, not the rows in the
				' database; use GetDbCount for the database count.
				Return Rows.Count
			End Get
		End Property

		''' <summary>Property which provides direct access to the row founded on the given index in the rows-collection of this instance.</summary>
		''' <param name="index">The index of the row to access</param>
		Public Default ReadOnly Property Item(ByVal index As Integer) As TransactionUnionRow
			Get
				' An index outside 0 to Count - 1 throws IndexOutOfRangeException from the row
				' collection.
				Return DirectCast(Rows(index), TransactionUnionRow)
			End Get
		End Property

		''' <summary>Property which provides quick access to the value in the column with name TrxType.</summary>
		<Browsable(False)> _
		Friend ReadOnly Property TrxTypeColumn() As DataColumn
  			Get
				Return _columnTrxType
			End Get
		End Property

		''' <summary>Property which provides quick access to the value in the column with name TrxDate.</summary>
		<Browsable(False)> _
		Friend ReadOnly Property TrxDateColumn() As DataColumn
  			Get
				Return _columnTrxDate
			End Get
		End Property

		''' <summary>Property which provides quick access to the value in the column with name TrxNo.</summary>
		<Browsable(False)> _
		Friend ReadOnly Property TrxNoColumn() As DataColumn
  			Get
				Return _columnTrxNo
			End Get
		End Property

		''' <summary>Property which provides quick access to the value in the column with name Party.</summary>
		<Browsable(False)> _
		Friend ReadOnly Property PartyColumn() As DataColumn
  			Get
				Return _columnParty
			End Get
		End Property

		''' <summary>Property which provides quick access to the value in the column with name PartyName.</summary>
		<Browsable(False)> _
		Friend ReadOnly Property PartyNameColumn() As DataColumn
  			Get
				Return _columnPartyName
			End Get
		End Property

		''' <summary>Property which provides quick access to the value in the column with name Qty.</summary>
		<Browsable(False)> _
		Friend ReadOnly Property QtyColumn() As DataColumn
  			Get
				Return _columnQty
			End Get
		End Property

		''' <summary>Property which provides quick access to the value in the column with name Amount.</summary>
		<Browsable(False)> _
		Friend ReadOnly Property AmountColumn() As DataColumn
  			Get
				Return _columnAmount
			End Get
		End Property

		''' <summary>Property which provides quick access to the value in the column with name PartyNameAr.</summary>
		<Browsable(False)> _
		Friend ReadOnly Property PartyNameArColumn() As DataColumn
  			Get
				Return _columnPartyNameAr
			End Get
		End Property

		''' <summary>Property which provides quick access to the value in the column with name StrTransactionTypeEn.</summary>
		<Browsable(False)> _
		Friend ReadOnly Property StrTransactionTypeEnColumn() As DataColumn
  			Get
				Return _columnStrTransactionTypeEn
			End Get
		End Property

		''' <summary>Property which provides quick access to the value in the column with name StrTransactionTypeAr.</summary>
		<Browsable(False)> _
		Friend ReadOnly Property StrTransactionTypeArColumn() As DataColumn
  			Get
				Return _columnStrTransactionTypeAr
			End Get
		End Property


#End Region
	End Class

	'<summary>Represents strongly named DataRow class for datatable TransactionUnion</summary>
    Public Class TransactionUnionRow
        Inherits DataRow

#Region "Class Member Declarations"
  		Private _parent As TransactionUnionTypedView

#End Region

    		''' <summary>CTor</summary>
		''' <remarks>Not for public usage. Used by base class during the build of the typed datatable by a dataadapter during a Fill session.</remarks>
    		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' The parent is cached at construction, so every accessor below reads through the
			' owning table's column fields, which must be set by InitClass or InitMembers.
			_parent = DirectCast(Me.Table, TransactionUnionTypedView)
		End Sub

			''' <summary>Gets or sets the value of the datacolumn named TrxType</summary>
	 		Public Property TrxType() As String
		Get
			' A null value returns whatever TypeDefaultValue supplies for String, not DBNull, so
			' only IsTrxTypeNull can tell a null apart from that value.
			If Me.IsTrxTypeNull Then
				Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
			Else
				Return CStr(Me(_parent.TrxTypeColumn))
			End If
		End Get
		Set
			' This throws ReadOnlyException for a row already in the table, because every column
			' is ReadOnly.
			Me(_parent.TrxTypeColumn) = value
		End Set
 		End Property

		''' <summary>Returns true if the value of the column named TrxType is null.</summary>
		''' <returns>true if it is null, false otherwise.</returns>
		Public Function IsTrxTypeNull() As Boolean
			Return Me.IsNull(_parent.TrxTypeColumn)
		End Function

		''' <summary>Sets the value of the column named TrxType to DbNull.Value.</summary>
		Public Sub SetTrxTypeNull()
			' Setting a column to null is also a write, so it is rejected on a row in the table
			' for the same reason.
			Me(_parent.TrxTypeColumn) = DBNull.Value
		End Sub

		''' <summary>Gets or sets the value of the datacolumn named TrxDate</summary>
	 		Public Property TrxDate() As Date
		Get
			' A null date returns the DateTime default from TypeDefaultValue, so only
			' IsTrxDateNull can tell a null apart from that value.
			If Me.IsTrxDateNull Then
				Return CDate(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)))
			Else
				Return CDate(Me(_parent.TrxDateColumn))
			End If
		End Get
		Set
			Me(_parent.TrxDateColumn) = value
		End Set
 		End Property

		''' <summary>Returns true if the value of the column named TrxDate is null.</summary>
		''' <returns>true if it is null, false otherwise.</returns>
		Public Function IsTrxDateNull() As Boolean
			Return Me.IsNull(_parent.TrxDateColumn)
		End Function

		''' <summary>Sets the value of the column named TrxDate to DbNull.Value.</summary>
		Public Sub SetTrxDateNull()
			Me(_parent.TrxDateColumn) = DBNull.Value
		End Sub

		''' <summary>Gets or sets the value of the datacolumn named TrxNo</summary>
	 		Public Property TrxNo() As String
		Get
			If Me.IsTrxNoNull Then
				Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
			Else
				Return CStr(Me(_parent.TrxNoColumn))
			End If
		End Get
		Set
			Me(_parent.TrxNoColumn) = value
		End Set
 		End Property

		''' <summary>Returns true if the value of the column named TrxNo is null.</summary>
		''' <returns>true if it is null, false otherwise.</returns>
		Public Function IsTrxNoNull() As Boolean
			Return Me.IsNull(_parent.TrxNoColumn)
		End Function

		''' <summary>Sets the value of the column named TrxNo to DbNull.Value.</summary>
		Public Sub SetTrxNoNull()
			Me(_parent.TrxNoColumn) = DBNull.Value
		End Sub

		''' <summary>Gets or sets the value of the datacolumn named Party</summary>
	 		Public Property Party() As String
		Get
			' A null party returns the String default from TypeDefaultValue, so IsPartyNull is the
			' only way to tell a null from that value.
			If Me.IsPartyNull Then
				Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
			Else
				Return CStr(Me(_parent.PartyColumn))
			End If
		End Get
		Set
			Me(_parent.PartyColumn) = value
		End Set
 		End Property

		''' <summary>Returns true if the value of the column named Party is null.</summary>
		''' <returns>true if it is null, false otherwise.</returns>
		Public Function IsPartyNull() As Boolean
			Return Me.IsNull(_parent.PartyColumn)
		End Function

		''' <summary>Sets the value of the column named Party to DbNull.Value.</summary>
		Public Sub SetPartyNull()
			Me(_parent.PartyColumn) = DBNull.Value
		End Sub

		''' <summary>Gets or sets the value of the datacolumn named PartyName</summary>
	 		Public Property PartyName() As String
		Get
			If Me.IsPartyNameNull Then
				Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
			Else
				Return CStr(Me(_parent.PartyNameColumn))
			End If
		End Get
		Set
			Me(_parent.PartyNameColumn) = value
		End Set
 		End Property

		''' <summary>Returns true if the value of the column named PartyName is null.</summary>
		''' <returns>true if it is null, false otherwise.</returns>
		Public Function IsPartyNameNull() As Boolean
			Return Me.IsNull(_parent.PartyNameColumn)
		End Function

		''' <summary>Sets the value of the column named PartyName to DbNull.Value.</summary>
		Public Sub SetPartyNameNull()
			Me(_parent.PartyNameColumn) = DBNull.Value
		End Sub

		''' <summary>Gets or sets the value of the datacolumn named Qty</summary>
	 		Public Property Qty() As Double
		Get
			' A null quantity returns the Double default from TypeDefaultValue, so a real stored
			' value can look the same as a null one; check IsQtyNull first.
			If Me.IsQtyNull Then
				Return CDbl(TypeDefaultValue.GetDefaultValue(GetType(System.Double)))
			Else
				Return CDbl(Me(_parent.QtyColumn))
			End If
		End Get
		Set
			Me(_parent.QtyColumn) = value
		End Set
 		End Property

		''' <summary>Returns true if the value of the column named Qty is null.</summary>
		''' <returns>true if it is null, false otherwise.</returns>
		Public Function IsQtyNull() As Boolean
			Return Me.IsNull(_parent.QtyColumn)
		End Function

		''' <summary>Sets the value of the column named Qty to DbNull.Value.</summary>
		Public Sub SetQtyNull()
			Me(_parent.QtyColumn) = DBNull.Value
		End Sub

		''' <summary>Gets or sets the value of the datacolumn named Amount</summary>
	 		Public Property Amount() As Double
		Get
			' A null amount returns the Double default from TypeDefaultValue, so IsAmountNull is
			' the only way to tell a null from a stored value.
			If Me.IsAmountNull Then
				Return CDbl(TypeDefaultValue.GetDefaultValue(GetType(System.Double)))
			Else
				Return CDbl(Me(_parent.AmountColumn))
			End If
		End Get
		Set
			Me(_parent.AmountColumn) = value
		End Set
 		End Property

		''' <summary>Returns true if the value of the column named Amount is null.</summary>
		''' <returns>true if it is null, false otherwise.</returns>
		Public Function IsAmountNull() As Boolean
			Return Me.IsNull(_parent.AmountColumn)
		End Function

		''' <summary>Sets the value of the column named Amount to DbNull.Value.</summary>
		Public Sub SetAmountNull()
			Me(_parent.AmountColumn) = DBNull.Value
		End Sub

		''' <summary>Gets or sets the value of the datacolumn named PartyNameAr</summary>
	 		Public Property PartyNameAr() As String
		Get
			If Me.IsPartyNameArNull Then
				Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
			Else
				Return CStr(Me(_parent.PartyNameArColumn))
			End If
		End Get
		Set
			Me(_parent.PartyNameArColumn) = value
		End Set
 		End Property

		''' <summary>Returns true if the value of the column named PartyNameAr is null.</summary>
		''' <returns>true if it is null, false otherwise.</returns>
		Public Function IsPartyNameArNull() As Boolean
			Return Me.IsNull(_parent.PartyNameArColumn)
		End Function

		''' <summary>Sets the value of the column named PartyNameAr to DbNull.Value.</summary>
		Public Sub SetPartyNameArNull()
			Me(_parent.PartyNameArColumn) = DBNull.Value
		End Sub

		''' <summary>Gets or sets the value of the datacolumn named StrTransactionTypeEn</summary>
	 		Public Property StrTransactionTypeEn() As String
		Get
			If Me.IsStrTransactionTypeEnNull Then
				Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
			Else
				Return CStr(Me(_parent.StrTransactionTypeEnColumn))
			End If
		End Get
		Set
			Me(_parent.StrTransactionTypeEnColumn) = value
		End Set
 		End Property

		''' <summary>Returns true if the value of the column named StrTransactionTypeEn is null.</summary>
		''' <returns>true if it is null, false otherwise.</returns>
		Public Function IsStrTransactionTypeEnNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeEnColumn)
		End Function

		''' <summary>Sets the value of the column named StrTransactionTypeEn to DbNull.Value.</summary>
		Public Sub SetStrTransactionTypeEnNull()
			Me(_parent.StrTransactionTypeEnColumn) = DBNull.Value
		End Sub

		''' <summary>Gets or sets the value of the datacolumn named StrTransactionTypeAr</summary>
	 		Public Property StrTransactionTypeAr() As String
		Get
			If Me.IsStrTransactionTypeArNull Then
				Return CStr(TypeDefaultValue.GetDefaultValue(GetType(System.String)))
			Else
				' The value is converted with CStr only when it is not null; a null is handled by
				' the default branch above.
				Return CStr(Me(_parent.StrTransactionTypeArColumn))
			End If
		End Get
		Set
			Me(_parent.StrTransactionTypeArColumn) = value
		End Set
 		End Property

		''' <summary>Returns true if the value of the column named StrTransactionTypeAr is null.</summary>
		''' <returns>true if it is null, false otherwise.</returns>
		Public Function IsStrTransactionTypeArNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeArColumn)
		End Function

		''' <summary>Sets the value of the column named StrTransactionTypeAr to DbNull.Value.</summary>
		Public Sub SetStrTransactionTypeArNull()
			Me(_parent.StrTransactionTypeArColumn) = DBNull.Value
		End Sub


	End Class

End Namespace
