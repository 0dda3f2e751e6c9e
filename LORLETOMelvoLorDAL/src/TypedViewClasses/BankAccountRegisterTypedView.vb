Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Collections
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace TypedViewClasses
	
	''' <summary>
	''' Read-only typed DataTable for the bank account register. It holds ten columns, fills itself
	''' through TypedListDAO and hands out BankAccountRegisterRow objects from Item and Select.
	''' </summary>
	<Serializable(),	DesignTimeVisible(True),	ToolboxItem(True),	DesignerCategory("Code")>	Public Class BankAccountRegisterTypedView
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.TypedViewBase(Of BankAccountRegisterRow)
		Implements SD.LLBLGen.Pro.ORMSupportClasses.ITypedView
			Private _columnStrEntityType As DataColumn
		Private _columnDtmTrxDate As DataColumn
		Private _columnStrTrxNo As DataColumn
		Private _columnDecTrxAmount As DataColumn
		Private _columnBlnPosted As DataColumn
		Private _columnBlnVoid As DataColumn
		Private _columnStrTrxAllocation As DataColumn
		Private _columnStrBankAccountId As DataColumn
		Private _columnStrTransactionTypeEn As DataColumn
		Private _columnStrTransactionTypeAr As DataColumn
		
		''' <summary>
		''' Shared by every instance and filled once by the shared constructor; a change made
		''' through one table is seen by all.
		''' </summary>
		Private Shared _customProperties As Hashtable
		Private Shared _fieldsCustomProperties As Hashtable
		
		#Region "Class Constant Members"
		''' <summary>
		''' Must equal the number of columns added in InitClass, currently ten; keep both in step
		''' when a column is added or removed.
		''' </summary>
		Private Const AmountOfFields As Integer = 10
		#End Region
		
		#Region "Shared Constructor"
		''' <summary> Static CTor for setting up custom property hashtables. </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		#End Region
		
		#Region "Class Constructors"
		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New("BankAccountRegister")
			' Builds the ten columns; only for a fresh table, since a deserialized one already
			' carries its columns.
			InitClass()
		End Sub

		''' <summary>Constructor for serialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' The base constructor restores the columns from the serialized state, so the fields
			' are only rebound by name here. Calling InitClass instead would add the columns a
			' second time and Columns.Add would throw DuplicateNameException.
			InitMembers()
		End Sub


		#End Region
		
		#Region "Public Functions"
		''' <summary>Fills itself with data. It will execute a query on the persistent storage, using the Filter property and will fill itself with the rowdata retrieved from the persistent storage. Any
		''' existing data will be discarded.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function Fill()As Boolean
			' Zero for the row limit, page number and page size means no TOP limit and no paging;
			' True keeps duplicate rows, so no DISTINCT is applied.
			Return Fill(0, Nothing, True, Nothing, Nothing, Nothing, 0, 0)
		End Function


		''' <summary>Fills itself with data. It will execute a query on the persistent storage, using the specified filter and will fill itself with the
		''' rowdata retrieved from the persistent storage. Any
		''' existing data will be discarded.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order, when retrieving. Ignored if Null</param>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, True, Nothing, Nothing, Nothing, 0, 0)
		End Function


		''' <summary>Fills itself with data. It will execute a query on the persistent storage, using the specified filter and will fill itself with the
		''' rowdata retrieved from the persistent storage. Any
		''' existing data will be discarded.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order, when retrieving. Ignored if Null</param>
		''' <param name="allowDuplicates">Determines whether duplicate values are filtered out ('Distinct')</param>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean)As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, Nothing, Nothing, Nothing, 0, 0)
		End Function


		''' <summary>Fills itself with data. It will execute a query on the persistent storage, using the specified filter and will fill itself with the
		''' rowdata retrieved from the persistent storage. Any
		''' existing data will be discarded.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order, when retrieving. Ignored if Null</param>
		''' <param name="allowDuplicates">Determines whether duplicate values are filtered out ('Distinct')</param>
		''' <param name="selectFilter">Filter to be used.</param>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate)As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, Nothing, Nothing, 0, 0)
		End Function


		''' <summary>Fills itself with data. It will execute a query on the persistent storage, using the specified filter and will fill itself with the
		''' rowdata retrieved from the persistent storage. Any
		''' existing data will be discarded.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order, when retrieving. Ignored if Null</param>
		''' <param name="allowDuplicates">Determines whether duplicate values are filtered out ('Distinct')</param>
		''' <param name="selectFilter">Filter to be used.</param>
		''' <param name="transactionToUse">Transaction object to use for this fetch</param>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction)As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, Nothing, 0, 0)
		End Function


		''' <summary>Fills itself with data. It will execute a query on the persistent storage, using the specified filter and will fill itself with the
		''' rowdata retrieved from the persistent storage. Any
		''' existing data will be discarded.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order, when retrieving. Ignored if Null</param>
		''' <param name="allowDuplicates">Determines whether duplicate values are filtered out ('Distinct')</param>
		''' <param name="selectFilter">Filter to be used.</param>
		''' <param name="transactionToUse">Transaction object to use for this fetch</param>
		''' <param name="groupByClause">The group by specifications for the group clause, which will be used when fetching.
		''' If more than one group by clause is provided, only the first will be used. Ignored if NULL</param>
		Public Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection)As Boolean
			Return Fill(maxNumberOfItemsToReturn, sortClauses, allowDuplicates, selectFilter, transactionToUse, groupByClause, 0, 0)
		End Function


		''' <summary>Fills itself with data. It will execute a query on the persistent storage, using the specified filter and will fill itself with the rowdata retrieved from the persistent storage.
		''' Any existing data will be discarded.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order, when retrieving. Ignored if Null</param>
		''' <param name="allowDuplicates">Determines whether duplicate values are filtered out ('Distinct')</param>
		''' <param name="selectFilter">Filter to be used.</param>
		''' <param name="transactionToUse">Transaction object to use for this fetch</param>
		''' <param name="groupByClause">The group by specifications for the group clause, which will be used when fetching. If more than one group by clause is provided, only the first will be used.
		''' Ignored if NULL</param>
		''' <param name="pageNumber">Number of the page to fetch, when using the GetMulti overload with PageSize.</param>
		''' <param name="pageSize">Page size of the page to fetch, when using the GetMulti overload with PageNumber.</param>
		Public Overridable Function Fill(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal allowDuplicates As Boolean, ByVal selectFilter As IPredicate, ByVal transactionToUse As ITransaction, ByVal groupByClause As IGroupByCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer)As Boolean
			' GetFields is overridable, so a subclass can change the fields Fill selects.
			' GetDbCount calls the factory directly and keeps counting the original fields.
			Dim extractor As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = GetFields()
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.TypedListDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateTypedListDAO()
			' The table passes itself as the target, so the fetched rows land in this instance
			' rather than in a new table.
			Return dao.GetMultiAsDataTable(extractor, Me, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Returns all rows in the table, where no filtering is applied. Does not change the state of the state of the TypedView self.
		''' </summary>
		Public Function [Select]()As BankAccountRegisterRow()
			' The cast works because DataTable.Select builds its result array with the type from
			' GetRowType; without that override the array would be DataRow() and this CType would
			' throw InvalidCastException.
			Return CType(MyBase.Select(), BankAccountRegisterRow())
		End Function


		''' <summary>
		''' Returns all rows from the table of the type which matches the filter, sorted by the column specified by the sort parameter. Does not change the state of the state of the TypedView self.
		''' </summary>
		''' <param name="filterExpression">The filter to apply.</param>
		Public Function [Select](ByVal filterExpression As String)As BankAccountRegisterRow()
			' filterExpression uses DataColumn expression syntax against the rows already loaded;
			' no query is sent to the database, and a malformed expression throws.
			Return CType(MyBase.Select(filterExpression), BankAccountRegisterRow())
		End Function


		''' <summary>
		''' Returns all rows of the type which matches the filter, sorted by the column specified by the  sort parameter. Does not change the state of the state of the TypedView self.
		''' </summary>
		''' <param name="filterExpression">The filter to apply.</param>
		''' <param name="sort">The sort order of the rows in the returned array</param>
		Public Function [Select](ByVal filterExpression As String, ByVal sort As String)As BankAccountRegisterRow()
			Return CType(MyBase.Select(filterExpression, sort), BankAccountRegisterRow())
		End Function


		''' <summary>
		''' Returns all rows of the type which matches the filter parameter, sorted by the column specified by the sort parameter, and which match the rowstateFilter, if specified. Does not change the state
		''' of the state of the TypedView self.
		''' </summary>
		''' <param name="filterExpression">The filter to apply.</param>
		''' <param name="sort">The sort order of the rows in the returned array</param>
		''' <param name="recordStates">The states of the rows of interest</param>
		Public Function [Select](ByVal filterExpression As String, ByVal sort As String, ByVal recordStates As DataViewRowState)As BankAccountRegisterRow()
			Return CType(MyBase.Select(filterExpression, sort, recordStates), BankAccountRegisterRow())
		End Function


		''' <summary>Factory method, creates and returns the correct IEntityFields object for this TypedView, which can be used with the DataAccessAdapter class. Overriden to return the appropriate
		''' IEntityFields object for the typed list / view.</summary>
		Public Overridable Overloads Function GetFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			Return LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.BankAccountRegisterTypedView)
		End Function
	

		''' <summary>Gets the amount of rows in the database for this typed view, not skipping duplicates</summary>
		Public Overloads Function GetDbCount() As Integer
			' Runs a separate query on the database; it does not look at the rows loaded in this
			' table, unlike Count.
			Return GetDbCount(True, Nothing, Nothing)
		End Function


		''' <summary>Gets the amount of rows in the database for this typed view, taking into account the duplicate rule passed in and omitting a groupbyclause</summary>
		''' <param name="allowDuplicates">Determines whether duplicate values are filtered out ('Distinct')</param>
		Public Overloads Function GetDbCount(ByVal allowDuplicates As Boolean)As Integer
			Return GetDbCount(allowDuplicates, Nothing, Nothing)
		End Function

		''' <summary>Gets the amount of rows in the database for this typed view, taking into account the duplicate rule passed in and with the filter specified.</summary>
		''' <param name="allowDuplicates">Determines whether duplicate values are filtered out ('Distinct')</param>
		''' <param name="Filter">Filter to be used.</param>
		''' <returns>Amount of rows in db which would be returned with the filter specified, otherwise the amount of all rows.</returns>
		Public Overloads Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression)As Integer
			Return GetDbCount(allowDuplicates, Filter, Nothing)
		End Function


		''' <summary>Gets the amount of rows in the database for this typed view, taking into account the duplicate rule passed in, the filter and a group by clause.</summary>
		''' <param name="allowDuplicates">Determines whether duplicate values are filtered out ('Distinct')</param>
		''' <param name="Filter">Filter to be used.</param>
		''' <param name="groupByClause">The group by specifications for the group clause, which will be used when fetching. If more than one group by clause is provided, only the first will be used.
		''' Ignored if NULL</param>
		''' <returns>Amount of rows in db which would be returned with the filter specified, otherwise the amount of all rows.</returns>
		Public Overridable Overloads Function GetDbCount(ByVal allowDuplicates As Boolean, ByVal Filter As IPredicateExpression, ByVal groupByClause As GroupByCollection)As Integer
			' Filter is an IPredicateExpression and groupByClause a concrete GroupByCollection,
			' narrower than the types Fill accepts, so a predicate built for Fill may need
			' wrapping in an expression before it can be counted.
			Dim extractor As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateTypedViewEntityFieldsObject(TypedViewType.BankAccountRegisterTypedView)
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.TypedListDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateTypedListDAO()
			Return dao.GetDbCount(extractor, Nothing, Filter, Nothing, groupByClause, allowDuplicates)
		End Function
	
		#End Region

		#Region "Class Property Declarations"
		''' <summary>
		''' Stays empty; the shared constructor creates it without adding any entries.
		''' </summary>
		Public Shared ReadOnly Property CustomProperties() As Hashtable
			Get
				Return _customProperties
			End Get
		End Property

		<Browsable(False)>Public Overridable ReadOnly Property CustomPropertiesOfType() As Hashtable Implements SD.LLBLGen.Pro.ORMSupportClasses.ITypedView.CustomPropertiesOfType
			Get
				Return CustomProperties
			End Get
		End Property


		Public Shared ReadOnly Property FieldsCustomProperties() As Hashtable
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<Browsable(False)>Public Overridable ReadOnly Property FieldsCustomPropertiesOfType() As Hashtable Implements SD.LLBLGen.Pro.ORMSupportClasses.ITypedView.FieldsCustomPropertiesOfType
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Counts only rows currently loaded in memory; use GetDbCount for the number of rows in
		''' the database.
		''' </summary>
		Public ReadOnly Property Count() As Integer
			Get
				Return Me.Rows.Count
			End Get
		End Property

	

		''' <summary>
		''' Shadows the base default property so indexing returns a typed row; an index outside 0 to
		''' Count - 1 throws IndexOutOfRangeException from Rows.
		''' </summary>
		Default Public Shadows ReadOnly Property Item(ByVal index As Integer )As BankAccountRegisterRow
			Get
				Return CType(Me.Rows(index), BankAccountRegisterRow)
			End Get
		End Property

		#End Region

		#Region "Class Property Declarations"
		''' <summary>
		''' Row classes reach their cells through these column properties, so the fields behind them
		''' must be bound by InitClass or InitMembers before any row value is read.
		''' </summary>
		Friend ReadOnly Property StrEntityTypeColumn() As DataColumn
			Get
				Return _columnStrEntityType
			End Get
		End Property


		Friend ReadOnly Property DtmTrxDateColumn() As DataColumn
			Get
				Return _columnDtmTrxDate
			End Get
		End Property


		Friend ReadOnly Property StrTrxNoColumn() As DataColumn
			Get
				Return _columnStrTrxNo
			End Get
		End Property


		Friend ReadOnly Property DecTrxAmountColumn() As DataColumn
			Get
				Return _columnDecTrxAmount
			End Get
		End Property


		Friend ReadOnly Property BlnPostedColumn() As DataColumn
			Get
				Return _columnBlnPosted
			End Get
		End Property


		Friend ReadOnly Property BlnVoidColumn() As DataColumn
			Get
				Return _columnBlnVoid
			End Get
		End Property


		Friend ReadOnly Property StrTrxAllocationColumn() As DataColumn
			Get
				Return _columnStrTrxAllocation
			End Get
		End Property


		Friend ReadOnly Property StrBankAccountIdColumn() As DataColumn
			Get
				Return _columnStrBankAccountId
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


		#End Region

		#Region "Private Methods"
		''' <summary>Creates a new instance of a DataRow object. Method needed for proper functioning of the DataTable object.</summary>
		''' <param name="rowBuilder">DataRowBuilder instance to build the new row object</param>
		''' <returns>DataRow object of the type of rows in the table</returns>
		Protected Overrides Function NewRowFromBuilder(ByVal rowBuilder As DataRowBuilder) As DataRow
			' The DataTable calls this for every new row, including rows created during Fill;
			' returning the typed row is what makes the casts in Item and Select valid.
			Return New BankAccountRegisterRow(rowBuilder)
		End Function

		''' <summary>Initializes the class with member and columnname information and other base class required information.</summary>
		Protected Overrides Sub InitClass()
			Me.TableName = "BankAccountRegister"
			_columnStrEntityType = new DataColumn("StrEntityType", GetType(System.String), Nothing, System.Data.MappingType.Element)
			' Marks the column read-only, so editing this value on a row already in the table
			' throws ReadOnlyException; the same holds for all ten columns.
			_columnStrEntityType.ReadOnly = True
			_columnStrEntityType.Caption = "StrEntityType"
			Me.Columns.Add(_columnStrEntityType)

			_columnDtmTrxDate = new DataColumn("DtmTrxDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
			_columnDtmTrxDate.ReadOnly = True
			_columnDtmTrxDate.Caption = "DtmTrxDate"
			Me.Columns.Add(_columnDtmTrxDate)

			_columnStrTrxNo = new DataColumn("StrTrxNo", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTrxNo.ReadOnly = True
			_columnStrTrxNo.Caption = "StrTrxNo"
			Me.Columns.Add(_columnStrTrxNo)

			' DecTrxAmount is stored as Double, so amounts carry binary floating point rounding;
			' summing many values can differ slightly from a decimal total.
			_columnDecTrxAmount = new DataColumn("DecTrxAmount", GetType(System.Double), Nothing, System.Data.MappingType.Element)
			_columnDecTrxAmount.ReadOnly = True
			_columnDecTrxAmount.Caption = "DecTrxAmount"
			Me.Columns.Add(_columnDecTrxAmount)

			' BlnPosted and BlnVoid hold Int32 values, so filters and readers compare them with
			' numbers rather than True and False.
			_columnBlnPosted = new DataColumn("BlnPosted", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			_columnBlnPosted.ReadOnly = True
			_columnBlnPosted.Caption = "BlnPosted"
			Me.Columns.Add(_columnBlnPosted)

			_columnBlnVoid = new DataColumn("BlnVoid", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
			_columnBlnVoid.ReadOnly = True
			_columnBlnVoid.Caption = "BlnVoid"
			Me.Columns.Add(_columnBlnVoid)

			_columnStrTrxAllocation = new DataColumn("StrTrxAllocation", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTrxAllocation.ReadOnly = True
			_columnStrTrxAllocation.Caption = "StrTrxAllocation"
			Me.Columns.Add(_columnStrTrxAllocation)

			_columnStrBankAccountId = new DataColumn("StrBankAccountId", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrBankAccountId.ReadOnly = True
			_columnStrBankAccountId.Caption = "StrBankAccountId"
			Me.Columns.Add(_columnStrBankAccountId)

			_columnStrTransactionTypeEn = new DataColumn("StrTransactionTypeEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeEn.ReadOnly = True
			_columnStrTransactionTypeEn.Caption = "StrTransactionTypeEn"
			Me.Columns.Add(_columnStrTransactionTypeEn)

			_columnStrTransactionTypeAr = new DataColumn("StrTransactionTypeAr", GetType(System.String), Nothing, System.Data.MappingType.Element)
			_columnStrTransactionTypeAr.ReadOnly = True
			_columnStrTransactionTypeAr.Caption = "StrTransactionTypeAr"
			Me.Columns.Add(_columnStrTransactionTypeAr)

			' Called after all ten columns are added, so code run from it can see the complete
			' schema.
			OnInitialized()
		End Sub

		''' <summary>Initializes the member members variables of this class</summary>
		Private Sub InitMembers()
			' A column looked up by a name that does not exist comes back as Nothing rather than
			' throwing, so each name must match the one used in InitClass exactly.
			_columnStrEntityType = MyBase.Columns("StrEntityType")
			_columnDtmTrxDate = MyBase.Columns("DtmTrxDate")
			_columnStrTrxNo = MyBase.Columns("StrTrxNo")
			_columnDecTrxAmount = MyBase.Columns("DecTrxAmount")
			_columnBlnPosted = MyBase.Columns("BlnPosted")
			_columnBlnVoid = MyBase.Columns("BlnVoid")
			_columnStrTrxAllocation = MyBase.Columns("StrTrxAllocation")
			_columnStrBankAccountId = MyBase.Columns("StrBankAccountId")
			_columnStrTransactionTypeEn = MyBase.Columns("StrTransactionTypeEn")
			_columnStrTransactionTypeAr = MyBase.Columns("StrTransactionTypeAr")
		End Sub

		''' <summary>Creates the custom property hashtables per field for Custom property storage, used by the designer.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Runs once per application domain from the shared constructor. Hashtable.Add throws
			' ArgumentException on a repeated key, so each field name may appear only once.
			_customProperties = New Hashtable()
			_fieldsCustomProperties = New Hashtable()
			Dim fieldHashtable As Hashtable = Nothing
			' A new Hashtable per field keeps the fields from sharing one set of custom
			' properties.
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrEntityType", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DtmTrxDate", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTrxNo", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("DecTrxAmount", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTrxAllocation", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeEn", fieldHashtable)
			fieldHashtable = New Hashtable()
			_fieldsCustomProperties.Add("StrTransactionTypeAr", fieldHashtable)

		End Sub

		#End Region

		''' <summary>Returns the Type instance of the Typed Row type for this strong TypedView.</summary>
		''' <returns>Type instance of typed row class.</returns>
		Protected Overrides Function GetRowType() As System.Type
			' Used by DataTable when it creates row arrays, as in Select; it must name the same
			' type NewRowFromBuilder returns.
			Return GetType(BankAccountRegisterRow)
		End Function

		''' <summary>Creates a clone of this table with the exact same structure and with the same table name.</summary>
		''' <returns>Clone of this instance.</returns>
		Public Overrides Function Clone() As DataTable
			Dim toReturn as BankAccountRegisterTypedView = CType(MyBase.Clone(), BankAccountRegisterTypedView)
			' The base Clone builds the clone's columns itself, so the fields set by the clone's
			' constructor may not point at them; InitMembers rebinds them by name.
			toReturn.InitMembers()
			Return toReturn
		End Function
		
		''' <summary>Creates a new instance of this table</summary>
		''' <returns>new instance.</returns>
		Protected Overrides Function CreateInstance() As DataTable
			' DataTable calls this to create the clone and other copies, so they come back as
			' BankAccountRegisterTypedView and the cast in Clone succeeds.
			Return New BankAccountRegisterTypedView()
		End Function

	End Class
End Namespace
