Imports System
Imports System.Collections
Imports System.Data
Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.TypedViewClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace TypedViewClasses
''' <summary>Typed datatable for the typed view 'StockLog'.</summary>
<Serializable(),  _
 System.ComponentModel.DesignerCategory("Code"),  _
 System.ComponentModel.ToolboxItem(true),  _
 System.ComponentModel.DesignTimeVisible(true)>  _
Public Class StockLogTypedView
	Inherits TypedViewBase(Of StockLogRow)
	Implements ITypedView

	Private _columnTrxType As DataColumn
	Private _columnTrxDate As DataColumn
	Private _columnTrxNo As DataColumn
	Private _columnParty As DataColumn
	Private _columnPartyName As DataColumn
	Private _columnQty As DataColumn
	Private _columnPartyNameAr As DataColumn
	Private _columnStrTransactionTypeEn As DataColumn
	Private _columnStrTransactionTypeAr As DataColumn
	Private _columnTrxProduct As DataColumn
	Private Shared _customProperties As Hashtable
	Private Shared _fieldsCustomProperties As Hashtable

	''' <summary>
	''' This must stay equal to the number of columns created in InitClass, which is ten.
	''' </summary>
	Private Const AmountOfFields As Integer = 10


	''' <summary> static CTor for setting up custom property hashtables.</summary>
	Shared Sub New()
		' This runs before any instance is created or any shared property is read, so both
		' hashtables are never Nothing when accessed.
		SetupCustomPropertyHashtables()
	End Sub 

    ''' <summary>Create a new typed view.</summary>
	Public Sub New()
			' The name passed here is the same as the TableName set in InitClass.
			MyBase.New("StockLog")
			InitClass()
		End Sub 

	''' <summary>ctor which creates a new object using the passed in SerializationInfo and StreamingContext instances.</summary>
	Protected Sub New(ByVal info as SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
		' Deserialization restores the columns from the stream, so InitClass is not run again.
		' InitMembers rebinds the column fields by name. Without it those fields stay Nothing and
		' every row accessor fails.
		InitMembers()
	End Sub 

    ''' <summary>Fills this typedview with the data found in the database, using optional a filter and will use a relation set to join additional tables if specified</summary>
	Public Function Fill() As Boolean
		' Zero for the maximum number of items, page number and page size means no row limit and
		' no paging. Duplicates are kept.
		return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
	End Function 
    ''' <summary>Fills this typedview with the data found in the database, using optional a filter and will use a relation set to join additional tables if specified</summary>
	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
		return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
	End Function 
    ''' <summary>Fills this typedview with the data found in the database, using optional a filter and will use a relation set to join additional tables if specified</summary>
	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean) As Boolean
		' Passing False asks for distinct rows, so identical log lines collapse into one.
		return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
	End Function 


    ''' <summary>Fills this typedview with the data found in the database, using optional a filter and will use a relation set to join additional tables if specified</summary>
	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate) As Boolean
		return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
	End Function

	''' <summary>Fills this typedview with the data found in the database, using optional a filter and will use a relation set to join additional tables if specified</summary>
	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean
		return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
	End Function

	''' <summary>Fills this typedview with the data found in the database, using optional a filter and will use a relation set to join additional tables if specified</summary>
	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection) As Boolean
		return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
	End Function

	''' <summary>Fills this typedview with the data found in the database, using optional a filter and will use a relation set to join additional tables if specified</summary>
	Public Overridable Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		Dim dao As TypedListDAO
		Dim fields As IEntityFields = GetFields()
		dao = DAOFactory.CreateTypedListDAO()
		' This table is passed as the destination, so the loaded rows go into it. No relation set
		' is passed, so no extra tables are joined.
		Return dao.GetMultiAsDataTable(fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
	End Function


	''' <summary>Returns all row objects of type StockLogRow in this typed view</summary>
	''' <returns>array of StockLogRow objects</returns>
	Public Shadows Function [Select]() As StockLogRow()
		' The cast gives typed rows without copying each row.
		return CType(MyBase.Select, StockLogRow())
	End Function


	''' <summary>Returns all row objects of type StockLogRow in this typed view that match the passed filter</summary>
	''' <returns>array of StockLogRow objects</returns>
	Public Shadows Function [Select](ByVal filterExpression As String) As StockLogRow()
		return CType(MyBase.Select(filterExpression), StockLogRow())
	End Function


	''' <summary>Returns all row objects of type StockLogRow in this typed view that match the passed filter, sorted using the passed sort string. See .Net framework's documentation on DataTable.Select.</summary>
	''' <returns>array of StockLogRow objects</returns>
	Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As StockLogRow()
		return CType(MyBase.Select(filterExpression, sort), StockLogRow())
	End Function


	''' <summary>Returns all row objects of type StockLogRow in this typed view that match the passed filter, with the state passed filter using the passed sort string. See .Net framework's documentation on DataTable.Select.</summary>
	''' <returns>array of StockLogRow objects</returns>
	Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As StockLogRow()
		return CType(MyBase.Select(filterExpression, sort, recordStates), StockLogRow())
	End Function


    ''' <summary>Creates a new entity fields object for this typed view. Used for specifying the fields to return in a typed list.</summary>
    ''' <returns>EntityFields object</returns>
    Public Overridable Function GetFields() As IEntityFields Implements ITypedView.GetFields
        return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.StockLogTypedView)
    End Function

    ''' <summary>Gets the amount of rows in the database for this typed view, not skipping duplicates</summary>
    ''' <returns>Amount of rows in database</returns>
    Public Function GetDbCount() As Integer
        ' This count keeps duplicates, like the parameterless Fill.
        Return GetDbCount(True, Nothing, Nothing)
    End Function

    ''' <summary>Gets the amount of rows in the database for this typed view, while skipping or not skipping duplicates</summary>
    ''' <returns>Amount of rows in database</returns>
    Public Function GetDbCount(ByVal allowDuplicates As Boolean) As Integer
        Return GetDbCount(allowDuplicates, Nothing, Nothing)
    End Function

    ''' <summary>Gets the amount of rows in the database for this typed view that match the filter, while skipping or not skipping duplicates</summary>
    ''' <returns>Amount of rows in database</returns>
    Public Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal filter As IPredicateExpression) As Integer
        Return GetDbCount(allowDuplicates, filter, Nothing)
    End Function

    ''' <summary>Gets the amount of rows in the database for this typed view which match the filter and which would be loaded if the same parameters would be used with a Fill() call.
    ''' </summary>
    ''' <returns>Amount of rows in database</returns>
    Public Overridable Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal filter As IPredicateExpression, ByVal groupByClause As GroupByCollection) As Integer
        Dim dao As TypedListDAO
        ' The count builds its field set from the factory directly, so an override of GetFields
        ' changes what Fill loads but not what is counted here.
        Dim fields As IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.StockLogTypedView)
        dao = DAOFactory.CreateTypedListDAO()
        ' The count uses no relations, so it matches Fill only when Fill is given the same filter,
        ' grouping and duplicate setting.
        Return dao.GetDbCount(fields, Nothing, filter, Nothing, groupByClause, allowDuplicates)
    End Function

	''' <summary>Creates a new row instance of type StockLogRow using the passed in row builder.</summary>
	Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
		' Every row in this table is a StockLogRow, which the Item property and the Select
		' overloads rely on when they cast.
		Return New StockLogRow(rowBuilder)
	End Function

	''' <summary>Initializes the columns of this typed view.</summary>
	Protected Overrides Sub InitClass()
		' The same column name strings appear in InitMembers and SetupCustomPropertyHashtables. A
		' rename must be made in all three places or the column fields end up Nothing.
		Me.TableName = "StockLog"
		_columnTrxType = New DataColumn("TrxType", GetType(String), Nothing, MappingType.Element)
		' Every column is read-only, so the rows carry the values loaded by Fill rather than
		' values edited by callers.
		_columnTrxType.ReadOnly = True
		_columnTrxType.Caption = "TrxType"
		Me.Columns.Add(_columnTrxType)
		_columnTrxDate = New DataColumn("TrxDate", GetType(Date), Nothing, MappingType.Element)
		_columnTrxDate.ReadOnly = True
		_columnTrxDate.Caption = "TrxDate"
		Me.Columns.Add(_columnTrxDate)
		_columnTrxNo = New DataColumn("TrxNo", GetType(String), Nothing, MappingType.Element)
		_columnTrxNo.ReadOnly = True
		_columnTrxNo.Caption = "TrxNo"
		Me.Columns.Add(_columnTrxNo)
		_columnParty = New DataColumn("Party", GetType(String), Nothing, MappingType.Element)
		_columnParty.ReadOnly = True
		_columnParty.Caption = "Party"
		Me.Columns.Add(_columnParty)
		_columnPartyName = New DataColumn("PartyName", GetType(String), Nothing, MappingType.Element)
		_columnPartyName.ReadOnly = True
		_columnPartyName.Caption = "PartyName"
		Me.Columns.Add(_columnPartyName)
		' The quantity is a Double, so fractional quantities are kept.
		_columnQty = New DataColumn("Qty", GetType(Double), Nothing, MappingType.Element)
		_columnQty.ReadOnly = True
		_columnQty.Caption = "Qty"
		Me.Columns.Add(_columnQty)
		_columnPartyNameAr = New DataColumn("PartyNameAr", GetType(String), Nothing, MappingType.Element)
		_columnPartyNameAr.ReadOnly = True
		_columnPartyNameAr.Caption = "PartyNameAr"
		Me.Columns.Add(_columnPartyNameAr)
		_columnStrTransactionTypeEn = New DataColumn("StrTransactionTypeEn", GetType(String), Nothing, MappingType.Element)
		_columnStrTransactionTypeEn.ReadOnly = True
		_columnStrTransactionTypeEn.Caption = "StrTransactionTypeEn"
		Me.Columns.Add(_columnStrTransactionTypeEn)
		_columnStrTransactionTypeAr = New DataColumn("StrTransactionTypeAr", GetType(String), Nothing, MappingType.Element)
		_columnStrTransactionTypeAr.ReadOnly = True
		_columnStrTransactionTypeAr.Caption = "StrTransactionTypeAr"
		Me.Columns.Add(_columnStrTransactionTypeAr)
		_columnTrxProduct = New DataColumn("TrxProduct", GetType(String), Nothing, MappingType.Element)
		_columnTrxProduct.ReadOnly = True
		_columnTrxProduct.Caption = "TrxProduct"
		Me.Columns.Add(_columnTrxProduct)
		' This runs only after all ten columns exist, so any handler can rely on the full schema.
		OnInitialized()
	End Sub

	''' <summary>Binds the column members to the columns of this typed view.</summary>
	Private Sub InitMembers()
		_columnTrxType = Me.Columns("TrxType")
		_columnTrxDate = Me.Columns("TrxDate")
		_columnTrxNo = Me.Columns("TrxNo")
		_columnParty = Me.Columns("Party")
		_columnPartyName = Me.Columns("PartyName")
		_columnQty = Me.Columns("Qty")
		_columnPartyNameAr = Me.Columns("PartyNameAr")
		_columnStrTransactionTypeEn = Me.Columns("StrTransactionTypeEn")
		_columnStrTransactionTypeAr = Me.Columns("StrTransactionTypeAr")
		_columnTrxProduct = Me.Columns("TrxProduct")
	End Sub

	''' <summary>Sets up the custom property hashtables of this typed view and its fields.</summary>
	Private Shared Sub SetupCustomPropertyHashtables()
		' Each field gets its own empty table. The keys must match the column names set in
		' InitClass.
		_customProperties = New Hashtable()
		_fieldsCustomProperties = New Hashtable()
		Dim fieldHashtable As Hashtable = Nothing
		fieldHashtable = New Hashtable()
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
		_fieldsCustomProperties.Add("PartyNameAr", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("TrxProduct", fieldHashtable)
	End Sub

	''' <summary>Gets the type of the rows of this typed view.</summary>
	Protected Overrides Function GetRowType() As Type
		' The base Select results are cast to StockLogRow() arrays, and that cast only holds while
		' this returns StockLogRow.
		Return GetType(StockLogRow)
	End Function

	''' <summary>Clones this typed view.</summary>
	Public Overrides Function Clone() As DataTable
		Dim cloneToReturn As StockLogTypedView = CType(MyBase.Clone(), StockLogTypedView)
		' The base clone has its own column objects. Rebinding here makes the clone's column
		' fields point at its own columns instead of staying unset.
		cloneToReturn.InitMembers()
		Return cloneToReturn
	End Function

	''' <summary>Creates a new instance of this typed view.</summary>
	Protected Overrides Function CreateInstance() As DataTable
		' DataTable calls this when it needs a new table of the same type, as when cloning. The
		' public constructor runs InitClass, so the new table has all its columns.
		Return New StockLogTypedView()
	End Function

	#Region "Class Property Declarations"
	''' <summary>Gets the amount of rows in this typed view.</summary>
	Public ReadOnly Property Count() As Integer
		Get
			' This is the number of rows loaded locally. GetDbCount gives the number of rows in
			' the database.
			Return Me.Rows.Count
		End Get
	End Property

	Public Shared ReadOnly Property CustomProperties() As Hashtable
		Get
			return _customProperties
		End Get
	End Property

	''' <summary>
	''' This is hidden from property browsers. It gives per-instance access to the shared
	''' CustomProperties table.
	''' </summary>
	<System.ComponentModel.Browsable(false)>
	Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
		Get
			return CustomProperties
		End Get
	End Property

	Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
		Get
			return _fieldsCustomProperties
		End Get
	End Property

	<System.ComponentModel.Browsable(false)>
	Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
		Get
			return FieldsCustomProperties
		End Get
	End Property

	Default Public ReadOnly Property Item(ByVal index As Integer) As StockLogRow
		Get
			' An index outside the loaded rows throws from the Rows collection.
			return CType(Me.Rows(index), StockLogRow)
		End Get
	End Property

	Friend ReadOnly Property TrxTypeColumn() As DataColumn
		Get
			Return _columnTrxType
		End Get
	End Property

	Friend ReadOnly Property TrxDateColumn() As DataColumn
		Get
			Return _columnTrxDate
		End Get
	End Property

	Friend ReadOnly Property TrxNoColumn() As DataColumn
		Get
			Return _columnTrxNo
		End Get
	End Property

	Friend ReadOnly Property PartyColumn() As DataColumn
		Get
			Return _columnParty
		End Get
	End Property

	Friend ReadOnly Property PartyNameColumn() As DataColumn
		Get
			Return _columnPartyName
		End Get
	End Property

	Friend ReadOnly Property QtyColumn() As DataColumn
		Get
			Return _columnQty
		End Get
	End Property

	Friend ReadOnly Property PartyNameArColumn() As DataColumn
		Get
			Return _columnPartyNameAr
		End Get
	End Property

	Friend ReadOnly Property StrTransactionTypeEnColumn() As DataColumn
		Get
			Return _columnStrTransactionTypeEn
		End Get
	End Property

	Friend ReadOnly Property StrTransactionTypeArColumn() As DataColumn
		Get
			Return _columnStrTransactionTypeAr
		End Get
	End Property

	Friend ReadOnly Property TrxProductColumn() As DataColumn
		Get
			Return _columnTrxProduct
		End Get
	End Property

	#End Region

End Class

''' <summary>TypedViewRow for the typed view 'StockLog' </summary>
Public Class StockLogRow
	Inherits DataRow

    Private _parent As StockLogTypedView

	Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
		MyBase.New(rowBuilder)
        ' A row reads every value through the column fields of its parent table. The cast assumes
        ' the row was built for a StockLogTypedView, which NewRowFromBuilder guarantees.
        _parent = CType(Me.Table, StockLogTypedView)
	End Sub


	Public Property TrxType() As String
		Get
			If IsTrxTypeNull() then
				' A database null returns TypeDefaultValue's value for the type instead of failing
				' the cast on DBNull. Call IsTrxTypeNull to tell a real null from that default.
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
			end if
			Return CType(Me(_parent.TrxTypeColumn), String)
		End Get
		Set
			Me(_parent.TrxTypeColumn) = value
		End Set
	End Property

	Public Function IsTrxTypeNull() As Boolean
		Return IsNull(_parent.TrxTypeColumn)
	End Function

	Public Sub SetTrxTypeNull()
		Me(_parent.TrxTypeColumn) = System.Convert.DBNull
	End Sub

	Public Property TrxDate() As Date
		Get
			If IsTrxDateNull() then
				' A null date comes back as TypeDefaultValue's Date value, so check IsTrxDateNull
				' before treating the result as a real transaction date.
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(Date)), Date)
			end if
			Return CType(Me(_parent.TrxDateColumn), Date)
		End Get
		Set
			Me(_parent.TrxDateColumn) = value
		End Set
	End Property

	Public Function IsTrxDateNull() As Boolean
		Return IsNull(_parent.TrxDateColumn)
	End Function

	Public Sub SetTrxDateNull()
		Me(_parent.TrxDateColumn) = System.Convert.DBNull
	End Sub

	Public Property TrxNo() As String
		Get
			If IsTrxNoNull() then
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
			end if
			Return CType(Me(_parent.TrxNoColumn), String)
		End Get
		Set
			Me(_parent.TrxNoColumn) = value
		End Set
	End Property

	Public Function IsTrxNoNull() As Boolean
		Return IsNull(_parent.TrxNoColumn)
	End Function

	Public Sub SetTrxNoNull()
		Me(_parent.TrxNoColumn) = System.Convert.DBNull
	End Sub

	Public Property Party() As String
		Get
			If IsPartyNull() then
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
			end if
			Return CType(Me(_parent.PartyColumn), String)
		End Get
		Set
			Me(_parent.PartyColumn) = value
		End Set
	End Property

	Public Function IsPartyNull() As Boolean
		Return IsNull(_parent.PartyColumn)
	End Function

	Public Sub SetPartyNull()
		Me(_parent.PartyColumn) = System.Convert.DBNull
	End Sub

	Public Property PartyName() As String
		Get
			If IsPartyNameNull() then
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
			end if
			Return CType(Me(_parent.PartyNameColumn), String)
		End Get
		Set
			Me(_parent.PartyNameColumn) = value
		End Set
	End Property

	Public Function IsPartyNameNull() As Boolean
		Return IsNull(_parent.PartyNameColumn)
	End Function

	Public Sub SetPartyNameNull()
		Me(_parent.PartyNameColumn) = System.Convert.DBNull
	End Sub

	Public Property Qty() As Double
		Get
			If IsQtyNull() then
				' A null quantity comes back as TypeDefaultValue's Double value, so use IsQtyNull
				' to tell a missing quantity from a zero.
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
			end if
			Return CType(Me(_parent.QtyColumn), Double)
		End Get
		Set
			Me(_parent.QtyColumn) = value
		End Set
	End Property

	Public Function IsQtyNull() As Boolean
		Return IsNull(_parent.QtyColumn)
	End Function

	Public Sub SetQtyNull()
		Me(_parent.QtyColumn) = System.Convert.DBNull
	End Sub

	Public Property PartyNameAr() As String
		Get
			If IsPartyNameArNull() then
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
			end if
			Return CType(Me(_parent.PartyNameArColumn), String)
		End Get
		Set
			Me(_parent.PartyNameArColumn) = value
		End Set
	End Property

	Public Function IsPartyNameArNull() As Boolean
		Return IsNull(_parent.PartyNameArColumn)
	End Function

	Public Sub SetPartyNameArNull()
		Me(_parent.PartyNameArColumn) = System.Convert.DBNull
	End Sub

	Public Property StrTransactionTypeEn() As String
		Get
			If IsStrTransactionTypeEnNull() then
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
			end if
			Return CType(Me(_parent.StrTransactionTypeEnColumn), String)
		End Get
		Set
			Me(_parent.StrTransactionTypeEnColumn) = value
		End Set
	End Property

	Public Function IsStrTransactionTypeEnNull() As Boolean
		Return IsNull(_parent.StrTransactionTypeEnColumn)
	End Function

	Public Sub SetStrTransactionTypeEnNull()
		Me(_parent.StrTransactionTypeEnColumn) = System.Convert.DBNull
	End Sub

	Public Property StrTransactionTypeAr() As String
		Get
			If IsStrTransactionTypeArNull() then
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
			end if
			Return CType(Me(_parent.StrTransactionTypeArColumn), String)
		End Get
		Set
			Me(_parent.StrTransactionTypeArColumn) = value
		End Set
	End Property

	Public Function IsStrTransactionTypeArNull() As Boolean
		Return IsNull(_parent.StrTransactionTypeArColumn)
	End Function

	Public Sub SetStrTransactionTypeArNull()
		Me(_parent.StrTransactionTypeArColumn) = System.Convert.DBNull
	End Sub

	Public Property TrxProduct() As String
		Get
			If IsTrxProductNull() then
				Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
			end if
			Return CType(Me(_parent.TrxProductColumn), String)
		End Get
		Set
			Me(_parent.TrxProductColumn) = value
		End Set
	End Property

	Public Function IsTrxProductNull() As Boolean
		Return IsNull(_parent.TrxProductColumn)
	End Function

	Public Sub SetTrxProductNull()
		Me(_parent.TrxProductColumn) = System.Convert.DBNull
	End Sub


End Class

End Namespace
