' Holds rows of the Audit database view as a table of read-only AuditRow records with 19 columns,
' and loads them through the data-access layer. Every Fill overload forwards to the
' eight-parameter Fill, which takes its field definitions from GetFields and asks a new
' TypedListDAO to load the matching rows into this table. The GetDbCount overloads forward in the
' same way to one method that asks the DAO for a row count. The column fields are created by
' InitClass when the table is built with New. When the table is restored by deserialization or by
' Clone, InitMembers rebinds them by name instead. Two shared hashtables of custom properties are
' built once, when the type is first used, and every instance reads the same ones.
Option Strict Off
Option Explicit On
Imports System
Imports System.Data
Imports System.Collections
Imports System.Runtime.Serialization
Imports System.ComponentModel
#Region "Library using statements"
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
#End Region
Namespace TypedViewClasses
''' <summary>Typed view class for the Audit view.</summary>
<Serializable(),ToolboxItem(true),DesignerCategory("Code"),DesignTimeVisible(true)> _
Public Class AuditTypedView
	Inherits TypedViewBase(Of AuditRow)
	Implements ITypedView

	''' <summary>
	''' Each column field is Nothing until InitClass or InitMembers sets it; the Friend column
	''' properties below return these fields directly.
	''' </summary>
	Private _columnAutoId As DataColumn
	Private _columnTrxNo As DataColumn
	Private _columnUserId As DataColumn
	Private _columnUserName As DataColumn
	Private _columnSourceTrxId As DataColumn
	Private _columnTrxDate As DataColumn
	Private _columnComputerName As DataColumn
	Private _columnScreenId As DataColumn
	Private _columnScreenNameA As DataColumn
	Private _columnScreenNameE As DataColumn
	Private _columnSerialNo As DataColumn
	Private _columnFieldName As DataColumn
	Private _columnTrxType As DataColumn
	Private _columnTrxTypeE As DataColumn
	Private _columnTrxTypeA As DataColumn
	Private _columnOldValueE As DataColumn
	Private _columnOldValueA As DataColumn
	Private _columnNewValueE As DataColumn
	Private _columnNewValueA As DataColumn
	''' <summary>
	''' Shared by every instance and created empty by SetupCustomPropertyHashtables; nothing in this
	''' class adds entries to it.
	''' </summary>
	Private Shared _customProperties As Hashtable
	''' <summary>
	''' Keyed by column name; each value is a separate, initially empty Hashtable for that column's
	''' custom properties.
	''' </summary>
	Private Shared _fieldsCustomProperties As Hashtable
	''' <summary>
	''' Equals the number of column fields, the columns added in InitClass and the keys added in
	''' SetupCustomPropertyHashtables; adding a column means changing all of them together.
	''' </summary>
	Private Const AmountOfFields As Integer = 19

	''' <summary>
	''' The shared constructor runs once before the type is first used, so both hashtables exist
	''' before any instance or shared property can read them.
	''' </summary>
	Shared Sub New()
		SetupCustomPropertyHashtables()
	End Sub

	''' <summary>
	''' The base receives the table name, and InitClass then creates and adds all 19 columns before
	''' the instance is returned.
	''' </summary>
	Public Sub New()
		MyBase.New("Audit")
		InitClass()
	End Sub

	''' <summary>
	''' The base restores the table, columns included, from the serialized data. InitMembers
	''' therefore only looks the columns up by name. Calling InitClass here would add columns whose
	''' names already exist, which the DataColumnCollection rejects.
	''' </summary>
	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
		InitMembers()
	End Sub

