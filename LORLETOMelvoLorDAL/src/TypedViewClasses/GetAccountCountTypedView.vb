' Loads the GetAccountCount typed view into a DataTable and exposes its two columns, TotalUses and
' StrAccountId, through typed rows. Every Fill overload forwards to the eight-argument Fill, which
' gets its fields from GetFields and asks a TypedListDAO from DAOFactory to fill this table.
' GetDbCount asks the same kind of DAO for a row count instead of the rows. The table's columns
' are created once in InitClass and cached in fields. InitMembers re-reads those fields after
' cloning or deserialization, and GetAccountCountRow reads its cells through them. Shared
' hashtables of custom properties are built once, by the shared constructor, and shared by every
' instance.
Imports System
Imports System.Collections
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
#Region "Class GetAccountCountTypedView"
Namespace TypedViewClasses
	<Serializable(), System.ComponentModel.DesignerCategory("Code")> _
	<System.ComponentModel.ToolboxItem(True)> _
	<System.ComponentModel.DesignTimeVisible(True)> _
	Public Class GetAccountCountTypedView
		Inherits TypedViewBase(Of GetAccountCountRow)
		Implements ITypedView

		#Region "Class Member Declarations"
		''' <summary>
		''' These cached columns are what the row properties read through. They must always point at
		''' columns in this table's own Columns collection.
		''' </summary>
		Private _columnTotalUses As DataColumn
		Private _columnStrAccountId As DataColumn
		''' <summary>
		''' These tables are shared by all instances. They are created once in the shared
		''' constructor, so a change made through any instance is visible to every other.
		''' </summary>
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
		#End Region

		''' <summary>
		''' This matches the two columns created in InitClass.
		''' </summary>
		Private Const AmountOfFields As Integer = 2

		#Region "Class Method Declarations"
		''' <summary>
		''' The shorter overloads only fill in the missing arguments. For example, this one passes a
		''' limit of 0, no sort, True for allowDuplicates, no filter, no transaction, no group by,
		''' and 0 for both page number and page size.
		''' </summary>
		Public Overloads Function Fill() As Boolean
			Return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function

		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function

		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function

		Public Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function

		''' <summary>
		''' The fields come from the overridable GetFields, so a subclass can change the selected
		''' fields. Me is passed as the target, so the results land in this table's rows. The
		''' Boolean result comes straight from the DAO.
		''' </summary>
		Public Overridable Overloads Function Fill(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim dao As TypedListDAO
			Dim fields As IEntityFields = Me.GetFields()
			dao = DAOFactory.CreateTypedListDAO()
			Return dao.GetMultiAsDataTable(fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Each Select overload casts the base DataRow array to GetAccountCountRow(). That works
		''' only if the base builds its array with the row type that GetRowType reports; otherwise
		''' CType raises InvalidCastException.
		''' </summary>
		Public Shadows Function [Select]() As GetAccountCountRow()
			Return CType(MyBase.Select(), GetAccountCountRow())
		End Function

		Public Shadows Function [Select](ByVal filterExpression As String) As GetAccountCountRow()
			Return CType(MyBase.Select(filterExpression), GetAccountCountRow())
		End Function

		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As GetAccountCountRow()
			Return CType(MyBase.Select(filterExpression, sort), GetAccountCountRow())
		End Function

		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As GetAccountCountRow()
			Return CType(MyBase.Select(filterExpression, sort, recordStates), GetAccountCountRow())
		End Function

		''' <summary>
		''' Builds a new fields object for this view on each call.
		''' </summary>
		Public Overridable Function GetFields() As IEntityFields 
			Return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.GetAccountCountTypedView)
		End Function

		Public Function GetDbCount() As Integer
			Return GetDbCount(True, Nothing, Nothing)
		End Function

		Public Function GetDbCount(ByVal allowDuplicates As Boolean) As Integer
			Return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		Public Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression) As Integer
			Return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function

		''' <summary>
		''' The fields are built directly from EntityFieldsFactory, not through GetFields. An
		''' override of GetFields therefore changes what Fill loads but not what is counted here.
		''' Unlike Fill, the filter must be an IPredicateExpression and the group by a concrete
		''' GroupByCollection.
		''' </summary>
		Public Overridable Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression, ByVal groupByClause As GroupByCollection) As Integer
			Dim dao As TypedListDAO
			Dim fields As IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.GetAccountCountTypedView)
			dao = DAOFactory.CreateTypedListDAO()
			Return dao.GetDbCount(fields, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function

		''' <summary>
		''' DataTable calls this whenever it creates a row, which guarantees that every row in this
		''' table is a GetAccountCountRow.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			Return New GetAccountCountRow(rowBuilder)
		End Function

		''' <summary>
		''' This runs only from the public constructor. The columns are read-only, so assigning
		''' through the row setters on a row already in this table raises ReadOnlyException.
		''' </summary>
		Protected Overrides Sub InitClass()
			TableName = "GetAccountCount"
			_columnTotalUses = New DataColumn("TotalUses", GetType(Double), Nothing, System.Data.MappingType.Element)
			_columnTotalUses.ReadOnly = True
			_columnTotalUses.Caption = "TotalUses"
			MyBase.Columns.Add(_columnTotalUses)
			_columnStrAccountId = New DataColumn("StrAccountId", GetType(String), Nothing, System.Data.MappingType.Element)
			_columnStrAccountId.ReadOnly = True
			_columnStrAccountId.Caption = "StrAccountId"
			MyBase.Columns.Add(_columnStrAccountId)
			' This is called only after both columns exist, so any code run by OnInitialized sees
			' the complete schema.
			OnInitialized()
		End Sub

		''' <summary>
		''' This re-binds the cached fields by name when the columns were created by the base class
		''' rather than by InitClass. The names must match those in InitClass exactly; a missing
		''' name makes the indexer return Nothing.
		''' </summary>
		Private Sub InitMembers()
			_columnTotalUses = MyBase.Columns("TotalUses")
			_columnStrAccountId = MyBase.Columns("StrAccountId")
		End Sub

		''' <summary>
		''' The class-level table stays empty. Each column gets its own empty table, keyed by the
		''' same name used in InitClass.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			Dim fieldHashtable As Hashtable = Nothing
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("TotalUses", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
		End Sub

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(GetAccountCountRow)
		End Function

		''' <summary>
		''' The base Clone builds the copy through CreateInstance and copies the schema, but it
		''' leaves the copy's cached column fields unset. Without InitMembers, every row property on
		''' the clone would fail.
		''' </summary>
		Public Overrides Function Clone() As DataTable
			Dim cloneToReturn As GetAccountCountTypedView = CType(MyBase.Clone(), GetAccountCountTypedView)
			cloneToReturn.InitMembers()
			Return cloneToReturn
		End Function

		Protected Overrides Function CreateInstance() As DataTable
			Return New GetAccountCountTypedView()
		End Function

#End Region

#Region "Class Property Declarations"
		''' <summary>
		''' This counts only the rows already loaded by Fill. For the number of matching rows in the
		''' database, use GetDbCount.
		''' </summary>
		Public ReadOnly Property Count() As Integer
			Get
				Return Rows.Count
			End Get
		End Property

		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				Return _customProperties
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				Return GetAccountCountTypedView.CustomProperties
			End Get
		End Property

		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				Return GetAccountCountTypedView.FieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' This casts the row at the given index. An index outside the loaded rows raises
		''' IndexOutOfRangeException from the Rows collection.
		''' </summary>
		Default Public ReadOnly Property Item(ByVal index As Int32) As GetAccountCountRow
			Get
				Return CType(Rows(index), GetAccountCountRow)
			End Get
		End Property

		''' <summary>
		''' This is Friend so that GetAccountCountRow can reach the column without exposing it
		''' outside the assembly.
		''' </summary>
		Friend ReadOnly Property TotalUsesColumn() As DataColumn
			Get
				Return _columnTotalUses
			End Get
		End Property

		Friend ReadOnly Property StrAccountIdColumn() As DataColumn
			Get
				Return _columnStrAccountId
			End Get
		End Property

		#End Region

		#Region "Constructors"
		''' <summary>
		''' The shared constructor runs once per type, before first use, so the shared hashtables
		''' exist before any instance or shared property reads them.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		Public Sub New()
			MyBase.New("GetAccountCount")

			InitClass()
		End Sub

		''' <summary>
		''' Deserialization restores the columns through the base constructor. Only InitMembers is
		''' needed to re-point the cached fields; calling InitClass here would try to add the same
		''' columns a second time.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			InitMembers()
		End Sub
		#End Region

	End Class

#End Region

#Region "Class GetAccountCountRow"
	''' <summary>
	''' This follows the same pattern as the other typed rows: the getters return the
	''' TypeDefaultValue default instead of DBNull, and the IsXNull and SetXNull members test or
	''' clear each cell.
	''' </summary>
	Public Class GetAccountCountRow
		Inherits DataRow

		''' <summary>
		''' This is set once by the constructor and used by every member to find its column.
		''' </summary>
		Private _parent As GetAccountCountTypedView

		#Region "Class Property Declarations"

		Public Property TotalUses() As Double
			Get
				' The null check must come before the cast, because casting DBNull.Value to Double
				' raises InvalidCastException.
				If Me.IsTotalUsesNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(_parent.TotalUsesColumn),Double)
				End If
			End Get
			Set
				' Both columns are read-only, so this setter raises ReadOnlyException on a row
				' already in the table.
				Me(_parent.TotalUsesColumn) = value
			End Set
		End Property

		Public Function IsTotalUsesNull() As Boolean
			Return Me.IsNull(_parent.TotalUsesColumn)
		End Function

		Public Sub SetTotalUsesNull()
			Me(_parent.TotalUsesColumn) = System.Convert.DBNull
		End Sub

		Public Property StrAccountId() As String
			Get
				If Me.IsStrAccountIdNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrAccountIdColumn),String)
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

		#End Region

		#Region "Constructor"

		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)

			' This cast fails with InvalidCastException if the row builder comes from any table
			' other than a GetAccountCountTypedView.
			Me._parent = CType(Me.Table, GetAccountCountTypedView)
		End Sub

		#End Region
	End Class

#End Region
End Namespace
