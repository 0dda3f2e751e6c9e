Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Collections
Imports System.Data
Imports System.Data.SqlTypes
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace TypedViewClasses
	<Serializable(), System.ComponentModel.DesignTimeVisible(True), System.ComponentModel.DesignerCategory("Code"), System.ComponentModel.ToolboxItem(True)> _
	Public Class CustomerAllocationTypedView
		Inherits TypedViewBase(Of CustomerAllocationRow)
		Implements ITypedView
	
		Private _columnStrEntityType As DataColumn
		Private _columnDtmTrxDate As DataColumn
		Private _columnStrTrxNo As DataColumn
		Private _columnDecTrxAmount As DataColumn
		Private _columnStrCustomerId As DataColumn
		Private _columnBlnPosted As DataColumn
		Private _columnBlnVoid As DataColumn
		Private _columnDecAmountAllocated As DataColumn
		Private _columnBlnAllocated As DataColumn
		Private _columnStrTrxAllocation As DataColumn
		Private _columnBlnPaidFullInCash As DataColumn
		Private _columnStrTransactionTypeEn As DataColumn
		Private _columnStrTransactionTypeAr As DataColumn
		Private _columnStrCompanyNameEn As DataColumn
		Private _columnStrCompanyNameAr As DataColumn
		Private _columnAmountDue As DataColumn
		Private _columnAmountPaid As DataColumn

		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable

		#Region "Class Constants"
		''' <summary>
		''' Matches the 15 fetched columns that get custom property entries. AmountDue and
		''' AmountPaid are local to the table and are not counted.
		''' </summary>
		Private Const AmountOfFields As Integer = 15
		#End Region


		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this type 
		''' is used.</summary>
		Shared Sub New()
			' Runs once per AppDomain, before the first instance or shared member is used. Every
			' instance then shares the same two hashtables.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' Gives the table its name before InitClass sets the same name again. Both names must
			' stay equal.
			MyBase.New("CustomerAllocation")
			InitClass()
		End Sub

		''' <summary>CTor for deserialization</summary>
		''' <param name="info">The serialization info to deserialize from</param>
		''' <param name="context">The streaming context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Columns come from the serialized schema rather than InitClass, so the column fields
			' are only rebound by name here.
			InitMembers()
		End Sub

		''' <summary>Fills itself with data</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function Fill() As Boolean
			' Passes 0 for pageNumber and pageSize, so no page is fetched, and allows duplicates.
			Return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use expression.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use expression.</param>
		''' <param name="allowDuplicates">Sets a value indicating whether this instance should allow duplicates</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use expression.</param>
		''' <param name="allowDuplicates">Sets a value indicating whether this instance should allow duplicates</param>
		''' <param name="selectFilter">Predicate expression for use as a select filter</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data, using the specified transaction object.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use expression.</param>
		''' <param name="allowDuplicates">Sets a value indicating whether this instance should allow duplicates</param>
		''' <param name="selectFilter">Predicate expression for use as a select filter</param>
		''' <param name="transactionToUse">Transaction object to use for fetching the data, can be Nothing.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. This overload is just for designer / on databound instances.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use expression.</param>
		''' <param name="allowDuplicates">Sets a value indicating whether this instance should allow duplicates</param>
		''' <param name="selectFilter">Predicate expression for use as a select filter</param>
		''' <param name="transactionToUse">Transaction object to use for fetching the data, can be Nothing.</param>
		''' <param name="groupByClause">The group by clause to group the elements in the selection specified.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection) As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function

		''' <summary>Fills itself with data, using a predicate expression and a sort clause and with page details. The pageNumber and pageSize parameters are used
		''' to narrow down the data fetched into one page of pageSize elements</summary>
		''' <remarks>If a transaction is passed, it's rolled back if the action fails.</remarks>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This parameter is
		''' ignored if the typed list is (untyped) bound. If the used Dao doesn't support paging, it can support page with this predicate.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, ready to use expression.
		''' They should not include 'ORDER BY' tokens. Ignored when the typed list is (untyped) bound or if the used Dao doesn't support paging.</param>
		''' <param name="allowDuplicates">Sets a value indicating whether this instance should allow duplicates</param>
		''' <param name="selectFilter">Predicate expression for use as a filter for the where clause. If paging is specified and the current
		''' Dao doesn't support paging, this filter will be set in a Constraint.</param>
		''' <param name="transactionToUse">Transaction object to use for fetching the data, can be Nothing.</param>
		''' <param name="groupByClause">The group by clause to group the elements in the selection specified.</param>
		''' <param name="pageNumber">The pageNumber to fetch, 1 based. Will be ignored if pageSize equal to 0. If the used Dao doesn't support paging, the current
		''' resultset is page-fetched until pageNumber.</param>
		''' <param name="pageSize">The pageSize, which will be used to limit the the resultset to pageSize elements. If 0, no page is fetched.
		''' If the used Dao doesn't support paging, the current resultset is page-fetched using pageSize.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' When pageSize is 0, pageNumber is ignored and the whole result is read. On failure,
			' a passed transaction is rolled back, as the remarks say.
			Dim dao As TypedListDAO
			Dim fields As IEntityFields = GetFields()
			dao = DAOFactory.CreateTypedListDAO()
			' Rows go into this table (Me) and are created through NewRowFromBuilder, so each one
			' is a CustomerAllocationRow. Nothing is passed for relations.
			Return dao.GetMultiAsDataTable(fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		End Function

		''' <summary>Selects all rows in this CustomerAllocationTypedView which are suitable for Update, that is: they're not deleted and are new or edited.</summary>
		''' <returns>An array of rows in this CustomerAllocationTypedView which are suitable for updating</returns>
		Public Shadows Function [Select]() As CustomerAllocationRow()
			' The cast holds because GetRowType returns CustomerAllocationRow, so DataTable.Select
			' builds arrays of that type. If GetRowType changes, this throws InvalidCastException.
			Return DirectCast(MyBase.Select(), CustomerAllocationRow())
		End Function

		''' <summary>Selects all rows in this CustomerAllocationTypedView which are suitable for Update and comply to filterExpression, that is: 
		''' they're not deleted and are new or edited and match filterExpression.</summary>
		''' <param name="filterExpression">A filter expression for the rows to return, filtering out all rows not matching filterExpression.</param>
		''' <returns>An array of rows in this CustomerAllocationTypedView which are suitable for updating and match filterExpression</returns>
		Public Shadows Function [Select](ByVal filterExpression As String) As CustomerAllocationRow()
			' Drops deleted rows. The filterExpression uses DataColumn expression syntax with the
			' column names set in InitClass.
			Return DirectCast(MyBase.Select(filterExpression), CustomerAllocationRow())
		End Function

		''' <summary>Selects all rows in this CustomerAllocationTypedView which are suitable for Update and comply to filterExpression, that is: 
		''' they're not deleted and are new or edited and match filterExpression, sorted by sort</summary>
		''' <param name="filterExpression">A filter expression for the rows to return, filtering out all rows not matching filterExpression.</param>
		''' <param name="sort">A sort specification for the sorting of rows, e.g. "Extension desc".</param>
		''' <returns>An array of rows in this CustomerAllocationTypedView which are suitable for updating and match filterExpression</returns>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As CustomerAllocationRow()
			Return DirectCast(MyBase.Select(filterExpression, sort), CustomerAllocationRow())
		End Function

		''' <summary>Selects all rows in this CustomerAllocationTypedView which match recordStates, comply to filterExpression, that is: 
		''' they're match recordStates and match filterExpression, sorted by sort</summary>
		''' <param name="filterExpression">A filter expression for the rows to return, filtering out all rows not matching filterExpression.</param>
		''' <param name="sort">A sort specification for the sorting of rows, e.g. "Extension desc".</param>
		''' <param name="recordStates">The record states rows should be in to be matched by the filter.</param>
		''' <returns>An array of rows in this CustomerAllocationTypedView which are suitable for updating and match filterExpression</returns>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As CustomerAllocationRow()
			' Only rows in recordStates are returned, so rows that are unchanged or deleted can
			' also be chosen here.
			Return DirectCast(MyBase.Select(filterExpression, sort, recordStates), CustomerAllocationRow())
		End Function

		''' <summary>Returns a new, empty IEntityFields object for this typed view</summary>
		''' <returns>Empty IEntityFields object</returns>
		Public Overridable Function GetFields() As IEntityFields
			' Gives a new set of fields on every call, so changes made to the returned object do
			' not carry over to the next Fill.
			Return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.CustomerAllocationTypedView)
		End Function

		''' <summary>Returns the amount of rows in the db which will be fetched with the given Filter.</summary>
		''' <returns>The amount of rows which will be fetched, or a value less than zero in case of an error.</returns>
		Public Function GetDbCount() As Integer
			Return GetDbCount(True, Nothing, Nothing)
		End Function

		''' <summary>Returns the amount of rows in the db which will be fetched with the given Filter.</summary>
		''' <param name="allowDuplicates">Sets a value indicating whether this instance should allow duplicates</param>
		''' <returns>The amount of rows which will be fetched, or a value less than zero in case of an error.</returns>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean) As Integer
			Return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		''' <summary>Returns the amount of rows in the db which will be fetched with the given Filter.</summary>
		''' <param name="Filter">The filter to base the count on.</param>
		''' <param name="allowDuplicates">Sets a value indicating whether this instance should allow duplicates</param>
		''' <returns>The amount of rows which will be fetched, or a value less than zero in case of an error.</returns>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression) As Integer
			Return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function

		''' <summary>Returns the amount of rows in the db which will be fetched with the given Filter.</summary>
		''' <param name="allowDuplicates">Sets a value indicating whether this instance should allow duplicates</param>
		''' <param name="Filter">The filter to base the count on.</param>
		''' <param name="groupByClause">The group by clause to group the elements in the selection specified.</param>
		''' <returns>The amount of rows which will be fetched, or a value less than zero in case of an error.</returns>
		Public Overridable Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression, ByVal groupByClause As GroupByCollection) As Integer
			Dim dao As TypedListDAO
			' Builds the fields directly instead of calling GetFields. An override of GetFields
			' changes what Fill reads but not what this counts.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.CustomerAllocationTypedView)
			dao = DAOFactory.CreateTypedListDAO()
			' Counts rows in the database, not in this table, so loaded rows and unsaved edits
			' make no difference.
			Return dao.GetDbCount(fields, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function

		''' <summary>Creates a new typed row during the build of the datatable during a Fill session by a dataadapter.</summary>
		''' <param name="rowBuilder">the rowbuilder object to use for building the row</param>
		''' <returns>the new typed datarow</returns>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Only the data adapter path builds rows this way. Every row in the table is a
			' CustomerAllocationRow.
			Return New CustomerAllocationRow(rowBuilder)
		End Function

		''' <summary>Initializes the class members</summary>
		Protected Overrides Sub InitClass()
			Me.TableName = "CustomerAllocation"

			_columnStrEntityType = New DataColumn("StrEntityType", GetType(System.String), Nothing, System.Data.MappingType.Element)
			' Read-only only stops edits through the row. Fill still loads values into the column.
			_columnStrEntityType.ReadOnly = True
			_columnStrEntityType.Caption = "StrEntityType"
			Me.Columns.Add(_columnStrEntityType)

			_columnDtmTrxDate = New DataColumn("DtmTrxDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			_columnDtmTrxDate.ReadOnly = True
			_columnDtmTrxDate.Caption = "DtmTrxDate"
			Me.Columns.Add(_columnDtmTrxDate)

			_columnStrTrxNo = New DataColumn("StrTrxNo", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTrxNo.ReadOnly = True
			_columnStrTrxNo.Caption = "StrTrxNo"
			Me.Columns.Add(_columnStrTrxNo)

			' DecTrxAmount and DecAmountAllocated are Double even though AmountDue and AmountPaid
			' are Decimal.
			_columnDecTrxAmount = New DataColumn("DecTrxAmount", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecTrxAmount.ReadOnly = True
			_columnDecTrxAmount.Caption = "DecTrxAmount"
			Me.Columns.Add(_columnDecTrxAmount)

			_columnStrCustomerId = New DataColumn("StrCustomerId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCustomerId.ReadOnly = True
			_columnStrCustomerId.Caption = "StrCustomerId"
			Me.Columns.Add(_columnStrCustomerId)

			' BlnPosted, BlnVoid and BlnPaidFullInCash are Int32, not Boolean, so filter
			' expressions must compare them with numbers. BlnAllocated is the only real Boolean.
			_columnBlnPosted = New DataColumn("BlnPosted", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			_columnBlnPosted.ReadOnly = True
			_columnBlnPosted.Caption = "BlnPosted"
			Me.Columns.Add(_columnBlnPosted)

			_columnBlnVoid = New DataColumn("BlnVoid", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			_columnBlnVoid.ReadOnly = True
			_columnBlnVoid.Caption = "BlnVoid"
			Me.Columns.Add(_columnBlnVoid)

			_columnDecAmountAllocated = New DataColumn("DecAmountAllocated", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecAmountAllocated.ReadOnly = True
			_columnDecAmountAllocated.Caption = "DecAmountAllocated"
			Me.Columns.Add(_columnDecAmountAllocated)

			_columnBlnAllocated = New DataColumn("BlnAllocated", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			_columnBlnAllocated.ReadOnly = True
			_columnBlnAllocated.Caption = "BlnAllocated"
			Me.Columns.Add(_columnBlnAllocated)

			_columnStrTrxAllocation = New DataColumn("StrTrxAllocation", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTrxAllocation.ReadOnly = True
			_columnStrTrxAllocation.Caption = "StrTrxAllocation"
			Me.Columns.Add(_columnStrTrxAllocation)

			_columnBlnPaidFullInCash = New DataColumn("BlnPaidFullInCash", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			_columnBlnPaidFullInCash.ReadOnly = True
			_columnBlnPaidFullInCash.Caption = "BlnPaidFullInCash"
			Me.Columns.Add(_columnBlnPaidFullInCash)

			_columnStrTransactionTypeEn = New DataColumn("StrTransactionTypeEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeEn.ReadOnly = True
			_columnStrTransactionTypeEn.Caption = "StrTransactionTypeEn"
			Me.Columns.Add(_columnStrTransactionTypeEn)

			_columnStrTransactionTypeAr = New DataColumn("StrTransactionTypeAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeAr.ReadOnly = True
			_columnStrTransactionTypeAr.Caption = "StrTransactionTypeAr"
			Me.Columns.Add(_columnStrTransactionTypeAr)

			_columnStrCompanyNameEn = New DataColumn("StrCompanyNameEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCompanyNameEn.ReadOnly = True
			_columnStrCompanyNameEn.Caption = "StrCompanyNameEn"
			Me.Columns.Add(_columnStrCompanyNameEn)

			_columnStrCompanyNameAr = New DataColumn("StrCompanyNameAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCompanyNameAr.ReadOnly = True
			_columnStrCompanyNameAr.Caption = "StrCompanyNameAr"
			Me.Columns.Add(_columnStrCompanyNameAr)

			' AmountDue is computed by the table, not fetched: DecTrxAmount minus
			' DecAmountAllocated, converted from Double to Decimal. For example, 1500.0 and 400.0
			' give 1100. If either source is DBNull, the result is DBNull, not the other amount.
			' The expression refers to both columns by name, so they must already be in Columns
			' when this one is added, and renaming either breaks it.
			_columnAmountDue = New DataColumn("AmountDue", GetType(System.Decimal), "DecTrxAmount - DecAmountAllocated", System.Data.MappingType.Element)
			_columnAmountDue.ReadOnly = True
			_columnAmountDue.Caption = "AmountDue"
			Me.Columns.Add(_columnAmountDue)

			' AmountPaid is the only writable column and has no expression, so it holds whatever
			' the caller enters. Fill does not set it, so it is DBNull until assigned. It is also
			' not among the fields with custom property entries.
			_columnAmountPaid = New DataColumn("AmountPaid", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
			_columnAmountPaid.ReadOnly = False
			_columnAmountPaid.Caption = "AmountPaid"
			Me.Columns.Add(_columnAmountPaid)


			' Called last, once all columns exist, so anything it does can use any column.
			OnInitialized()
		End Sub

		''' <summary>Initializes the members, after a clone action.</summary>
		Private Sub InitMembers()
			' Lookups go by column name. If a name here differs from the one in InitClass, the
			' field becomes Nothing without any error.
			_columnStrEntityType = MyBase.Columns("StrEntityType")
			_columnDtmTrxDate = MyBase.Columns("DtmTrxDate")
			_columnStrTrxNo = MyBase.Columns("StrTrxNo")
			_columnDecTrxAmount = MyBase.Columns("DecTrxAmount")
			_columnStrCustomerId = MyBase.Columns("StrCustomerId")
			_columnBlnPosted = MyBase.Columns("BlnPosted")
			_columnBlnVoid = MyBase.Columns("BlnVoid")
			_columnDecAmountAllocated = MyBase.Columns("DecAmountAllocated")
			_columnBlnAllocated = MyBase.Columns("BlnAllocated")
			_columnStrTrxAllocation = MyBase.Columns("StrTrxAllocation")
			_columnBlnPaidFullInCash = MyBase.Columns("BlnPaidFullInCash")
			_columnStrTransactionTypeEn = MyBase.Columns("StrTransactionTypeEn")
			_columnStrTransactionTypeAr = MyBase.Columns("StrTransactionTypeAr")
			_columnStrCompanyNameEn = MyBase.Columns("StrCompanyNameEn")
			_columnStrCompanyNameAr = MyBase.Columns("StrCompanyNameAr")
			_columnAmountDue = MyBase.Columns("AmountDue")
			_columnAmountPaid = MyBase.Columns("AmountPaid")

		End Sub

		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Starts empty. Any entries added later through CustomProperties are seen by every
			' instance.
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()

			Dim fieldHashtable As Hashtable = Nothing
			' A new Hashtable is created before each Add so that every field gets its own entry
			' table. Reusing one instance would make all fields share the same properties.
			fieldHashtable = New Hashtable()

			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)
			fieldHashtable = New Hashtable()

			_fieldsCustomProperties.Add("DtmTrxDate", fieldHashtable)
			fieldHashtable = New Hashtable()

			_fieldsCustomProperties.Add("StrTrxNo", fieldHashtable)
			fieldHashtable = New Hashtable()

			_fieldsCustomProperties.Add("DecTrxAmount", fieldHashtable)
			fieldHashtable = New Hashtable()

			_fieldsCustomProperties.Add("StrCustomerId", fieldHashtable)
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

			_fieldsCustomProperties.Add("BlnPaidFullInCash", fieldHashtable)
			fieldHashtable = New Hashtable()

			_fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
			fieldHashtable = New Hashtable()

			_fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)
			fieldHashtable = New Hashtable()

			_fieldsCustomProperties.Add("StrCompanyNameEn", fieldHashtable)
			fieldHashtable = New Hashtable()

			_fieldsCustomProperties.Add("StrCompanyNameAr", fieldHashtable)

		End Sub


		''' <summary>Gets the DataRow type for this table.</summary>
		Protected Overrides Function GetRowType() As System.Type
			' Must stay CustomerAllocationRow, or the array casts in Select and the cast in Item
			' fail.
			Return GetType(CustomerAllocationRow)
		End Function


		''' <summary>Clones this instance.</summary>
		''' <returns>A clone of this instance</returns>
		Public Overrides Function Clone() As DataTable
			Dim cloneToReturn As CustomerAllocationTypedView = DirectCast(MyBase.Clone(), CustomerAllocationTypedView)
			' Looks up the columns again by name, so the clone's column fields point at its own
			' columns and not at this table's.
			cloneToReturn.InitMembers()
			Return cloneToReturn
		End Function

		''' <summary>Creates a new instance of the DataTable class.</summary>
		''' <returns>a new instance of a datatable with this schema.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' Used by DataTable when it needs a new instance of this table type.
			Return New CustomerAllocationTypedView()
		End Function
		
		#Region "Class Property Declarations"
		''' <summary>Gets the amount of rows in this datatable.</summary>
		<Browsable(False)> _
		Public ReadOnly Property Count() As Integer
			Get
				' Counts loaded rows, including rows marked deleted but not yet accepted. Use
				' GetDbCount for the count in the database.
				Return Me.Rows.Count
			End Get
		End Property

		''' <summary>Returns the hashtable with the custom properties for this TypedView type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the custom properties for this TypedView type.</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				' Returns the shared table, not a copy, so a change made through one instance is
				' seen by all.
				Return CustomerAllocationTypedView.CustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the custom properties for the fields for this TypedView type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with the custom properties for the fields for this TypedView type.</summary>
		<Browsable(False)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				Return CustomerAllocationTypedView.FieldsCustomProperties
			End Get
		End Property
		
		''' <summary>Returns the CustomerAllocationRow object found on index in the table's row collection</summary>
		Default Public ReadOnly Property Item(ByVal index As Integer) As CustomerAllocationRow
			Get
				' Throws IndexOutOfRangeException for an index outside 0 to Count - 1.
				Return DirectCast(Me.Rows(index), CustomerAllocationRow)
			End Get
		End Property

		''' <summary>Property for accessing column StrEntityType</summary>
		Friend ReadOnly Property StrEntityTypeColumn() As DataColumn
			Get
				Return _columnStrEntityType
			End Get
		End Property
		
		''' <summary>Property for accessing column DtmTrxDate</summary>
		Friend ReadOnly Property DtmTrxDateColumn() As DataColumn
			Get
				Return _columnDtmTrxDate
			End Get
		End Property
		
		''' <summary>Property for accessing column StrTrxNo</summary>
		Friend ReadOnly Property StrTrxNoColumn() As DataColumn
			Get
				Return _columnStrTrxNo
			End Get
		End Property
		
		''' <summary>Property for accessing column DecTrxAmount</summary>
		Friend ReadOnly Property DecTrxAmountColumn() As DataColumn
			Get
				Return _columnDecTrxAmount
			End Get
		End Property
		
		''' <summary>Property for accessing column StrCustomerId</summary>
		Friend ReadOnly Property StrCustomerIdColumn() As DataColumn
			Get
				Return _columnStrCustomerId
			End Get
		End Property
		
		''' <summary>Property for accessing column BlnPosted</summary>
		Friend ReadOnly Property BlnPostedColumn() As DataColumn
			Get
				Return _columnBlnPosted
			End Get
		End Property
		
		''' <summary>Property for accessing column BlnVoid</summary>
		Friend ReadOnly Property BlnVoidColumn() As DataColumn
			Get
				Return _columnBlnVoid
			End Get
		End Property
		
		''' <summary>Property for accessing column DecAmountAllocated</summary>
		Friend ReadOnly Property DecAmountAllocatedColumn() As DataColumn
			Get
				Return _columnDecAmountAllocated
			End Get
		End Property
		
		''' <summary>Property for accessing column BlnAllocated</summary>
		Friend ReadOnly Property BlnAllocatedColumn() As DataColumn
			Get
				Return _columnBlnAllocated
			End Get
		End Property
		
		''' <summary>Property for accessing column StrTrxAllocation</summary>
		Friend ReadOnly Property StrTrxAllocationColumn() As DataColumn
			Get
				Return _columnStrTrxAllocation
			End Get
		End Property
		
		''' <summary>Property for accessing column BlnPaidFullInCash</summary>
		Friend ReadOnly Property BlnPaidFullInCashColumn() As DataColumn
			Get
				Return _columnBlnPaidFullInCash
			End Get
		End Property
		
		''' <summary>Property for accessing column StrTransactionTypeEn</summary>
		Friend ReadOnly Property StrTransactionTypeEnColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeEn
			End Get
		End Property
		
		''' <summary>Property for accessing column StrTransactionTypeAr</summary>
		Friend ReadOnly Property StrTransactionTypeArColumn() As DataColumn
			Get
				Return _columnStrTransactionTypeAr
			End Get
		End Property
		
		''' <summary>Property for accessing column StrCompanyNameEn</summary>
		Friend ReadOnly Property StrCompanyNameEnColumn() As DataColumn
			Get
				Return _columnStrCompanyNameEn
			End Get
		End Property
		
		''' <summary>Property for accessing column StrCompanyNameAr</summary>
		Friend ReadOnly Property StrCompanyNameArColumn() As DataColumn
			Get
				Return _columnStrCompanyNameAr
			End Get
		End Property
		
		''' <summary>Property for accessing column AmountDue</summary>
		Friend ReadOnly Property AmountDueColumn() As DataColumn
			Get
				Return _columnAmountDue
			End Get
		End Property
		
		''' <summary>Property for accessing column AmountPaid</summary>
		Friend ReadOnly Property AmountPaidColumn() As DataColumn
			Get
				Return _columnAmountPaid
			End Get
		End Property
		
		#End Region
	End Class
End Namespace
