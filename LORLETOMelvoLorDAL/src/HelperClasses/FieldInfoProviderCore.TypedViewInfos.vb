' Registers per-field metadata for every typed view of the data layer with the field-info store
' inherited from FieldInfoProviderBase. Each private Init...TypedViewInfos routine makes one
' AddElementFieldInfo call per column. Each call is keyed by the view name and the field name, and
' passes the .NET type, four flags, a zero-based field index, a maximum length, a scale and a
' precision. No routine reads anything another one sets, so they can run in any order. Within one
' view, though, the indexes run 0, 1, 2 and on without gaps or repeats. Every field in every view
' is registered as nullable and as neither key nor read-only.
Option Strict Off
Option Explicit On

Imports System
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro

Namespace HelperClasses

	Partial Friend Class FieldInfoProviderCore
		Inherits FieldInfoProviderBase

		#Region "InitClass"

		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitBankReconciliationTypedViewInfos()
			' The four flags, in order, mark the field as not a primary key, not read-only,
			' nullable and not a foreign key; then come field index 0, maximum length 255, and
			' scale and precision both 0, the shape used for most text columns in this file.
			AddElementFieldInfo("BankReconciliationTypedView", "StrEntityType", GetType(System.String), False, False, True, False,  0, 255, 0, 0)
			' Date and time columns pass 0 for length, scale and precision, since their size comes
			' from the type and not from a character count.
			AddElementFieldInfo("BankReconciliationTypedView", "DtmTrxDate", GetType(System.DateTime), False, False, True, False,  1, 0, 0, 0)
			AddElementFieldInfo("BankReconciliationTypedView", "StrTrxNo", GetType(System.String), False, False, True, False,  2, 255, 0, 0)
			' Double amounts carry length 0, scale 0 and precision 15; the same 0, 0, 15 tail
			' recurs for every Double column in this file.
			AddElementFieldInfo("BankReconciliationTypedView", "DecTrxAmount", GetType(System.Double), False, False, True, False,  3, 0, 0, 15)
			AddElementFieldInfo("BankReconciliationTypedView", "StrPayeeEn", GetType(System.String), False, False, True, False,  4, 255, 0, 0)
			AddElementFieldInfo("BankReconciliationTypedView", "StrPayeeAr", GetType(System.String), False, False, True, False,  5, 255, 0, 0)
			' Yes/no flags in this view are registered as Boolean with a length of 2 and no
			' precision, unlike the Int32 flags used for the same names in the allocation views
			' below.
			AddElementFieldInfo("BankReconciliationTypedView", "BlnPosted", GetType(System.Boolean), False, False, True, False,  6, 2, 0, 0)
			AddElementFieldInfo("BankReconciliationTypedView", "BlnVoid", GetType(System.Boolean), False, False, True, False,  7, 2, 0, 0)
			' The reconciled amount is a second Double, separate from the transaction amount at
			' index 3, with the same precision of 15.
			AddElementFieldInfo("BankReconciliationTypedView", "DecAmountReconciled", GetType(System.Double), False, False, True, False,  8, 0, 0, 15)
			AddElementFieldInfo("BankReconciliationTypedView", "BlnReconciled", GetType(System.Boolean), False, False, True, False,  9, 2, 0, 0)
			AddElementFieldInfo("BankReconciliationTypedView", "StrType", GetType(System.String), False, False, True, False,  10, 255, 0, 0)
			AddElementFieldInfo("BankReconciliationTypedView", "StrBankAccountId", GetType(System.String), False, False, True, False,  11, 255, 0, 0)
			' Transaction-type descriptions are capped at 100 characters, shorter than the 255 of
			' the other text columns; the English and Arabic pair sits at the last two indexes, 12
			' and 13.
			AddElementFieldInfo("BankReconciliationTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  12, 100, 0, 0)
			AddElementFieldInfo("BankReconciliationTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  13, 100, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitCashAccountRegisterTypedViewInfos()
			' Ten fields, indexes 0 through 9; the first four match the bank reconciliation view
			' name for name and type, so both views share the same leading columns.
			AddElementFieldInfo("CashAccountRegisterTypedView", "StrEntityType", GetType(System.String), False, False, True, False,  0, 255, 0, 0)
			AddElementFieldInfo("CashAccountRegisterTypedView", "DtmTrxDate", GetType(System.DateTime), False, False, True, False,  1, 0, 0, 0)
			AddElementFieldInfo("CashAccountRegisterTypedView", "StrTrxNo", GetType(System.String), False, False, True, False,  2, 255, 0, 0)
			AddElementFieldInfo("CashAccountRegisterTypedView", "DecTrxAmount", GetType(System.Double), False, False, True, False,  3, 0, 0, 15)
			' Here posted and void are Int32 with precision 10 rather than Boolean, so code
			' reading this view gets integer values for them even though the same names are
			' Boolean in other views.
			AddElementFieldInfo("CashAccountRegisterTypedView", "BlnPosted", GetType(System.Int32), False, False, True, False,  4, 0, 0, 10)
			AddElementFieldInfo("CashAccountRegisterTypedView", "BlnVoid", GetType(System.Int32), False, False, True, False,  5, 0, 0, 10)
			AddElementFieldInfo("CashAccountRegisterTypedView", "StrTrxAllocation", GetType(System.String), False, False, True, False,  6, 255, 0, 0)
			AddElementFieldInfo("CashAccountRegisterTypedView", "StrCashAccountId", GetType(System.String), False, False, True, False,  7, 255, 0, 0)
			AddElementFieldInfo("CashAccountRegisterTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  8, 100, 0, 0)
			' With no payee or reconciliation columns, the transaction-type pair moves up to
			' indexes 8 and 9.
			AddElementFieldInfo("CashAccountRegisterTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  9, 100, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitCostCenterStatementTypedViewInfos()
			' Text lengths in this view are tighter than elsewhere: 40 for the entity type and
			' transaction id, 25 for the cost center and account ids, and 100 for descriptions.
			AddElementFieldInfo("CostCenterStatementTypedView", "StrEntityType", GetType(System.String), False, False, True, False,  0, 40, 0, 0)
			AddElementFieldInfo("CostCenterStatementTypedView", "DtmDate", GetType(System.DateTime), False, False, True, False,  1, 0, 0, 0)
			AddElementFieldInfo("CostCenterStatementTypedView", "StrTransactionId", GetType(System.String), False, False, True, False,  2, 40, 0, 0)
			' The line number is an Int32 with precision 10, the precision given to each Int32
			' field in this file.
			AddElementFieldInfo("CostCenterStatementTypedView", "IntTransactionLineNo", GetType(System.Int32), False, False, True, False,  3, 0, 0, 10)
			AddElementFieldInfo("CostCenterStatementTypedView", "StrCostCenterId", GetType(System.String), False, False, True, False,  4, 25, 0, 0)
			AddElementFieldInfo("CostCenterStatementTypedView", "StrAccountId", GetType(System.String), False, False, True, False,  5, 25, 0, 0)
			AddElementFieldInfo("CostCenterStatementTypedView", "StrDescriptionEn", GetType(System.String), False, False, True, False,  6, 100, 0, 0)
			AddElementFieldInfo("CostCenterStatementTypedView", "StrDescriptionAr", GetType(System.String), False, False, True, False,  7, 100, 0, 0)
			AddElementFieldInfo("CostCenterStatementTypedView", "DecAmount", GetType(System.Double), False, False, True, False,  8, 0, 0, 15)
			' The amount type is a Byte with precision 3, the only Byte field registered here.
			AddElementFieldInfo("CostCenterStatementTypedView", "IntAmountType", GetType(System.Byte), False, False, True, False,  9, 0, 0, 3)
			' Void is registered at index 10 before posted at 11, the reverse of the order in the
			' other views, so index-based access must follow this view's own numbering.
			AddElementFieldInfo("CostCenterStatementTypedView", "BlnVoid", GetType(System.Boolean), False, False, True, False,  10, 2, 0, 0)
			AddElementFieldInfo("CostCenterStatementTypedView", "BlnPosted", GetType(System.Boolean), False, False, True, False,  11, 2, 0, 0)
			AddElementFieldInfo("CostCenterStatementTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  12, 100, 0, 0)
			AddElementFieldInfo("CostCenterStatementTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  13, 100, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitCustomerAllocationTypedViewInfos()
			' Fifteen fields, indexes 0 through 14, sharing the first four columns with the bank
			' and cash views.
			AddElementFieldInfo("CustomerAllocationTypedView", "StrEntityType", GetType(System.String), False, False, True, False,  0, 255, 0, 0)
			AddElementFieldInfo("CustomerAllocationTypedView", "DtmTrxDate", GetType(System.DateTime), False, False, True, False,  1, 0, 0, 0)
			AddElementFieldInfo("CustomerAllocationTypedView", "StrTrxNo", GetType(System.String), False, False, True, False,  2, 255, 0, 0)
			AddElementFieldInfo("CustomerAllocationTypedView", "DecTrxAmount", GetType(System.Double), False, False, True, False,  3, 0, 0, 15)
			AddElementFieldInfo("CustomerAllocationTypedView", "StrCustomerId", GetType(System.String), False, False, True, False,  4, 255, 0, 0)
			' Posted and void are Int32 here while the allocated flag at index 8 is Boolean, so
			' this one view mixes both forms of a yes/no column.
			AddElementFieldInfo("CustomerAllocationTypedView", "BlnPosted", GetType(System.Int32), False, False, True, False,  5, 0, 0, 10)
			AddElementFieldInfo("CustomerAllocationTypedView", "BlnVoid", GetType(System.Int32), False, False, True, False,  6, 0, 0, 10)
			AddElementFieldInfo("CustomerAllocationTypedView", "DecAmountAllocated", GetType(System.Double), False, False, True, False,  7, 0, 0, 15)
			AddElementFieldInfo("CustomerAllocationTypedView", "BlnAllocated", GetType(System.Boolean), False, False, True, False,  8, 2, 0, 0)
			AddElementFieldInfo("CustomerAllocationTypedView", "StrTrxAllocation", GetType(System.String), False, False, True, False,  9, 255, 0, 0)
			' Paid-in-full is also an Int32 flag with precision 10.
			AddElementFieldInfo("CustomerAllocationTypedView", "BlnPaidFullInCash", GetType(System.Int32), False, False, True, False,  10, 0, 0, 10)
			AddElementFieldInfo("CustomerAllocationTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  11, 100, 0, 0)
			AddElementFieldInfo("CustomerAllocationTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  12, 100, 0, 0)
			' The company names take indexes 13 and 14 after the transaction-type pair, so this
			' view ends with names rather than types, unlike most others.
			AddElementFieldInfo("CustomerAllocationTypedView", "StrCompanyNameEn", GetType(System.String), False, False, True, False,  13, 255, 0, 0)
			AddElementFieldInfo("CustomerAllocationTypedView", "StrCompanyNameAr", GetType(System.String), False, False, True, False,  14, 255, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitCustomerDebtAgingTypedViewInfos()
			' The customer id is limited to 40 characters here, while the same name in the
			' allocation and undeposited views allows 255.
			AddElementFieldInfo("CustomerDebtAgingTypedView", "StrCustomerId", GetType(System.String), False, False, True, False,  0, 40, 0, 0)
			AddElementFieldInfo("CustomerDebtAgingTypedView", "StrCompanyNameEn", GetType(System.String), False, False, True, False,  1, 255, 0, 0)
			AddElementFieldInfo("CustomerDebtAgingTypedView", "StrCompanyNameAr", GetType(System.String), False, False, True, False,  2, 255, 0, 0)
			' Aging buckets are all Double with precision 15; the 31 to 60 bucket is index 3 and
			' the 0 to 30 bucket index 4, so indexes follow registration order and not the order
			' of the day ranges.
			AddElementFieldInfo("CustomerDebtAgingTypedView", "ThirtyOneToSixty", GetType(System.Double), False, False, True, False,  3, 0, 0, 15)
			AddElementFieldInfo("CustomerDebtAgingTypedView", "ZeroToThirty", GetType(System.Double), False, False, True, False,  4, 0, 0, 15)
			AddElementFieldInfo("CustomerDebtAgingTypedView", "SixtyOneToNinety", GetType(System.Double), False, False, True, False,  5, 0, 0, 15)
			AddElementFieldInfo("CustomerDebtAgingTypedView", "NinetyOneToOneTwenty", GetType(System.Double), False, False, True, False,  6, 0, 0, 15)
			AddElementFieldInfo("CustomerDebtAgingTypedView", "GreaterThanOneTwenty", GetType(System.Double), False, False, True, False,  7, 0, 0, 15)
			' The total is index 8, the last of nine fields.
			AddElementFieldInfo("CustomerDebtAgingTypedView", "TotalOutstanding", GetType(System.Double), False, False, True, False,  8, 0, 0, 15)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitEmployeeAllocationTypedViewInfos()
			' Fifteen fields, following the customer allocation layout up to index 9 with the
			' employee id at index 4.
			AddElementFieldInfo("EmployeeAllocationTypedView", "StrEntityType", GetType(System.String), False, False, True, False,  0, 255, 0, 0)
			' In this view the transaction date is registered as String with length 255 and no
			' precision, so values read through this field are text and not DateTime.
			AddElementFieldInfo("EmployeeAllocationTypedView", "DtmTrxDate", GetType(System.String), False, False, True, False,  1, 255, 0, 0)
			AddElementFieldInfo("EmployeeAllocationTypedView", "StrTrxNo", GetType(System.String), False, False, True, False,  2, 255, 0, 0)
			AddElementFieldInfo("EmployeeAllocationTypedView", "DecTrxAmount", GetType(System.Double), False, False, True, False,  3, 0, 0, 15)
			AddElementFieldInfo("EmployeeAllocationTypedView", "StrEmployeeId", GetType(System.String), False, False, True, False,  4, 255, 0, 0)
			' Posted and void are Int32 with precision 10, as in the customer and vendor
			' allocation views.
			AddElementFieldInfo("EmployeeAllocationTypedView", "BlnPosted", GetType(System.Int32), False, False, True, False,  5, 0, 0, 10)
			AddElementFieldInfo("EmployeeAllocationTypedView", "BlnVoid", GetType(System.Int32), False, False, True, False,  6, 0, 0, 10)
			AddElementFieldInfo("EmployeeAllocationTypedView", "DecAmountAllocated", GetType(System.Double), False, False, True, False,  7, 0, 0, 15)
			AddElementFieldInfo("EmployeeAllocationTypedView", "BlnAllocated", GetType(System.Boolean), False, False, True, False,  8, 2, 0, 0)
			AddElementFieldInfo("EmployeeAllocationTypedView", "StrTrxAllocation", GetType(System.String), False, False, True, False,  9, 255, 0, 0)
			' Purpose descriptions and their id take indexes 10 to 12, which pushes the
			' transaction-type pair to 13 and 14.
			AddElementFieldInfo("EmployeeAllocationTypedView", "StrPurposeDescriptionEn", GetType(System.String), False, False, True, False,  10, 255, 0, 0)
			AddElementFieldInfo("EmployeeAllocationTypedView", "StrPurposeDescriptionAr", GetType(System.String), False, False, True, False,  11, 255, 0, 0)
			AddElementFieldInfo("EmployeeAllocationTypedView", "StrEmployeePurposeId", GetType(System.String), False, False, True, False,  12, 255, 0, 0)
			AddElementFieldInfo("EmployeeAllocationTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  13, 100, 0, 0)
			AddElementFieldInfo("EmployeeAllocationTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  14, 100, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitGetAccountCountTypedViewInfos()
			' The smallest view here, with two fields; the use count is registered as a Double
			' with precision 15 rather than as an integer type, and it comes first at index 0,
			' ahead of the account id.
			AddElementFieldInfo("GetAccountCountTypedView", "TotalUses", GetType(System.Double), False, False, True, False,  0, 0, 0, 15)
			AddElementFieldInfo("GetAccountCountTypedView", "StrAccountId", GetType(System.String), False, False, True, False,  1, 255, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitLookupListTypedViewInfos()
			' All seven lookup fields are nullable strings of up to 255 characters, indexes 0
			' through 6.
			AddElementFieldInfo("LookupListTypedView", "StrEntityType", GetType(System.String), False, False, True, False,  0, 255, 0, 0)
			AddElementFieldInfo("LookupListTypedView", "StrEntityId", GetType(System.String), False, False, True, False,  1, 255, 0, 0)
			AddElementFieldInfo("LookupListTypedView", "StrCompanyNameEn", GetType(System.String), False, False, True, False,  2, 255, 0, 0)
			AddElementFieldInfo("LookupListTypedView", "StrCompanyNameAr", GetType(System.String), False, False, True, False,  3, 255, 0, 0)
			AddElementFieldInfo("LookupListTypedView", "StrAccountId", GetType(System.String), False, False, True, False,  4, 255, 0, 0)
			' The account description names carry no Str prefix, unlike the other fields of this
			' view, and are registered under exactly these strings.
			AddElementFieldInfo("LookupListTypedView", "AccountDescriptionEn", GetType(System.String), False, False, True, False,  5, 255, 0, 0)
			AddElementFieldInfo("LookupListTypedView", "AccountDescriptionAr", GetType(System.String), False, False, True, False,  6, 255, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitPostStatusTypedViewInfos()
			' Eight fields; posted and void are Boolean here, as in the bank reconciliation view.
			AddElementFieldInfo("PostStatusTypedView", "StrEntityType", GetType(System.String), False, False, True, False,  0, 255, 0, 0)
			AddElementFieldInfo("PostStatusTypedView", "StrTrxNo", GetType(System.String), False, False, True, False,  1, 255, 0, 0)
			' This view uses DtmDate at index 2 rather than DtmTrxDate at index 1, so the date and
			' the number swap places compared with the reconciliation and allocation views.
			AddElementFieldInfo("PostStatusTypedView", "DtmDate", GetType(System.DateTime), False, False, True, False,  2, 0, 0, 0)
			AddElementFieldInfo("PostStatusTypedView", "DecTrxAmount", GetType(System.Double), False, False, True, False,  3, 0, 0, 15)
			AddElementFieldInfo("PostStatusTypedView", "BlnPosted", GetType(System.Boolean), False, False, True, False,  4, 2, 0, 0)
			AddElementFieldInfo("PostStatusTypedView", "BlnVoid", GetType(System.Boolean), False, False, True, False,  5, 2, 0, 0)
			AddElementFieldInfo("PostStatusTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  6, 100, 0, 0)
			AddElementFieldInfo("PostStatusTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  7, 100, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitStockLogTypedViewInfos()
			' Field names in this view drop the type prefixes used elsewhere, so TrxNo here and
			' StrTrxNo in other views are registered under different names.
			AddElementFieldInfo("StockLogTypedView", "TrxType", GetType(System.String), False, False, True, False,  0, 255, 0, 0)
			AddElementFieldInfo("StockLogTypedView", "TrxDate", GetType(System.DateTime), False, False, True, False,  1, 0, 0, 0)
			AddElementFieldInfo("StockLogTypedView", "TrxNo", GetType(System.String), False, False, True, False,  2, 255, 0, 0)
			AddElementFieldInfo("StockLogTypedView", "Party", GetType(System.String), False, False, True, False,  3, 255, 0, 0)
			AddElementFieldInfo("StockLogTypedView", "PartyName", GetType(System.String), False, False, True, False,  4, 255, 0, 0)
			' Quantity is a Double with precision 15, like the money amounts.
			AddElementFieldInfo("StockLogTypedView", "Qty", GetType(System.Double), False, False, True, False,  5, 0, 0, 15)
			AddElementFieldInfo("StockLogTypedView", "PartyNameAr", GetType(System.String), False, False, True, False,  6, 255, 0, 0)
			AddElementFieldInfo("StockLogTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  7, 100, 0, 0)
			AddElementFieldInfo("StockLogTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  8, 100, 0, 0)
			' The product field comes last, at index 9, after the transaction-type pair.
			AddElementFieldInfo("StockLogTypedView", "TrxProduct", GetType(System.String), False, False, True, False,  9, 255, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitTransactionByItemTypedViewInfos()
			' Nine fields covering the item, its date, quantity and amount, with the usual
			' transaction-type pair at the end.
			AddElementFieldInfo("TransactionByItemTypedView", "TrxType", GetType(System.String), False, False, True, False,  0, 255, 0, 0)
			AddElementFieldInfo("TransactionByItemTypedView", "ItemNo", GetType(System.String), False, False, True, False,  1, 255, 0, 0)
			' The date sits at index 2 here, after the item number, not at index 1 as in the stock
			' log.
			AddElementFieldInfo("TransactionByItemTypedView", "TrxDate", GetType(System.DateTime), False, False, True, False,  2, 0, 0, 0)
			AddElementFieldInfo("TransactionByItemTypedView", "ItemName", GetType(System.String), False, False, True, False,  3, 255, 0, 0)
			AddElementFieldInfo("TransactionByItemTypedView", "Qty", GetType(System.Double), False, False, True, False,  4, 0, 0, 15)
			AddElementFieldInfo("TransactionByItemTypedView", "Amount", GetType(System.Double), False, False, True, False,  5, 0, 0, 15)
			AddElementFieldInfo("TransactionByItemTypedView", "ItemNameAr", GetType(System.String), False, False, True, False,  6, 255, 0, 0)
			AddElementFieldInfo("TransactionByItemTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  7, 100, 0, 0)
			AddElementFieldInfo("TransactionByItemTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  8, 100, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitTransactionListTypedViewInfos()
			' The entity type name is registered with a maximum length of 536870911, far above the
			' 255 used for other text columns; the other seven fields follow the usual pattern.
			AddElementFieldInfo("TransactionListTypedView", "StrEntityTypeName", GetType(System.String), False, False, True, False,  0, 536870911, 0, 0)
			AddElementFieldInfo("TransactionListTypedView", "StrTrxNo", GetType(System.String), False, False, True, False,  1, 255, 0, 0)
			AddElementFieldInfo("TransactionListTypedView", "DtmDate", GetType(System.DateTime), False, False, True, False,  2, 0, 0, 0)
			AddElementFieldInfo("TransactionListTypedView", "DecTrxAmount", GetType(System.Double), False, False, True, False,  3, 0, 0, 15)
			' Posted and void are Boolean with length 2 in this view.
			AddElementFieldInfo("TransactionListTypedView", "BlnPosted", GetType(System.Boolean), False, False, True, False,  4, 2, 0, 0)
			AddElementFieldInfo("TransactionListTypedView", "BlnVoid", GetType(System.Boolean), False, False, True, False,  5, 2, 0, 0)
			AddElementFieldInfo("TransactionListTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  6, 100, 0, 0)
			' Adding a field to a view means appending it with the next index, here 8, or
			' renumbering every later field of that view.
			AddElementFieldInfo("TransactionListTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  7, 100, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitTransactionUnionTypedViewInfos()
			' Same first six names as the stock log, but with Amount added at index 6, which
			' shifts the Arabic party name to 7 and the transaction-type pair to 8 and 9.
			AddElementFieldInfo("TransactionUnionTypedView", "TrxType", GetType(System.String), False, False, True, False,  0, 255, 0, 0)
			AddElementFieldInfo("TransactionUnionTypedView", "TrxDate", GetType(System.DateTime), False, False, True, False,  1, 0, 0, 0)
			AddElementFieldInfo("TransactionUnionTypedView", "TrxNo", GetType(System.String), False, False, True, False,  2, 255, 0, 0)
			AddElementFieldInfo("TransactionUnionTypedView", "Party", GetType(System.String), False, False, True, False,  3, 255, 0, 0)
			AddElementFieldInfo("TransactionUnionTypedView", "PartyName", GetType(System.String), False, False, True, False,  4, 255, 0, 0)
			AddElementFieldInfo("TransactionUnionTypedView", "Qty", GetType(System.Double), False, False, True, False,  5, 0, 0, 15)
			AddElementFieldInfo("TransactionUnionTypedView", "Amount", GetType(System.Double), False, False, True, False,  6, 0, 0, 15)
			AddElementFieldInfo("TransactionUnionTypedView", "PartyNameAr", GetType(System.String), False, False, True, False,  7, 255, 0, 0)
			AddElementFieldInfo("TransactionUnionTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  8, 100, 0, 0)
			AddElementFieldInfo("TransactionUnionTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  9, 100, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitUndepositedPaymentsTypedViewInfos()
			' At eighteen fields, indexes 0 through 17, this is the widest view in the file.
			AddElementFieldInfo("UndepositedPaymentsTypedView", "StrEntityType", GetType(System.String), False, False, True, False,  0, 255, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "DtmTrxDate", GetType(System.DateTime), False, False, True, False,  1, 0, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "StrTrxNo", GetType(System.String), False, False, True, False,  2, 255, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "DecTrxAmount", GetType(System.Double), False, False, True, False,  3, 0, 0, 15)
			' The customer id here allows 255 characters, against 40 in the debt aging view.
			AddElementFieldInfo("UndepositedPaymentsTypedView", "StrCustomerId", GetType(System.String), False, False, True, False,  4, 255, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "BlnPosted", GetType(System.Boolean), False, False, True, False,  5, 2, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "BlnVoid", GetType(System.Boolean), False, False, True, False,  6, 2, 0, 0)
			' Allocated and deposited are Boolean with length 2, like posted and void, so all four
			' flags in this view share one form.
			AddElementFieldInfo("UndepositedPaymentsTypedView", "BlnAllocated", GetType(System.Boolean), False, False, True, False,  7, 2, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "BlnDeposited", GetType(System.Boolean), False, False, True, False,  8, 2, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "StrBankDepositId", GetType(System.String), False, False, True, False,  9, 255, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "StrCompanyNameEn", GetType(System.String), False, False, True, False,  10, 255, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "StrCompanyNameAr", GetType(System.String), False, False, True, False,  11, 255, 0, 0)
			' The payment type id is the only Int32 in this view, with precision 10.
			AddElementFieldInfo("UndepositedPaymentsTypedView", "IntPaymentTypeId", GetType(System.Int32), False, False, True, False,  12, 0, 0, 10)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "StrChequeNo", GetType(System.String), False, False, True, False,  13, 255, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "StrPaymentTypeEn", GetType(System.String), False, False, True, False,  14, 255, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "StrPaymentTypeAr", GetType(System.String), False, False, True, False,  15, 255, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  16, 100, 0, 0)
			AddElementFieldInfo("UndepositedPaymentsTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  17, 100, 0, 0)
		End Sub
		''' <summary>Method which initializes all FieldInfoObjects in _fieldInfoCollection</summary>
		Private Sub InitVendorAllocationTypedViewInfos()
			' Twelve fields, matching the customer allocation view's first ten in name, type and
			' order, except that index 4 holds the vendor id.
			AddElementFieldInfo("VendorAllocationTypedView", "StrEntityType", GetType(System.String), False, False, True, False,  0, 255, 0, 0)
			AddElementFieldInfo("VendorAllocationTypedView", "DtmTrxDate", GetType(System.DateTime), False, False, True, False,  1, 0, 0, 0)
			AddElementFieldInfo("VendorAllocationTypedView", "StrTrxNo", GetType(System.String), False, False, True, False,  2, 255, 0, 0)
			AddElementFieldInfo("VendorAllocationTypedView", "DecTrxAmount", GetType(System.Double), False, False, True, False,  3, 0, 0, 15)
			AddElementFieldInfo("VendorAllocationTypedView", "StrVendorId", GetType(System.String), False, False, True, False,  4, 255, 0, 0)
			' Posted and void are Int32, as in the customer and employee allocation views, while
			' the allocated flag at index 8 stays Boolean.
			AddElementFieldInfo("VendorAllocationTypedView", "BlnPosted", GetType(System.Int32), False, False, True, False,  5, 0, 0, 10)
			AddElementFieldInfo("VendorAllocationTypedView", "BlnVoid", GetType(System.Int32), False, False, True, False,  6, 0, 0, 10)
			AddElementFieldInfo("VendorAllocationTypedView", "DecAmountAllocated", GetType(System.Double), False, False, True, False,  7, 0, 0, 15)
			AddElementFieldInfo("VendorAllocationTypedView", "BlnAllocated", GetType(System.Boolean), False, False, True, False,  8, 2, 0, 0)
			AddElementFieldInfo("VendorAllocationTypedView", "StrTrxAllocation", GetType(System.String), False, False, True, False,  9, 255, 0, 0)
			' Without the paid-in-full flag and company names, the transaction-type pair moves up
			' to indexes 10 and 11.
			AddElementFieldInfo("VendorAllocationTypedView", "StrTransactionTypeEn", GetType(System.String), False, False, True, False,  10, 100, 0, 0)
			AddElementFieldInfo("VendorAllocationTypedView", "StrTransactionTypeAr", GetType(System.String), False, False, True, False,  11, 100, 0, 0)
		End Sub

		#End Region

	End Class

End Namespace