#Region "Class Factory method"
	''' <summary>Fills this typed view with data from the database.</summary>
	Public Function Fill() As Boolean
		' Loads with no sort, filter, transaction or group-by, with duplicates allowed, and with 0
		' passed for the row limit, page number and page size.
		Return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
	End Function

	''' <summary>Fills this typed view with data from the database.</summary>
	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Each shorter overload keeps the arguments it was given and forwards to the
		' eight-parameter Fill, passing Nothing or 0 for the rest.
		Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
	End Function

	''' <summary>Fills this typed view with data from the database.</summary>
	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal allowDuplicates As Boolean) As Boolean
		' allowDuplicates is passed on unchanged to the DAO's query.
		Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
	End Function

	''' <summary>Fills this typed view with data from the database.</summary>
	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
		Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
	End Function

	''' <summary>Fills this typed view with data from the database.</summary>
	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As Boolean
		Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
	End Function

	''' <summary>Fills this typed view with data from the database.</summary>
	Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Boolean
		Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
	End Function

	''' <summary>Fills this typed view with data from the database.</summary>
	Public Overridable Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' GetFields is Overridable, so a subclass can change the fields used here. GetDbCount
		' builds its fields directly, so such an override does not change the count.
		Dim fields As IEntityFields = Me.GetFields()
		' A new DAO is created on every call, and no DAO is kept between loads.
		Dim dao As TypedListDAO = DAOFactory.CreateTypedListDAO()
		' Me is the destination table, so rows land in this instance, and the Boolean result comes
		' straight from the DAO. The argument after selectFilter is always Nothing from this
		' class.
		Return dao.GetMultiAsDataTable(fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
	End Function

	''' <summary>
	''' The base Select returns DataRow(), and DataTable builds that array with the type reported by
	''' GetRowType. The DirectCast to AuditRow() therefore depends on GetRowType returning AuditRow.
	''' </summary>
	Public Shadows Function [Select]() As AuditRow()
		Return DirectCast(MyBase.Select(),AuditRow())
	End Function

	''' <summary>
	''' The filter expression runs against rows already in memory, using DataTable expression
	''' syntax; it does not query the database.
	''' </summary>
	Public Shadows Function [Select](ByVal filterExpression As String) As AuditRow()
		Return DirectCast(MyBase.Select(filterExpression),AuditRow())
	End Function

	Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As AuditRow()
		Return DirectCast(MyBase.Select(filterExpression, sort),AuditRow())
	End Function

	''' <summary>
	''' recordStates limits the match to rows in the given DataViewRowState, for example only Added
	''' or only Unchanged rows.
	''' </summary>
	Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As System.Data.DataViewRowState) As AuditRow()
		Return DirectCast(MyBase.Select(filterExpression, sort, recordStates),AuditRow())
	End Function

	''' <summary>Gets the EntityFields object which this typed view will use.</summary>
	Public Overridable Function GetFields() As IEntityFields
		' Chooses the field set by the TypedViewType value for this view, so Fill and GetDbCount
		' query the same fields.
		Return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.AuditTypedView)
	End Function

	''' <summary>Retrieves the count of rows which would be returned when the passed filter is used to fill this typed view.</summary>
	Public Function GetDbCount() As Integer
		' Counts every row of the view, with duplicates allowed and no filter or grouping.
		Return GetDbCount(true, Nothing, Nothing)
	End Function

	''' <summary>Retrieves the count of rows which would be returned when the passed filter is used to fill this typed view.</summary>
	Public Function GetDbCount(ByVal allowDuplicates As Boolean) As Integer
		Return GetDbCount(allowDuplicates, Nothing, Nothing)
	End Function

	''' <summary>Retrieves the count of rows which would be returned when the passed filter is used to fill this typed view.</summary>
	Public Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression) As Integer
		Return GetDbCount(allowDuplicates, Filter, Nothing)
	End Function

	''' <summary>Retrieves the count of rows which would be returned when the passed filter is used to fill this typed view.</summary>
	Public Overridable Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression, ByVal groupByClause As GroupByCollection) As Integer
		' Fields are built here without GetFields, so the count always uses the default field set.
		Dim fields as IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.AuditTypedView)
		Dim dao As TypedListDAO = DAOFactory.CreateTypedListDAO()
		' The group-by argument here is the concrete GroupByCollection, whereas Fill takes
		' IGroupByCollection.
		Return dao.GetDbCount(fields, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
	End Function

#End Region

	''' <summary>
	''' DataTable calls this for every new row, so each row in the table is an AuditRow; Item and
	''' the Select overloads cast on that basis.
	''' </summary>
	Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder as System.Data.DataRowBuilder) As DataRow
			return new AuditRow(rowBuilder)
	End Function

	''' <summary>
	''' The order of adding sets each column's ordinal. Every column is marked ReadOnly, so a value
	''' cannot be changed once its row is in the table.
	''' </summary>
	Protected Overrides Sub InitClass()
		Me.TableName = "Audit"
		' Expression is Nothing, so the column stores values rather than computing them;
		' MappingType.Element writes it as an XML element.
		_columnAutoId = New DataColumn("AutoId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
		_columnAutoId.ReadOnly = True
		_columnAutoId.Caption = "AutoId"
		Me.Columns.Add(_columnAutoId)
		_columnTrxNo = New DataColumn("TrxNo", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
		_columnTrxNo.ReadOnly = True
		_columnTrxNo.Caption = "TrxNo"
		Me.Columns.Add(_columnTrxNo)
		_columnUserId = New DataColumn("UserId", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnUserId.ReadOnly = True
		_columnUserId.Caption = "UserId"
		Me.Columns.Add(_columnUserId)
		_columnUserName = New DataColumn("UserName", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnUserName.ReadOnly = True
		_columnUserName.Caption = "UserName"
		Me.Columns.Add(_columnUserName)
		_columnSourceTrxId = New DataColumn("SourceTrxId", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnSourceTrxId.ReadOnly = True
		_columnSourceTrxId.Caption = "SourceTrxId"
		Me.Columns.Add(_columnSourceTrxId)
		' TrxDate is the only DateTime column; AutoId, TrxNo and TrxType are Int32, and the rest
		' are String.
		_columnTrxDate = New DataColumn("TrxDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
		_columnTrxDate.ReadOnly = True
		_columnTrxDate.Caption = "TrxDate"
		Me.Columns.Add(_columnTrxDate)
		_columnComputerName = New DataColumn("ComputerName", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnComputerName.ReadOnly = True
		_columnComputerName.Caption = "ComputerName"
		Me.Columns.Add(_columnComputerName)
		_columnScreenId = New DataColumn("ScreenId", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnScreenId.ReadOnly = True
		_columnScreenId.Caption = "ScreenId"
		Me.Columns.Add(_columnScreenId)
		_columnScreenNameA = New DataColumn("ScreenNameA", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnScreenNameA.ReadOnly = True
		_columnScreenNameA.Caption = "ScreenNameA"
		Me.Columns.Add(_columnScreenNameA)
		_columnScreenNameE = New DataColumn("ScreenNameE", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnScreenNameE.ReadOnly = True
		_columnScreenNameE.Caption = "ScreenNameE"
		Me.Columns.Add(_columnScreenNameE)
		_columnSerialNo = New DataColumn("SerialNo", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnSerialNo.ReadOnly = True
		_columnSerialNo.Caption = "SerialNo"
		Me.Columns.Add(_columnSerialNo)
		_columnFieldName = New DataColumn("FieldName", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnFieldName.ReadOnly = True
		_columnFieldName.Caption = "FieldName"
		Me.Columns.Add(_columnFieldName)
		_columnTrxType = New DataColumn("TrxType", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
		_columnTrxType.ReadOnly = True
		_columnTrxType.Caption = "TrxType"
		Me.Columns.Add(_columnTrxType)
		_columnTrxTypeE = New DataColumn("TrxTypeE", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnTrxTypeE.ReadOnly = True
		_columnTrxTypeE.Caption = "TrxTypeE"
		Me.Columns.Add(_columnTrxTypeE)
		_columnTrxTypeA = New DataColumn("TrxTypeA", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnTrxTypeA.ReadOnly = True
		_columnTrxTypeA.Caption = "TrxTypeA"
		Me.Columns.Add(_columnTrxTypeA)
		_columnOldValueE = New DataColumn("OldValueE", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnOldValueE.ReadOnly = True
		_columnOldValueE.Caption = "OldValueE"
		Me.Columns.Add(_columnOldValueE)
		_columnOldValueA = New DataColumn("OldValueA", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnOldValueA.ReadOnly = True
		_columnOldValueA.Caption = "OldValueA"
		Me.Columns.Add(_columnOldValueA)
		_columnNewValueE = New DataColumn("NewValueE", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnNewValueE.ReadOnly = True
		_columnNewValueE.Caption = "NewValueE"
		Me.Columns.Add(_columnNewValueE)
		_columnNewValueA = New DataColumn("NewValueA", GetType(System.String), Nothing, System.Data.MappingType.Element)
		_columnNewValueA.ReadOnly = True
		_columnNewValueA.Caption = "NewValueA"
		Me.Columns.Add(_columnNewValueA)
		' Runs only after all 19 columns exist, so any handling of the initialized table sees the
		' full schema.
		OnInitialized()
	End Sub

	''' <summary>
	''' Columns(name) returns Nothing for a name that is not present. A renamed column would
	''' therefore leave its field Nothing without any error here.
	''' </summary>
	Private Sub InitMembers()
		_columnAutoId = Me.Columns("AutoId")
		_columnTrxNo = Me.Columns("TrxNo")
		_columnUserId = Me.Columns("UserId")
		_columnUserName = Me.Columns("UserName")
		_columnSourceTrxId = Me.Columns("SourceTrxId")
		_columnTrxDate = Me.Columns("TrxDate")
		_columnComputerName = Me.Columns("ComputerName")
		_columnScreenId = Me.Columns("ScreenId")
		_columnScreenNameA = Me.Columns("ScreenNameA")
		_columnScreenNameE = Me.Columns("ScreenNameE")
		_columnSerialNo = Me.Columns("SerialNo")
		_columnFieldName = Me.Columns("FieldName")
		_columnTrxType = Me.Columns("TrxType")
		_columnTrxTypeE = Me.Columns("TrxTypeE")
		_columnTrxTypeA = Me.Columns("TrxTypeA")
		_columnOldValueE = Me.Columns("OldValueE")
		_columnOldValueA = Me.Columns("OldValueA")
		_columnNewValueE = Me.Columns("NewValueE")
		_columnNewValueA = Me.Columns("NewValueA")
	End Sub

	''' <summary>
	''' Hashtable.Add throws ArgumentException on a duplicate key, so each column name must be added
	''' only once.
	''' </summary>
	Private Shared Sub SetupCustomPropertyHashtables()
		_customProperties = New Hashtable()
		_fieldsCustomProperties = New Hashtable()
		Dim fieldHashtable As Hashtable = Nothing
		' A new Hashtable is made before each Add, so no two columns share one property table.
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("AutoId", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("TrxNo", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("UserId", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("UserName", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("SourceTrxId", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("TrxDate", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("ComputerName", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("ScreenId", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("ScreenNameA", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("ScreenNameE", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("SerialNo", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("FieldName", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("TrxType", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("TrxTypeE", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("TrxTypeA", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("OldValueE", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("OldValueA", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("NewValueE", fieldHashtable)
		fieldHashtable = New Hashtable()
		_fieldsCustomProperties.Add("NewValueA", fieldHashtable)
	End Sub

	''' <summary>
	''' DataTable uses this type when it creates row arrays, which lets the Select casts work.
	''' </summary>
	Protected Overrides Function GetRowType() As System.Type
		Return GetType(AuditRow)
	End Function

	''' <summary>
	''' The base Clone copies the schema without the data. InitMembers then rebinds the column
	''' fields to the columns the clone actually holds, so its column properties point into the
	''' clone and not into this table.
	''' </summary>
	Public Overrides Function Clone() As DataTable
		Dim cloneToReturn As AuditTypedView = DirectCast(MyBase.Clone(), AuditTypedView)
		cloneToReturn.InitMembers()
		Return cloneToReturn
	End Function

	''' <summary>
	''' DataTable calls this when it needs a new table of this type; going through New means
	''' InitClass runs for it.
	''' </summary>
	Protected Overrides Function CreateInstance() As DataTable
		Return New AuditTypedView()
	End Function

	Public ReadOnly Property Count() As Integer
		Get
			' Same value as Rows.Count and includes rows in every state, deleted rows among them.
			Return Me.Rows.Count
		End Get
	End Property

	''' <summary>Returns the hashtable with the custom properties for this typed view.</summary>
	Public Shared ReadOnly Property CustomProperties() As Hashtable
		Get
			' Returns the shared table itself, so a change made through it is seen by every
			' instance.
			Return _customProperties
		End Get
	End Property

	''' <summary>Returns the hashtable with the custom properties for this typed view.</summary>
	<Browsable(False)> _
	Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
		Get
			' Gives instance-level, overridable access to the shared table; Browsable(False) keeps
			' it out of designer property grids.
			Return CustomProperties
		End Get
	End Property

	''' <summary>Returns the hashtable with the custom properties for the fields of this typed view.</summary>
	Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
		Get
			' Each column name maps to its own Hashtable; all of them start empty.
			Return _fieldsCustomProperties
		End Get
	End Property

	''' <summary>Returns the hashtable with the custom properties for the fields of this typed view.</summary>
	<Browsable(False)> _
	Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
		Get
			Return FieldsCustomProperties
		End Get
	End Property

	Default Public ReadOnly Property Item(index As Integer) As AuditRow
		Get
			' Rows(index) throws IndexOutOfRangeException when index is negative or not less than
			' Count. The cast holds because NewRowFromBuilder creates every row.
			Return DirectCast(Me.Rows(index),AuditRow)
		End Get
	End Property

	Friend ReadOnly Property AutoIdColumn() As DataColumn
		Get
			' The column properties can be used only inside this assembly. Each returns Nothing
			' until InitClass or InitMembers has run.
			Return _columnAutoId
		End Get
	End Property

	Friend ReadOnly Property TrxNoColumn() As DataColumn
		Get
			Return _columnTrxNo
		End Get
	End Property

	Friend ReadOnly Property UserIdColumn() As DataColumn
		Get
			Return _columnUserId
		End Get
	End Property

	Friend ReadOnly Property UserNameColumn() As DataColumn
		Get
			Return _columnUserName
		End Get
	End Property

	Friend ReadOnly Property SourceTrxIdColumn() As DataColumn
		Get
			Return _columnSourceTrxId
		End Get
	End Property

	Friend ReadOnly Property TrxDateColumn() As DataColumn
		Get
			Return _columnTrxDate
		End Get
	End Property

	Friend ReadOnly Property ComputerNameColumn() As DataColumn
		Get
			Return _columnComputerName
		End Get
	End Property

	Friend ReadOnly Property ScreenIdColumn() As DataColumn
		Get
			Return _columnScreenId
		End Get
	End Property

	Friend ReadOnly Property ScreenNameAColumn() As DataColumn
		Get
			Return _columnScreenNameA
		End Get
	End Property

	Friend ReadOnly Property ScreenNameEColumn() As DataColumn
		Get
			Return _columnScreenNameE
		End Get
	End Property

	Friend ReadOnly Property SerialNoColumn() As DataColumn
		Get
			Return _columnSerialNo
		End Get
	End Property

	Friend ReadOnly Property FieldNameColumn() As DataColumn
		Get
			Return _columnFieldName
		End Get
	End Property

	Friend ReadOnly Property TrxTypeColumn() As DataColumn
		Get
			Return _columnTrxType
		End Get
	End Property

	Friend ReadOnly Property TrxTypeEColumn() As DataColumn
		Get
			Return _columnTrxTypeE
		End Get
	End Property

	Friend ReadOnly Property TrxTypeAColumn() As DataColumn
		Get
			Return _columnTrxTypeA
		End Get
	End Property

	Friend ReadOnly Property OldValueEColumn() As DataColumn
		Get
			Return _columnOldValueE
		End Get
	End Property

	Friend ReadOnly Property OldValueAColumn() As DataColumn
		Get
			Return _columnOldValueA
		End Get
	End Property

	Friend ReadOnly Property NewValueEColumn() As DataColumn
		Get
			Return _columnNewValueE
		End Get
	End Property

	Friend ReadOnly Property NewValueAColumn() As DataColumn
		Get
			' Like the other column properties, this follows the rebinding InitMembers performs
			' after Clone or deserialization.
			Return _columnNewValueA
		End Get
	End Property

End Class

End Namespace
