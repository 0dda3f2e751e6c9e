Option Strict Off
Option Explicit On


Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel
#If PocketPC = False Then
Imports System.Collections.Generic
Imports System.Xml.Serialization
#End If

Namespace TypedViewClasses
	'''<summary>Represents a strong typed view of UndepositedPayments which will be mapped onto a view in the database.</summary>
	<Serializable(), ToolboxItem(True), DesignTimeVisible(True), DesignerCategory("Code")> _
	Public Class UndepositedPaymentsTypedView
		Inherits TypedViewBase(Of UndepositedPaymentsRow)
		Implements ITypedView

		Private _columnStrEntityType As DataColumn
		Private _columnDtmTrxDate As DataColumn
		Private _columnStrTrxNo As DataColumn
		Private _columnDecTrxAmount As DataColumn
		Private _columnStrCustomerId As DataColumn
		Private _columnBlnPosted As DataColumn
		Private _columnBlnVoid As DataColumn
		Private _columnBlnAllocated As DataColumn
		Private _columnBlnDeposited As DataColumn
		Private _columnStrBankDepositId As DataColumn
		Private _columnStrCompanyNameEn As DataColumn
		Private _columnStrCompanyNameAr As DataColumn
		Private _columnIntPaymentTypeId As DataColumn
		Private _columnStrChequeNo As DataColumn
		Private _columnStrPaymentTypeEn As DataColumn
		Private _columnStrPaymentTypeAr As DataColumn
		Private _columnStrTransactionTypeEn As DataColumn
		Private _columnStrTransactionTypeAr As DataColumn
#If PocketPC = False Then
		''' <summary>
		''' These two tables are filled by the shared constructor and afterwards only read through
		''' the shared properties. They are Shared, so one pair serves every instance of the view.
		''' </summary>
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
#End If

#Region "Class Constants"
		''' <summary>
		''' This equals the number of columns created in InitClass, which is 18. Adding or removing
		''' a column means changing this value as well.
		''' </summary>
		Private Const AmountOfFields As Integer = 18
#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this type is created.</summary>
		Shared Sub New() 
			' The shared constructor runs once per application domain, before the first instance
			' is created or a shared member is used. The hashtables are therefore filled once and
			' shared by every instance.
			SetupCustomPropertyHashtables()
		End Sub 

		''' <summary> CTor</summary>
		Public Sub New() 
			MyBase.New("UndepositedPayments")
			InitClass()
		End Sub 

