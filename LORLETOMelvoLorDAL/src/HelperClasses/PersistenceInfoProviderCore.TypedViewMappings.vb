' Registers the database mapping for eleven read-only typed views. Each private Init method first
' declares an element: a code-side typed view name bound to a view in catalog "NewDB", schema
' "Default", with its field count. It then adds one field mapping per column, giving the code
' field name, the view column name, the OleDb column type, the length, scale and precision, and
' the .NET type the values are read as. The field index passed last runs from 0 up to the declared
' count minus one, so each element is added before its fields, and the count, the indices and the
' number of field calls must agree. The methods keep no state of their own; they only write into
' the mapping tables held by the inherited PersistenceInfoProviderBase.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports System
Imports System.Data.OleDb

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace HelperClasses
	''' <summary>Partial Class PersistenceInfoProviderCore __ provides the persistence info for the typed views.</summary>
	Partial Friend Class PersistenceInfoProviderCore
		Inherits PersistenceInfoProviderBase
	#Region "Class Member Declarations"
		#End Region
#Region "InitClass (partial) code"
#End Region

    
#Region "Class Property Declarations & Methods"
    ' Methods


		''' <summary>Method which initializes the datastructures used for the mapping between a DataTableName and the fieldnames as they're used in the code and the fieldnames how they're used in the database.</summary>
		Private Sub InitCustomerAllocationTypedViewMappings()
			' Declares the element before any of its fields. "CustomerAllocationTypedView" is the
			' code-side name, "vwCustomerAllocation" is the view it reads, and 15 is the number of
			' fields, which matches the fifteen field mappings below (indices 0 through 14).
			' Adding or dropping a column means changing this count and renumbering the indices
			' together.
			AddElementMapping( _
					"CustomerAllocationTypedView", _
					"NewDB", _
					"Default", _
					"vwCustomerAllocation", _
					15)
			' Each field call passes, in order: the element name, the code field name, the view
			' column name, a False flag, the OleDb column type cast to Integer, the max length,
			' scale and precision, another False flag, String.Empty, Nothing, the .NET type, and
			' the field index. Here a 255-character text column is read as String at index 0.
			AddElementFieldMapping("CustomerAllocationTypedView", ("StrEntityType"), ("strEntityType"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			' A date column read as DateTime; length, scale and precision are all 0 because none
			' applies to a date.
			AddElementFieldMapping("CustomerAllocationTypedView", ("DtmTrxDate"), ("dtmTrxDate"), False, CInt(OleDbType.Date), 0, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			AddElementFieldMapping("CustomerAllocationTypedView", ("StrTrxNo"), ("strTrxNo"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			' Double columns in this file carry length 0 and precision 15, and their values
			' surface as System.Double.
			AddElementFieldMapping("CustomerAllocationTypedView", ("DecTrxAmount"), ("decTrxAmount"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 3)
			AddElementFieldMapping("CustomerAllocationTypedView", ("StrCustomerId"), ("strCustomerId"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			' In this view blnPosted is typed as an OleDb Integer with precision 10 and read as
			' Int32, so code compares it against numbers rather than True/False. The same column
			' name is Boolean in PostStatusTypedView.
			AddElementFieldMapping("CustomerAllocationTypedView", ("BlnPosted"), ("blnPosted"), False, CInt(OleDbType.Integer), 0, 0, 10, False, String.Empty, Nothing, GetType(System.Int32), 5)
			' blnVoid uses the same Int32 typing as blnPosted in this element.
			AddElementFieldMapping("CustomerAllocationTypedView", ("BlnVoid"), ("blnVoid"), False, CInt(OleDbType.Integer), 0, 0, 10, False, String.Empty, Nothing, GetType(System.Int32), 6)
			AddElementFieldMapping("CustomerAllocationTypedView", ("DecAmountAllocated"), ("decAmountAllocated"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 7)
			' blnAllocated is a Boolean here: OleDb Boolean with length 2, read as System.Boolean,
			' unlike the two Int32 flags above.
			AddElementFieldMapping("CustomerAllocationTypedView", ("BlnAllocated"), ("blnAllocated"), False, CInt(OleDbType.Boolean), 2, 0, 0, False, String.Empty, Nothing, GetType(System.Boolean), 8)
			AddElementFieldMapping("CustomerAllocationTypedView", ("StrTrxAllocation"), ("strTrxAllocation"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			' blnPaidFullInCash is another Int32 flag with precision 10, at index 10.
			AddElementFieldMapping("CustomerAllocationTypedView", ("BlnPaidFullInCash"), ("blnPaidFullInCash"), False, CInt(OleDbType.Integer), 0, 0, 10, False, String.Empty, Nothing, GetType(System.Int32), 10)
			' The transaction type text columns are capped at 100 characters, narrower than the
			' 255 used for most text columns in this element.
			AddElementFieldMapping("CustomerAllocationTypedView", ("StrTransactionTypeEn"), ("strTransactionTypeEn"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
			AddElementFieldMapping("CustomerAllocationTypedView", ("StrTransactionTypeAr"), ("strTransactionTypeAr"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 12)
			AddElementFieldMapping("CustomerAllocationTypedView", ("StrCompanyNameEn"), ("strCompanyNameEn"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 13)
			' Index 14 is the last of the 15 declared fields. A sixteenth column would need index
			' 15 and the count above raised to 16.
			AddElementFieldMapping("CustomerAllocationTypedView", ("StrCompanyNameAr"), ("strCompanyNameAr"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 14)
		End Sub

		''' <summary>Method which initializes the datastructures used for the mapping between a DataTableName and the fieldnames as they're used in the code and the fieldnames how they're used in the database.</summary>
		Private Sub InitCustomerDebtAgingTypedViewMappings()
			' Nine fields for vwCustomerDebtAging. Its bucket amount columns have no type prefix,
			' so their code names and column names are the same string.
			AddElementMapping( _
					"CustomerDebtAgingTypedView", _
					"NewDB", _
					"Default", _
					"vwCustomerDebtAging", _
					9)
			' strCustomerId is declared with max length 40 in this element, while the same column
			' name is 255 in the allocation and undeposited payments elements. Lengths are set per
			' view, not shared.
			AddElementFieldMapping("CustomerDebtAgingTypedView", ("StrCustomerId"), ("strCustomerId"), False, CInt(OleDbType.VarWChar), 40, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			AddElementFieldMapping("CustomerDebtAgingTypedView", ("StrCompanyNameEn"), ("strCompanyNameEn"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			AddElementFieldMapping("CustomerDebtAgingTypedView", ("StrCompanyNameAr"), ("strCompanyNameAr"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			' All aging bucket amounts are Double with precision 15. The indices follow the call
			' order, not the numeric order of the buckets: ThirtyOneToSixty sits at index 3,
			' before ZeroToThirty at 4.
			AddElementFieldMapping("CustomerDebtAgingTypedView", ("ThirtyOneToSixty"), ("ThirtyOneToSixty"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 3)
			AddElementFieldMapping("CustomerDebtAgingTypedView", ("ZeroToThirty"), ("ZeroToThirty"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 4)
			AddElementFieldMapping("CustomerDebtAgingTypedView", ("SixtyOneToNinety"), ("SixtyOneToNinety"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 5)
			AddElementFieldMapping("CustomerDebtAgingTypedView", ("NinetyOneToOneTwenty"), ("NinetyOneToOneTwenty"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 6)
			AddElementFieldMapping("CustomerDebtAgingTypedView", ("GreaterThanOneTwenty"), ("GreaterThanOneTwenty"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 7)
			' TotalOutstanding is index 8, the last of the 9 declared fields.
			AddElementFieldMapping("CustomerDebtAgingTypedView", ("TotalOutstanding"), ("TotalOutstanding"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 8)
		End Sub

		''' <summary>Method which initializes the datastructures used for the mapping between a DataTableName and the fieldnames as they're used in the code and the fieldnames how they're used in the database.</summary>
		Private Sub InitEmployeeAllocationTypedViewMappings()
			' Same 15-field shape as the customer allocation element, with employee and purpose
			' columns in place of customer and company ones.
			AddElementMapping( _
					"EmployeeAllocationTypedView", _
					"NewDB", _
					"Default", _
					"vwEmployeeAllocation", _
					15)
			AddElementFieldMapping("EmployeeAllocationTypedView", ("StrEntityType"), ("strEntityType"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			' In this element dtmTrxDate is mapped as a 255-character VarWChar read as String. In
			' CustomerAllocationTypedView the same column is a Date read as DateTime, so code
			' reading this view gets text.
			AddElementFieldMapping("EmployeeAllocationTypedView", ("DtmTrxDate"), ("dtmTrxDate"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			AddElementFieldMapping("EmployeeAllocationTypedView", ("StrTrxNo"), ("strTrxNo"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			AddElementFieldMapping("EmployeeAllocationTypedView", ("DecTrxAmount"), ("decTrxAmount"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 3)
			AddElementFieldMapping("EmployeeAllocationTypedView", ("StrEmployeeId"), ("strEmployeeId"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			' blnPosted and blnVoid are Int32 with precision 10 here, as in the customer
			' allocation element.
			AddElementFieldMapping("EmployeeAllocationTypedView", ("BlnPosted"), ("blnPosted"), False, CInt(OleDbType.Integer), 0, 0, 10, False, String.Empty, Nothing, GetType(System.Int32), 5)
			AddElementFieldMapping("EmployeeAllocationTypedView", ("BlnVoid"), ("blnVoid"), False, CInt(OleDbType.Integer), 0, 0, 10, False, String.Empty, Nothing, GetType(System.Int32), 6)
			AddElementFieldMapping("EmployeeAllocationTypedView", ("DecAmountAllocated"), ("decAmountAllocated"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 7)
			' blnAllocated is again a Boolean of length 2, read as System.Boolean.
			AddElementFieldMapping("EmployeeAllocationTypedView", ("BlnAllocated"), ("blnAllocated"), False, CInt(OleDbType.Boolean), 2, 0, 0, False, String.Empty, Nothing, GetType(System.Boolean), 8)
			AddElementFieldMapping("EmployeeAllocationTypedView", ("StrTrxAllocation"), ("strTrxAllocation"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			' The purpose description En/Ar pair sits at indices 10 and 11, followed by the
			' purpose id at 12.
			AddElementFieldMapping("EmployeeAllocationTypedView", ("StrPurposeDescriptionEn"), ("strPurposeDescriptionEn"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
			AddElementFieldMapping("EmployeeAllocationTypedView", ("StrPurposeDescriptionAr"), ("strPurposeDescriptionAr"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
			AddElementFieldMapping("EmployeeAllocationTypedView", ("StrEmployeePurposeId"), ("strEmployeePurposeId"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 12)
			AddElementFieldMapping("EmployeeAllocationTypedView", ("StrTransactionTypeEn"), ("strTransactionTypeEn"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 13)
			' Index 14 closes the 15 declared fields.
			AddElementFieldMapping("EmployeeAllocationTypedView", ("StrTransactionTypeAr"), ("strTransactionTypeAr"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 14)
		End Sub

		''' <summary>Method which initializes the datastructures used for the mapping between a DataTableName and the fieldnames as they're used in the code and the fieldnames how they're used in the database.</summary>
		Private Sub InitGetAccountCountTypedViewMappings()
			' The smallest element in this file: 2 fields, at indices 0 and 1.
			AddElementMapping( _
					"GetAccountCountTypedView", _
					"NewDB", _
					"Default", _
					"vwGetAccountCount", _
					2)
			' TotalUses comes from the view as a Double with precision 15 and is read as
			' System.Double, so a count arrives as a floating value; for example, 3 uses reads as
			' 3.0.
			AddElementFieldMapping("GetAccountCountTypedView", ("TotalUses"), ("TotalUses"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 0)
			' The account id is the second field, at index 1, even though it identifies the row.
			AddElementFieldMapping("GetAccountCountTypedView", ("StrAccountId"), ("strAccountId"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
		End Sub

		''' <summary>Method which initializes the datastructures used for the mapping between a DataTableName and the fieldnames as they're used in the code and the fieldnames how they're used in the database.</summary>
		Private Sub InitLookupListTypedViewMappings()
			' Seven fields, all text: every column in vwLookupList is a 255-character VarWChar
			' read as String.
			AddElementMapping( _
					"LookupListTypedView", _
					"NewDB", _
					"Default", _
					"vwLookupList", _
					7)
			AddElementFieldMapping("LookupListTypedView", ("StrEntityType"), ("strEntityType"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			AddElementFieldMapping("LookupListTypedView", ("StrEntityId"), ("strEntityId"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			AddElementFieldMapping("LookupListTypedView", ("StrCompanyNameEn"), ("strCompanyNameEn"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			AddElementFieldMapping("LookupListTypedView", ("StrCompanyNameAr"), ("strCompanyNameAr"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			AddElementFieldMapping("LookupListTypedView", ("StrAccountId"), ("strAccountId"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			' AccountDescriptionEn and AccountDescriptionAr have no prefix, so the code name and
			' the column name are identical.
			AddElementFieldMapping("LookupListTypedView", ("AccountDescriptionEn"), ("AccountDescriptionEn"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 5)
			AddElementFieldMapping("LookupListTypedView", ("AccountDescriptionAr"), ("AccountDescriptionAr"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
		End Sub

		''' <summary>Method which initializes the datastructures used for the mapping between a DataTableName and the fieldnames as they're used in the code and the fieldnames how they're used in the database.</summary>
		Private Sub InitPostStatusTypedViewMappings()
			' Eight fields for vwPostStatus.
			AddElementMapping( _
					"PostStatusTypedView", _
					"NewDB", _
					"Default", _
					"vwPostStatus", _
					8)
			AddElementFieldMapping("PostStatusTypedView", ("StrEntityType"), ("strEntityType"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			AddElementFieldMapping("PostStatusTypedView", ("StrTrxNo"), ("strTrxNo"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			' This view exposes dtmDate rather than dtmTrxDate; the code name follows the column,
			' so it is DtmDate here.
			AddElementFieldMapping("PostStatusTypedView", ("DtmDate"), ("dtmDate"), False, CInt(OleDbType.Date), 0, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			AddElementFieldMapping("PostStatusTypedView", ("DecTrxAmount"), ("decTrxAmount"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 3)
			' Here blnPosted and blnVoid are Boolean of length 2, read as System.Boolean, unlike
			' the Int32 typing of the same column names in the allocation elements.
			AddElementFieldMapping("PostStatusTypedView", ("BlnPosted"), ("blnPosted"), False, CInt(OleDbType.Boolean), 2, 0, 0, False, String.Empty, Nothing, GetType(System.Boolean), 4)
			AddElementFieldMapping("PostStatusTypedView", ("BlnVoid"), ("blnVoid"), False, CInt(OleDbType.Boolean), 2, 0, 0, False, String.Empty, Nothing, GetType(System.Boolean), 5)
			AddElementFieldMapping("PostStatusTypedView", ("StrTransactionTypeEn"), ("strTransactionTypeEn"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			AddElementFieldMapping("PostStatusTypedView", ("StrTransactionTypeAr"), ("strTransactionTypeAr"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
		End Sub

		''' <summary>Method which initializes the datastructures used for the mapping between a DataTableName and the fieldnames as they're used in the code and the fieldnames how they're used in the database.</summary>
		Private Sub InitStockLogTypedViewMappings()
			' Ten fields for vwStockLog. Most of its columns have no type prefix, so most code
			' names equal the column names exactly.
			AddElementMapping( _
					"StockLogTypedView", _
					"NewDB", _
					"Default", _
					"vwStockLog", _
					10)
			AddElementFieldMapping("StockLogTypedView", ("TrxType"), ("TrxType"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			' TrxDate is a Date read as DateTime, with length, scale and precision all 0.
			AddElementFieldMapping("StockLogTypedView", ("TrxDate"), ("TrxDate"), False, CInt(OleDbType.Date), 0, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			AddElementFieldMapping("StockLogTypedView", ("TrxNo"), ("TrxNo"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			AddElementFieldMapping("StockLogTypedView", ("Party"), ("Party"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			AddElementFieldMapping("StockLogTypedView", ("PartyName"), ("PartyName"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			' Qty is a Double with precision 15, read as System.Double.
			AddElementFieldMapping("StockLogTypedView", ("Qty"), ("Qty"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 5)
			AddElementFieldMapping("StockLogTypedView", ("PartyNameAr"), ("PartyNameAr"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			' The transaction type pair keeps its str prefix, so the code name capitalizes it:
			' strTransactionTypeEn becomes StrTransactionTypeEn.
			AddElementFieldMapping("StockLogTypedView", ("StrTransactionTypeEn"), ("strTransactionTypeEn"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			AddElementFieldMapping("StockLogTypedView", ("StrTransactionTypeAr"), ("strTransactionTypeAr"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			' TrxProduct is added last, at index 9, after the transaction type pair; indices
			' follow this call order rather than any grouping by meaning.
			AddElementFieldMapping("StockLogTypedView", ("TrxProduct"), ("TrxProduct"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
		End Sub

		''' <summary>Method which initializes the datastructures used for the mapping between a DataTableName and the fieldnames as they're used in the code and the fieldnames how they're used in the database.</summary>
		Private Sub InitTransactionByItemTypedViewMappings()
			' Nine fields for vwTransactionByItem.
			AddElementMapping( _
					"TransactionByItemTypedView", _
					"NewDB", _
					"Default", _
					"vwTransactionByItem", _
					9)
			AddElementFieldMapping("TransactionByItemTypedView", ("TrxType"), ("TrxType"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			AddElementFieldMapping("TransactionByItemTypedView", ("ItemNo"), ("ItemNo"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			' TrxDate sits at index 2 in this element, not 1 as in the stock log and union
			' elements; each element numbers its own fields.
			AddElementFieldMapping("TransactionByItemTypedView", ("TrxDate"), ("TrxDate"), False, CInt(OleDbType.Date), 0, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			AddElementFieldMapping("TransactionByItemTypedView", ("ItemName"), ("ItemName"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			AddElementFieldMapping("TransactionByItemTypedView", ("Qty"), ("Qty"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 4)
			' Amount is a separate Double from Qty; both have precision 15.
			AddElementFieldMapping("TransactionByItemTypedView", ("Amount"), ("Amount"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 5)
			AddElementFieldMapping("TransactionByItemTypedView", ("ItemNameAr"), ("ItemNameAr"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			AddElementFieldMapping("TransactionByItemTypedView", ("StrTransactionTypeEn"), ("strTransactionTypeEn"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			' Index 8 is the last of the 9 declared fields.
			AddElementFieldMapping("TransactionByItemTypedView", ("StrTransactionTypeAr"), ("strTransactionTypeAr"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
		End Sub

		''' <summary>Method which initializes the datastructures used for the mapping between a DataTableName and the fieldnames as they're used in the code and the fieldnames how they're used in the database.</summary>
		Private Sub InitTransactionListTypedViewMappings()
			' Eight fields for vwTransactionList.
			AddElementMapping( _
					"TransactionListTypedView", _
					"NewDB", _
					"Default", _
					"vwTransactionList", _
					8)
			' strEntityTypeName is the only LongVarWChar in this file, declared with length
			' 536870911 instead of 255, so it is mapped as a long text column. It is still read as
			' String.
			AddElementFieldMapping("TransactionListTypedView", ("StrEntityTypeName"), ("strEntityTypeName"), False, CInt(OleDbType.LongVarWChar), 536870911, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			AddElementFieldMapping("TransactionListTypedView", ("StrTrxNo"), ("strTrxNo"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 1)
			' Like PostStatusTypedView, this element uses dtmDate, read as DateTime.
			AddElementFieldMapping("TransactionListTypedView", ("DtmDate"), ("dtmDate"), False, CInt(OleDbType.Date), 0, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 2)
			AddElementFieldMapping("TransactionListTypedView", ("DecTrxAmount"), ("decTrxAmount"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 3)
			' The posted and void flags are Boolean of length 2 in this element.
			AddElementFieldMapping("TransactionListTypedView", ("BlnPosted"), ("blnPosted"), False, CInt(OleDbType.Boolean), 2, 0, 0, False, String.Empty, Nothing, GetType(System.Boolean), 4)
			AddElementFieldMapping("TransactionListTypedView", ("BlnVoid"), ("blnVoid"), False, CInt(OleDbType.Boolean), 2, 0, 0, False, String.Empty, Nothing, GetType(System.Boolean), 5)
			AddElementFieldMapping("TransactionListTypedView", ("StrTransactionTypeEn"), ("strTransactionTypeEn"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 6)
			AddElementFieldMapping("TransactionListTypedView", ("StrTransactionTypeAr"), ("strTransactionTypeAr"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
		End Sub

		''' <summary>Method which initializes the datastructures used for the mapping between a DataTableName and the fieldnames as they're used in the code and the fieldnames how they're used in the database.</summary>
		Private Sub InitTransactionUnionTypedViewMappings()
			' The element name and the view name need not match: TransactionUnionTypedView reads
			' from vwTransaction, so lookups by the code name resolve to that view.
			AddElementMapping( _
					"TransactionUnionTypedView", _
					"NewDB", _
					"Default", _
					"vwTransaction", _
					10)
			' Fields 0 through 5 follow the same order as StockLogTypedView, but Amount is
			' inserted at index 6, which shifts PartyNameAr and the transaction type pair up by
			' one.
			AddElementFieldMapping("TransactionUnionTypedView", ("TrxType"), ("TrxType"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			AddElementFieldMapping("TransactionUnionTypedView", ("TrxDate"), ("TrxDate"), False, CInt(OleDbType.Date), 0, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			AddElementFieldMapping("TransactionUnionTypedView", ("TrxNo"), ("TrxNo"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			AddElementFieldMapping("TransactionUnionTypedView", ("Party"), ("Party"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 3)
			AddElementFieldMapping("TransactionUnionTypedView", ("PartyName"), ("PartyName"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			' Qty and Amount are both Double with precision 15.
			AddElementFieldMapping("TransactionUnionTypedView", ("Qty"), ("Qty"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 5)
			AddElementFieldMapping("TransactionUnionTypedView", ("Amount"), ("Amount"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 6)
			AddElementFieldMapping("TransactionUnionTypedView", ("PartyNameAr"), ("PartyNameAr"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 7)
			AddElementFieldMapping("TransactionUnionTypedView", ("StrTransactionTypeEn"), ("strTransactionTypeEn"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 8)
			' Index 9 closes the 10 declared fields.
			AddElementFieldMapping("TransactionUnionTypedView", ("StrTransactionTypeAr"), ("strTransactionTypeAr"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
		End Sub

		''' <summary>Method which initializes the datastructures used for the mapping between a DataTableName and the fieldnames as they're used in the code and the fieldnames how they're used in the database.</summary>
		Private Sub InitUndepositedPaymentsTypedViewMappings()
			' The largest element in this file, with 18 fields at indices 0 through 17.
			AddElementMapping( _
					"UndepositedPaymentsTypedView", _
					"NewDB", _
					"Default", _
					"vwUndepositedPayments", _
					18)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("StrEntityType"), ("strEntityType"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 0)
			' dtmTrxDate is a Date read as DateTime here.
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("DtmTrxDate"), ("dtmTrxDate"), False, CInt(OleDbType.Date), 0, 0, 0, False, String.Empty, Nothing, GetType(System.DateTime), 1)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("StrTrxNo"), ("strTrxNo"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 2)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("DecTrxAmount"), ("decTrxAmount"), False, CInt(OleDbType.Double), 0, 0, 15, False, String.Empty, Nothing, GetType(System.Double), 3)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("StrCustomerId"), ("strCustomerId"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 4)
			' The four flag columns at indices 5 through 8 are all Boolean of length 2 in this
			' element.
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("BlnPosted"), ("blnPosted"), False, CInt(OleDbType.Boolean), 2, 0, 0, False, String.Empty, Nothing, GetType(System.Boolean), 5)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("BlnVoid"), ("blnVoid"), False, CInt(OleDbType.Boolean), 2, 0, 0, False, String.Empty, Nothing, GetType(System.Boolean), 6)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("BlnAllocated"), ("blnAllocated"), False, CInt(OleDbType.Boolean), 2, 0, 0, False, String.Empty, Nothing, GetType(System.Boolean), 7)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("BlnDeposited"), ("blnDeposited"), False, CInt(OleDbType.Boolean), 2, 0, 0, False, String.Empty, Nothing, GetType(System.Boolean), 8)
			' The bank deposit id is 255-character text read as String.
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("StrBankDepositId"), ("strBankDepositId"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 9)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("StrCompanyNameEn"), ("strCompanyNameEn"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 10)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("StrCompanyNameAr"), ("strCompanyNameAr"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 11)
			' intPaymentTypeId is the only Integer column in this element, with precision 10, read
			' as Int32.
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("IntPaymentTypeId"), ("intPaymentTypeId"), False, CInt(OleDbType.Integer), 0, 0, 10, False, String.Empty, Nothing, GetType(System.Int32), 12)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("StrChequeNo"), ("strChequeNo"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 13)
			' The payment type text pair is 255 characters, while the transaction type pair that
			' follows is capped at 100.
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("StrPaymentTypeEn"), ("strPaymentTypeEn"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 14)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("StrPaymentTypeAr"), ("strPaymentTypeAr"), False, CInt(OleDbType.VarWChar), 255, 0, 0, False, String.Empty, Nothing, GetType(System.String), 15)
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("StrTransactionTypeEn"), ("strTransactionTypeEn"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 16)
			' Index 17 is the last field; it must stay one below the 18 declared in the element
			' mapping above.
			AddElementFieldMapping("UndepositedPaymentsTypedView", ("StrTransactionTypeAr"), ("strTransactionTypeAr"), False, CInt(OleDbType.VarWChar), 100, 0, 0, False, String.Empty, Nothing, GetType(System.String), 17)
		End Sub


#End Region

	End Class

End Namespace