#If PocketPC = False Then
		''' <summary>Serialization Constructor</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext) 
			MyBase.New(info, context)
			' On deserialization the columns come from the serialized schema, not from InitClass.
			' The fields are looked up by name, so the names in InitMembers must match those
			' created in InitClass exactly.
			InitMembers()
		End Sub 
#End If

		''' <summary>Fills itself with data. it builds a query, executes it using the data access class and will perform a merge with the contents
		''' of the view, that is it will add new rows and update the existing ones with the data in the TypedView, keeping the changed but not saved
		''' data if there is any.</summary>
		''' <returns>true if Fill succeeded, false otherwise</returns>
		Public Function Fill() As Boolean 
			' The shorter Fill overloads all forward here with defaults: limit 0, no sort,
			' allowDuplicates True, no filter, no transaction, no group by, and 0 for both
			' pageNumber and pageSize. Only the last overload is Overridable, so an override
			' placed there affects every Fill call.
			return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. it builds a query, executes it using the data access class and will perform a merge with the contents
		''' of the view, that is it will add new rows and update the existing ones with the data in the TypedView, keeping the changed but not saved
		''' data if there is any.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, e.g. (CustomerFields.Country ASC, CustomerFields.Region DESC).</param>
		''' <returns>true if Fill succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean 
			return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. it builds a query, executes it using the data access class and will perform a merge with the contents
		''' of the view, that is it will add new rows and update the existing ones with the data in the TypedView, keeping the changed but not saved
		''' data if there is any.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, e.g. (CustomerFields.Country ASC, CustomerFields.Region DESC).</param>
		''' <param name="allowDuplicates">If set to true will filter out duplicate rows, otherwise not. If you supply a groupByClause, this
		''' parameter value will be ignored and is treated as true</param>
		''' <returns>true if Fill succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean) As Boolean 
			return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. it builds a query, executes it using the data access class and will perform a merge with the contents
		''' of the view, that is it will add new rows and update the existing ones with the data in the TypedView, keeping the changed but not saved
		''' data if there is any.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, e.g. (CustomerFields.Country ASC, CustomerFields.Region DESC).</param>
		''' <param name="allowDuplicates">If set to true will filter out duplicate rows, otherwise not. If you supply a groupByClause, this
		''' parameter value will be ignored and is treated as true</param>
		''' <param name="selectFilter">Extra filter to limit the resultset. Can be null.</param>
		''' <returns>true if Fill succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate) As Boolean 
			return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. it builds a query, executes it using the data access class and will perform a merge with the contents
		''' of the view, that is it will add new rows and update the existing ones with the data in the TypedView, keeping the changed but not saved
		''' data if there is any.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, e.g. (CustomerFields.Country ASC, CustomerFields.Region DESC).</param>
		''' <param name="allowDuplicates">If set to true will filter out duplicate rows, otherwise not. If you supply a groupByClause, this
		''' parameter value will be ignored and is treated as true</param>
		''' <param name="selectFilter">Extra filter to limit the resultset. Can be null.</param>
		''' <param name="transactionToUse">transaction to use during fetch.</param>
		''' <returns>true if Fill succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction) As Boolean 
			return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function

		''' <summary>Fills itself with data. it builds a query, executes it using the data access class and will perform a merge with the contents
		''' of the view, that is it will add new rows and update the existing ones with the data in the TypedView, keeping the changed but not saved
		''' data if there is any.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, e.g. (CustomerFields.Country ASC, CustomerFields.Region DESC).</param>
		''' <param name="allowDuplicates">If set to true will filter out duplicate rows, otherwise not. If you supply a groupByClause, this
		''' parameter value will be ignored and is treated as true</param>
		''' <param name="selectFilter">Extra filter to limit the resultset. Can be null.</param>
		''' <param name="transactionToUse">transaction to use during fetch.</param>
		''' <param name="groupByClause">Aggregate function group by, can be set to null or empty list if shouldn't be used.</param>
		''' <returns>true if Fill succeeded, false otherwise</returns>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection) As Boolean 
			return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function

		''' <summary>Fills itself with data. it builds a query, executes it using the data access class and will perform a merge with the contents
		''' of the view, that is it will add new rows and update the existing ones with the data in the TypedView, keeping the changed but not saved
		''' data if there is any.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, e.g. (CustomerFields.Country ASC, CustomerFields.Region DESC).</param>
		''' <param name="allowDuplicates">If set to true will filter out duplicate rows, otherwise not. If you supply a groupByClause, this
		''' parameter value will be ignored and is treated as true</param>
		''' <param name="selectFilter">Extra filter to limit the resultset. Can be null.</param>
		''' <param name="transactionToUse">transaction to use during fetch.</param>
		''' <param name="groupByClause">Aggregate function group by, can be set to null or empty list if shouldn't be used.</param>
		''' <param name="pageNumber">Page number to retrieve (1-based)</param>
		''' <param name="pageSize">Page size of the page to retrieve</param>
		''' <returns>true if Fill succeeded, false otherwise</returns>
		Public Overridable Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean 
			Dim dao as TypedListDAO
			Dim fields as IEntityFields = GetFields()
			' A new DAO is created on every call, so nothing is kept between fetches apart from
			' the rows already merged into this instance.
			dao = DAOFactory.CreateTypedListDAO()
			' Me is passed as the table to receive the results, so fetched rows land in this
			' instance's Rows. Columns must already exist, which the constructor guarantees
			' through InitClass. The Boolean result of the DAO call is returned unchanged.
			Return dao.GetMultiAsDataTable(fields, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		End Function

		''' <summary>Returns all rows of the view as typed rows.</summary>
		Public Shadows Function [Select]() As UndepositedPaymentsRow()
			' The cast holds because GetRowType makes the base Select return an
			' UndepositedPaymentsRow array. These overloads Shadow rather than override, so a
			' caller holding this table as a plain DataTable gets DataRow arrays instead.
			Return DirectCast(MyBase.Select(), UndepositedPaymentsRow())
		End Function

		''' <summary>Returns the typed rows that match the filter expression.</summary>
		Public Shadows Function [Select](ByVal filterExpression As String) As UndepositedPaymentsRow()
			' The filter uses DataColumn expression syntax against the column names set in
			' InitClass, for example "BlnPosted = True". It works only on rows already loaded, not
			' on the database.
			Return DirectCast(MyBase.Select(filterExpression), UndepositedPaymentsRow())
		End Function

		''' <summary>Returns the typed rows that match the filter expression, in the given sort order.</summary>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String) As UndepositedPaymentsRow()
			Return DirectCast(MyBase.Select(filterExpression, sort), UndepositedPaymentsRow())
		End Function

		''' <summary>Returns the typed rows that match the filter expression and row state, in the given sort order.</summary>
		Public Shadows Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState) As UndepositedPaymentsRow()
			' recordStates selects rows by their DataRowState. It lets callers include or exclude
			' rows changed locally since the last Fill.
			Return DirectCast(MyBase.Select(filterExpression, sort, recordStates), UndepositedPaymentsRow())
		End Function

		''' <summary>Returns the amount of rows in this view.</summary>
		<Browsable(false), XmlIgnore()> _
		Public ReadOnly Property Count() As Integer
			Get
				' This counts only the rows already loaded into this instance by Fill, with no
				' database round trip. GetDbCount is the method that asks the database.
				Return Me.Rows.Count
			End Get
		End Property

		Public Overrides Function Clone() As DataTable
			' DataTable.Clone builds the copy through CreateInstance and then copies the column
			' schema. The column fields filled in by that constructor are not relied on
			' afterwards.
			Dim toReturn As UndepositedPaymentsTypedView = DirectCast(MyBase.Clone(), UndepositedPaymentsTypedView)
			' Rebinds every column field to the clone's own columns by name. Without this, the
			' typed column accessors of the clone could refer to DataColumn objects that are not
			' in its collection.
			toReturn.InitMembers()
			Return toReturn
		End Function
		
		Protected Overrides Function CreateInstance() As DataTable
			Return New UndepositedPaymentsTypedView()
		End Function 

		''' <summary>
		''' The same shared Hashtable is returned to every caller. Changes made through one instance
		''' are visible through all of them and through the type.
		''' </summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				return _customProperties
			End Get
		End Property

		''' <summary>
		''' This instance-level wrapper returns the shared table, so code holding only an instance
		''' can reach it. Being Overridable, a subclass can supply its own table instead.
		''' </summary>
		<Browsable(false)> _
		Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable
			Get
				Return CustomProperties
			End Get
		End Property
		
		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				return _fieldsCustomProperties
			End Get
		End Property

		<Browsable(false)> _
		Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' This is a default property, so view(0) returns the first loaded row as a typed row.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As UndepositedPaymentsRow
			Get
				' index must be from 0 to Count - 1. Any other value makes Rows(index) throw
				' IndexOutOfRangeException.
				return DirectCast(Me.Rows(index), UndepositedPaymentsRow)
			End Get
		End Property

		Friend ReadOnly Property StrEntityTypeColumn() As DataColumn
			Get
				return _columnStrEntityType
			End Get
		End Property
		Friend ReadOnly Property DtmTrxDateColumn() As DataColumn
			Get
				return _columnDtmTrxDate
			End Get
		End Property
		Friend ReadOnly Property StrTrxNoColumn() As DataColumn
			Get
				return _columnStrTrxNo
			End Get
		End Property
		Friend ReadOnly Property DecTrxAmountColumn() As DataColumn
			Get
				return _columnDecTrxAmount
			End Get
		End Property
		Friend ReadOnly Property StrCustomerIdColumn() As DataColumn
			Get
				return _columnStrCustomerId
			End Get
		End Property
		Friend ReadOnly Property BlnPostedColumn() As DataColumn
			Get
				return _columnBlnPosted
			End Get
		End Property
		Friend ReadOnly Property BlnVoidColumn() As DataColumn
			Get
				return _columnBlnVoid
			End Get
		End Property
		Friend ReadOnly Property BlnAllocatedColumn() As DataColumn
			Get
				return _columnBlnAllocated
			End Get
		End Property
		Friend ReadOnly Property BlnDepositedColumn() As DataColumn
			Get
				return _columnBlnDeposited
			End Get
		End Property
		Friend ReadOnly Property StrBankDepositIdColumn() As DataColumn
			Get
				return _columnStrBankDepositId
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
		Friend ReadOnly Property IntPaymentTypeIdColumn() As DataColumn
			Get
				return _columnIntPaymentTypeId
			End Get
		End Property
		Friend ReadOnly Property StrChequeNoColumn() As DataColumn
			Get
				return _columnStrChequeNo
			End Get
		End Property
		Friend ReadOnly Property StrPaymentTypeEnColumn() As DataColumn
			Get
				return _columnStrPaymentTypeEn
			End Get
		End Property
		Friend ReadOnly Property StrPaymentTypeArColumn() As DataColumn
			Get
				return _columnStrPaymentTypeAr
			End Get
		End Property
		Friend ReadOnly Property StrTransactionTypeEnColumn() As DataColumn
			Get
				return _columnStrTransactionTypeEn
			End Get
		End Property
		Friend ReadOnly Property StrTransactionTypeArColumn() As DataColumn
			Get
				return _columnStrTransactionTypeAr
			End Get
		End Property

		''' <summary>Gets a collection of all the field definition objects the columns have.</summary>
		Public Overridable Function GetFields() As IEntityFields
			' This is Overridable and used by Fill, so it decides which fields the fetch query
			' selects. Its fields must line up with the columns created in InitClass.
			return EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.UndepositedPaymentsTypedView)
		End Function

		''' <summary>Gets the number of rows in the database for this view. Be aware that this overload will
		''' not take any filter into account and will return the count of rows in the table.</summary>
		''' <returns>Amount of rows found in database for the current view.</returns>
		Public Function GetDbCount() As Integer 
			' This parameterless count passes allowDuplicates True with no filter and no group by.
			' It therefore counts rows in the database, not rows held in this instance; use Count
			' for those.
			return GetDbCount(true, Nothing, Nothing)
		End Function

		''' <summary>Gets the number of rows in the database for this view. Be aware that this overload will
		''' not take any filter into account and will return the count of rows in the table.</summary>
		''' <param name="allowDuplicates">If set to true will filter out duplicate rows, otherwise not. If you supply a groupByClause, this
		''' parameter value will be ignored and is treated as true</param>
		''' <returns>Amount of rows found in database for the current view.</returns>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean) As Integer 
			return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		''' <summary>Gets the number of rows in the database for this view.</summary>
		''' <param name="allowDuplicates">If set to true will filter out duplicate rows, otherwise not. If you supply a groupByClause, this
		''' parameter value will be ignored and is treated as true</param>
		''' <param name="Filter">Extra filter to limit the resultset. Can be null.</param>
		''' <returns>Amount of rows found in database for the current view.</returns>
		Public Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression) As Integer 
			return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function

		''' <summary>Gets the number of rows in the database for this view.</summary>
		''' <param name="allowDuplicates">If set to true will filter out duplicate rows, otherwise not. If you supply a groupByClause, this
		''' parameter value will be ignored and is treated as true</param>
		''' <param name="Filter">Extra filter to limit the resultset. Can be null.</param>
		''' <param name="groupByClause">Aggregate function group by, can be set to null or empty list if shouldn't be used.</param>
		''' <returns>Amount of rows found in database for the current view.</returns>
		Public Overridable Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression, ByVal groupByClause As GroupByCollection) As Integer 
			Dim dao as TypedListDAO
			' The fields are built directly from the factory here, not through the Overridable
			' GetFields. A subclass that overrides GetFields changes what Fill reads, but not what
			' this count is based on. Also note this overload takes a concrete GroupByCollection
			' and an IPredicateExpression, while Fill takes IGroupByCollection and IPredicate.
			Dim fields as IEntityFields = EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.UndepositedPaymentsTypedView)
			dao = DAOFactory.CreateTypedListDAO()
			return dao.GetDbCount(fields, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function

		''' <summary>Creates a new rowbuilder so the TypedView framework can build a new row in the view.</summary>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' Every row created for this table is an UndepositedPaymentsRow. The Item indexer and
			' the Select casts depend on this.
			return New UndepositedPaymentsRow(rowBuilder)
		End Function 

		''' <summary>Inits the typed view class by creating all columns in the DataColumnCollection.</summary>
		Protected Overrides Sub InitClass()
			' This is the same name passed to the base constructor, so the table keeps that name
			' after InitClass runs.
			Me.TableName = "UndepositedPayments"
			_columnStrEntityType = New DataColumn("StrEntityType", GetType(System.String), Nothing, System.Data.MappingType.Element)
			' Every column is read-only. Once a row belongs to the table, assigning a value to any
			' column throws ReadOnlyException, so rows change only through Fill.
			_columnStrEntityType.ReadOnly = true
			_columnStrEntityType.Caption = "StrEntityType"
			MyBase.Columns.Add(_columnStrEntityType)
			_columnDtmTrxDate = New DataColumn("DtmTrxDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			_columnDtmTrxDate.ReadOnly = true
			_columnDtmTrxDate.Caption = "DtmTrxDate"
			MyBase.Columns.Add(_columnDtmTrxDate)
			_columnStrTrxNo = New DataColumn("StrTrxNo", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTrxNo.ReadOnly = true
			_columnStrTrxNo.Caption = "StrTrxNo"
			MyBase.Columns.Add(_columnStrTrxNo)
			' This column name is used as a key in InitMembers and in
			' SetupCustomPropertyHashtables, as are all the others. Renaming a column means
			' changing all three places.
			_columnDecTrxAmount = New DataColumn("DecTrxAmount", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecTrxAmount.ReadOnly = true
			_columnDecTrxAmount.Caption = "DecTrxAmount"
			MyBase.Columns.Add(_columnDecTrxAmount)
			_columnStrCustomerId = New DataColumn("StrCustomerId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCustomerId.ReadOnly = true
			_columnStrCustomerId.Caption = "StrCustomerId"
			MyBase.Columns.Add(_columnStrCustomerId)
			_columnBlnPosted = New DataColumn("BlnPosted", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			_columnBlnPosted.ReadOnly = true
			_columnBlnPosted.Caption = "BlnPosted"
			MyBase.Columns.Add(_columnBlnPosted)
			_columnBlnVoid = New DataColumn("BlnVoid", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			_columnBlnVoid.ReadOnly = true
			_columnBlnVoid.Caption = "BlnVoid"
			MyBase.Columns.Add(_columnBlnVoid)
			_columnBlnAllocated = New DataColumn("BlnAllocated", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			_columnBlnAllocated.ReadOnly = true
			_columnBlnAllocated.Caption = "BlnAllocated"
			MyBase.Columns.Add(_columnBlnAllocated)
			_columnBlnDeposited = New DataColumn("BlnDeposited", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
			_columnBlnDeposited.ReadOnly = true
			_columnBlnDeposited.Caption = "BlnDeposited"
			MyBase.Columns.Add(_columnBlnDeposited)
			_columnStrBankDepositId = New DataColumn("StrBankDepositId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrBankDepositId.ReadOnly = true
			_columnStrBankDepositId.Caption = "StrBankDepositId"
			MyBase.Columns.Add(_columnStrBankDepositId)
			_columnStrCompanyNameEn = New DataColumn("StrCompanyNameEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCompanyNameEn.ReadOnly = true
			_columnStrCompanyNameEn.Caption = "StrCompanyNameEn"
			MyBase.Columns.Add(_columnStrCompanyNameEn)
			_columnStrCompanyNameAr = New DataColumn("StrCompanyNameAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrCompanyNameAr.ReadOnly = true
			_columnStrCompanyNameAr.Caption = "StrCompanyNameAr"
			MyBase.Columns.Add(_columnStrCompanyNameAr)
			_columnIntPaymentTypeId = New DataColumn("IntPaymentTypeId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			_columnIntPaymentTypeId.ReadOnly = true
			_columnIntPaymentTypeId.Caption = "IntPaymentTypeId"
			MyBase.Columns.Add(_columnIntPaymentTypeId)
			_columnStrChequeNo = New DataColumn("StrChequeNo", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrChequeNo.ReadOnly = true
			_columnStrChequeNo.Caption = "StrChequeNo"
			MyBase.Columns.Add(_columnStrChequeNo)
			_columnStrPaymentTypeEn = New DataColumn("StrPaymentTypeEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrPaymentTypeEn.ReadOnly = true
			_columnStrPaymentTypeEn.Caption = "StrPaymentTypeEn"
			MyBase.Columns.Add(_columnStrPaymentTypeEn)
			_columnStrPaymentTypeAr = New DataColumn("StrPaymentTypeAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrPaymentTypeAr.ReadOnly = true
			_columnStrPaymentTypeAr.Caption = "StrPaymentTypeAr"
			MyBase.Columns.Add(_columnStrPaymentTypeAr)
			_columnStrTransactionTypeEn = New DataColumn("StrTransactionTypeEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeEn.ReadOnly = true
			_columnStrTransactionTypeEn.Caption = "StrTransactionTypeEn"
			MyBase.Columns.Add(_columnStrTransactionTypeEn)
			_columnStrTransactionTypeAr = New DataColumn("StrTransactionTypeAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeAr.ReadOnly = true
			_columnStrTransactionTypeAr.Caption = "StrTransactionTypeAr"
			MyBase.Columns.Add(_columnStrTransactionTypeAr)

			' This is called only after all 18 columns have been added, so handlers that run on
			' initialization can rely on the full schema.
			OnInitialized()
		End Sub
		
		''' <summary>Initializes the members, after a clone action.</summary>
		Private Sub InitMembers()
			' Each name here must match a column added in InitClass. A mismatch leaves the field
			' Nothing, since DataColumnCollection returns Nothing for an unknown name rather than
			' throwing.
			_columnStrEntityType = MyBase.Columns("StrEntityType")
			_columnDtmTrxDate = MyBase.Columns("DtmTrxDate")
			_columnStrTrxNo = MyBase.Columns("StrTrxNo")
			_columnDecTrxAmount = MyBase.Columns("DecTrxAmount")
			_columnStrCustomerId = MyBase.Columns("StrCustomerId")
			_columnBlnPosted = MyBase.Columns("BlnPosted")
			_columnBlnVoid = MyBase.Columns("BlnVoid")
			_columnBlnAllocated = MyBase.Columns("BlnAllocated")
			_columnBlnDeposited = MyBase.Columns("BlnDeposited")
			_columnStrBankDepositId = MyBase.Columns("StrBankDepositId")
			_columnStrCompanyNameEn = MyBase.Columns("StrCompanyNameEn")
			_columnStrCompanyNameAr = MyBase.Columns("StrCompanyNameAr")
			_columnIntPaymentTypeId = MyBase.Columns("IntPaymentTypeId")
			_columnStrChequeNo = MyBase.Columns("StrChequeNo")
			_columnStrPaymentTypeEn = MyBase.Columns("StrPaymentTypeEn")
			_columnStrPaymentTypeAr = MyBase.Columns("StrPaymentTypeAr")
			_columnStrTransactionTypeEn = MyBase.Columns("StrTransactionTypeEn")
			_columnStrTransactionTypeAr = MyBase.Columns("StrTransactionTypeAr")
		End Sub

		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			Dim fieldHashtable As Hashtable = Nothing
			' A new Hashtable is created before each Add, so no two fields share one property
			' table. Reusing one instance would make a change to one field's properties appear on
			' all of them.
			fieldHashtable = New Hashtable()
			' Hashtable.Add throws ArgumentException on a duplicate key, and that exception would
			' surface from the shared constructor. Each column name must appear only once here.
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
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnDeposited", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrBankDepositId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrCompanyNameEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrCompanyNameAr", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrChequeNo", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrPaymentTypeEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrPaymentTypeAr", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)

		End Sub

		''' <summary>
		''' DataTable uses this type to build the arrays returned by Select. The DirectCast in the
		''' Select overloads only succeeds because this returns UndepositedPaymentsRow. Returning a
		''' different type makes those casts throw InvalidCastException.
		''' </summary>
		Protected Overrides Function GetRowType() As Type
			return GetType(UndepositedPaymentsRow)
		End Function
#Region "Custom Methods"

#End Region

	End Class
	

End Namespace
