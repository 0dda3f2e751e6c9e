' Tells the LLBLGen persistence info provider how five entities map onto database tables, using
' the Access query engine and OleDb type codes. Each private method first registers its entity
' with AddElementMapping, giving the catalog "NewDB", the schema "Default", the target table and
' the number of fields. It then adds one AddElementFieldMapping per field. Each field call passes
' the entity name, field name, column name, a nullable flag, the OleDb type, length, scale,
' precision, an identity flag and its retrieval statement, no type converter, the .NET type and
' the field index. Within every method the element entry comes before its fields, because the
' field calls fill slots sized by the count given there.
Imports LORLETO.MelvoLor.DAL.ElementFactories
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.InheritanceInfoProviders
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Data.Common

Namespace HelperClasses
	Partial Friend Class PersistenceInfoProviderCore
		Inherits PersistenceInfoProviderBase
		''' <summary>Inits the CustomerSaleEntity's mappings</summary>
		Private Sub InitCustomerSaleEntityMappings()
			' The final 31 is the field count for CustomerSale, and the field calls below use
			' indices 0 through 30, one per slot. Adding or removing a column means changing this
			' count together with the indices that follow.
			Me.AddElementMapping("CustomerSaleEntity", "NewDB", "Default", "CustomerSale", 31)
			' The True flag marks cntId as database-generated. "@@IDENTITY" is the statement the
			' engine issues after an insert to read the new value back into CntId. Precision 10 is
			' the number of digits in the largest Integer, 2147483647, and every Integer field in
			' this class uses it.
			Me.AddElementFieldMapping("CustomerSaleEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' The type code must agree with the .NET type at the end of the call. Throughout these
			' mappings, every String uses OleDbType.VarWChar, every Short OleDbType.SmallInt, and
			' Boolean, Date, Double and Integer the OleDbType of the same name. For strings the
			' length is the column width in characters, so this ID holds at most 40.
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrCustomerSaleId", "strCustomerSaleId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
			' Every Boolean field in this class passes 2 in the length slot and 0 for scale and
			' precision.
			Me.AddElementFieldMapping("CustomerSaleEntity", "BlnPaidFullInCash", "blnPaidFullInCash", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 2)
			Me.AddElementFieldMapping("CustomerSaleEntity", "BlnDepositToCashAccount", "blnDepositToCashAccount", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 3)
			' The cash account ID allows null and is 25 characters wide, narrower than the
			' 40-character sale and customer IDs. The account ID columns of DebitMemoPurpose and
			' DefaultAccount use the same width of 25.
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrCashAccountId", "strCashAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 4)
			' DtmDate is mapped as not nullable. DtmPostedDate and DtmExpectedPaymentDate below
			' allow null. Date fields pass 0 for length, scale and precision.
			Me.AddElementFieldMapping("CustomerSaleEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(Date), 5)
			' The field is StrLpono but the column is strLPONo. Only the third argument names the
			' column in SQL, so the two spellings need not agree in case.
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrLpono", "strLPONo", True, CInt(OleDbType.VarWChar), 20, 0, 0, False, "", Nothing, GetType(String), 6)
			' The customer ID is mapped as not nullable and has the same 40-character width as the
			' sale ID at index 1.
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 7)
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrDeliverTo", "strDeliverTo", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(String), 8)
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 9)
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(String), 10)
			' StrWarehouseId is one of three CustomerSale fields, with IntMaxLineNoDetail and
			' BlnPickingListComplete, that CustomerServiceSale does not map. Because of this, the
			' indices of later fields differ between the two entities.
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrWarehouseId", "strWarehouseId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 11)
			' At 255 characters, StrRemarks is the widest string column mapped in this class.
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 12)
			' Despite the Dec prefix, this field and every other Dec field here are mapped as
			' OleDbType.Double and .NET Double, so they hold binary floating-point values.
			' Precision 15 is the significant-digit count passed for each of them.
			Me.AddElementFieldMapping("CustomerSaleEntity", "DecTransactionDiscount", "decTransactionDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 13)
			Me.AddElementFieldMapping("CustomerSaleEntity", "IntMaxLineNoDetail", "intMaxLineNoDetail", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 14)
			Me.AddElementFieldMapping("CustomerSaleEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 15)
			' DtmPostedDate allows null, unlike BlnPosted just above it, so a sale can carry a
			' posted flag with no stored posting date.
			Me.AddElementFieldMapping("CustomerSaleEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(Date), 16)
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 17)
			Me.AddElementFieldMapping("CustomerSaleEntity", "BlnPickingListComplete", "blnPickingListComplete", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 18)
			Me.AddElementFieldMapping("CustomerSaleEntity", "DtmExpectedPaymentDate", "dtmExpectedPaymentDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(Date), 19)
			Me.AddElementFieldMapping("CustomerSaleEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 20)
			Me.AddElementFieldMapping("CustomerSaleEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 21)
			Me.AddElementFieldMapping("CustomerSaleEntity", "BlnDeposited", "blnDeposited", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 22)
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrBankDepositId", "strBankDepositId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 23)
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrSalesEmployeeId", "strSalesEmployeeId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 24)
			Me.AddElementFieldMapping("CustomerSaleEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 25)
			' SintRecVer is the only Short field in each entity that has one. Precision 5 is the
			' number of digits in the largest Short, 32767.
			Me.AddElementFieldMapping("CustomerSaleEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 26)
			' From here on, DtmDateEntered, StrUserName, StrTerminalName and StrVer close
			' CustomerSale, CustomerServiceSale, DebitMemoPurpose and DefaultAccount in this same
			' order, and all four are mapped as not nullable.
			Me.AddElementFieldMapping("CustomerSaleEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(Date), 27)
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 28)
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 29)
			' Index 30 fills the last of the 31 slots declared in the element mapping.
			Me.AddElementFieldMapping("CustomerSaleEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 30)

		End Sub

		''' <summary>Inits the CustomerSaleDetailEntity's mappings</summary>
		Private Sub InitCustomerSaleDetailEntityMappings()
			' CustomerSaleDetail declares 10 fields, indices 0 through 9. It is the only entity
			' here without SintRecVer and the four trailing columns that the other entities end
			' with.
			Me.AddElementMapping("CustomerSaleDetailEntity", "NewDB", "Default", "CustomerSaleDetail", 10)
			Me.AddElementFieldMapping("CustomerSaleDetailEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' This column has the same 40-character width as StrCustomerSaleId in CustomerSale, so
			' any ID stored in one column fits in the other.
			Me.AddElementFieldMapping("CustomerSaleDetailEntity", "StrCustomerSaleId", "strCustomerSaleId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
			' IntLineNo and IntSort are separate required Integers, and nothing in this mapping
			' ties their values together.
			Me.AddElementFieldMapping("CustomerSaleDetailEntity", "IntLineNo", "intLineNo", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 2)
			Me.AddElementFieldMapping("CustomerSaleDetailEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 3)
			' The product ID uses the 25-character width that the account ID columns in this class
			' also use.
			Me.AddElementFieldMapping("CustomerSaleDetailEntity", "StrProductId", "strProductId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 4)
			' The unit abbreviation is nullable and at most 3 characters long, the narrowest
			' string column in this class.
			Me.AddElementFieldMapping("CustomerSaleDetailEntity", "StrUnitAbbreviation", "strUnitAbbreviation", True, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(String), 5)
			' All four numeric detail values, quantity, sales price, cost price and discount, are
			' required Doubles with precision 15, so each one must hold a value when a row is
			' written.
			Me.AddElementFieldMapping("CustomerSaleDetailEntity", "DecQty", "decQty", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 6)
			Me.AddElementFieldMapping("CustomerSaleDetailEntity", "DecSalesPrice", "decSalesPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 7)
			Me.AddElementFieldMapping("CustomerSaleDetailEntity", "DecCostPrice", "decCostPrice", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 8)
			Me.AddElementFieldMapping("CustomerSaleDetailEntity", "DecDiscount", "decDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 9)

		End Sub

		''' <summary>Inits the CustomerServiceSaleEntity's mappings</summary>
		Private Sub InitCustomerServiceSaleEntityMappings()
			' The count 29 comes from CustomerSale's 31: three fields are dropped (StrWarehouseId,
			' IntMaxLineNoDetail and BlnPickingListComplete) and DecTransactionAmount is added,
			' giving 31 − 3 + 1 = 29 slots, indices 0 through 28.
			Me.AddElementMapping("CustomerServiceSaleEntity", "NewDB", "Default", "CustomerServiceSale", 29)
			' Like the other four entities, CustomerServiceSale takes its key from the identity
			' column cntId, which is read back through "@@IDENTITY" after an insert.
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrCustomerServiceSaleId", "strCustomerServiceSaleId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 1)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "BlnPaidFullInCash", "blnPaidFullInCash", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 2)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "BlnDepositToCashAccount", "blnDepositToCashAccount", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 3)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrCashAccountId", "strCashAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 4)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(Date), 5)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrLpono", "strLPONo", True, CInt(OleDbType.VarWChar), 20, 0, 0, False, "", Nothing, GetType(String), 6)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrCustomerId", "strCustomerId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 7)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrDeliverTo", "strDeliverTo", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(String), 8)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrOriginalDocument", "strOriginalDocument", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 9)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrOriginalDocumentType", "strOriginalDocumentType", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(String), 10)
			' With StrWarehouseId absent, StrRemarks sits at index 11 here instead of 12 as in
			' CustomerSale, so the same field name does not have the same index in both entities.
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(String), 11)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "DecTransactionDiscount", "decTransactionDiscount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 12)
			' DecTransactionAmount has no counterpart in CustomerSale. It is a required Double
			' placed right after the transaction discount.
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "DecTransactionAmount", "decTransactionAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 13)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 14)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(Date), 15)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 16)
			' With BlnPickingListComplete also absent, DtmExpectedPaymentDate takes index 17 here,
			' compared with 19 in CustomerSale.
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "DtmExpectedPaymentDate", "dtmExpectedPaymentDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(Date), 17)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 18)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(Double), 19)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "BlnDeposited", "blnDeposited", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 20)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrBankDepositId", "strBankDepositId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 21)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrSalesEmployeeId", "strSalesEmployeeId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(String), 22)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 23)
			' SintRecVer is at index 24 here and at 26 in CustomerSale. The two-slot gap comes
			' from the two fields, IntMaxLineNoDetail and BlnPickingListComplete, that are missing
			' between the two positions.
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 24)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(Date), 25)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 26)
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 27)
			' Index 28 fills the last of the 29 declared slots.
			Me.AddElementFieldMapping("CustomerServiceSaleEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 28)

		End Sub

		''' <summary>Inits the DebitMemoPurposeEntity's mappings</summary>
		Private Sub InitDebitMemoPurposeEntityMappings()
			' DebitMemoPurpose declares 12 fields, indices 0 through 11.
			Me.AddElementMapping("DebitMemoPurposeEntity", "NewDB", "Default", "DebitMemoPurpose", 12)
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			' IntFiscalYear is a required Integer at index 1, the same position it holds in
			' DefaultAccount.
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 1)
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "StrDebitMemoPurposeId", "strDebitMemoPurposeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 2)
			' StrDebitMemoFor is a required 25-character string, the same width as the purpose ID
			' before it.
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "StrDebitMemoFor", "strDebitMemoFor", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 3)
			' The English description is required and 100 characters wide, while the Arabic one
			' below it allows null. In DefaultAccount both descriptions are nullable and 150
			' characters wide.
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "StrDescriptionEn", "strDescriptionEn", False, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(String), 4)
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(String), 5)
			' Unlike the memo purpose ID, the account ID may be null, so a purpose can exist
			' without any account set.
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 6)
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 7)
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(Date), 8)
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 9)
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 10)
			Me.AddElementFieldMapping("DebitMemoPurposeEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 11)

		End Sub

		''' <summary>Inits the DefaultAccountEntity's mappings</summary>
		Private Sub InitDefaultAccountEntityMappings()
			' DefaultAccount declares 14 fields, indices 0 through 13.
			Me.AddElementMapping("DefaultAccountEntity", "NewDB", "Default", "DefaultAccount", 14)
			Me.AddElementFieldMapping("DefaultAccountEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(Integer), 0)
			Me.AddElementFieldMapping("DefaultAccountEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(Integer), 1)
			' StrMenu allows null while StrDictionaryValue at index 3 is required. Both are 50
			' characters wide.
			Me.AddElementFieldMapping("DefaultAccountEntity", "StrMenu", "strMenu", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 2)
			Me.AddElementFieldMapping("DefaultAccountEntity", "StrDictionaryValue", "strDictionaryValue", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 3)
			Me.AddElementFieldMapping("DefaultAccountEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(String), 4)
			Me.AddElementFieldMapping("DefaultAccountEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(String), 5)
			' As in DebitMemoPurpose, the account ID is nullable and 25 characters wide.
			Me.AddElementFieldMapping("DefaultAccountEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(String), 6)
			' BlnSystemAccount and BlnHeaderAccount are two required Booleans, so every
			' DefaultAccount row stores both flags.
			Me.AddElementFieldMapping("DefaultAccountEntity", "BlnSystemAccount", "blnSystemAccount", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 7)
			Me.AddElementFieldMapping("DefaultAccountEntity", "BlnHeaderAccount", "blnHeaderAccount", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(Boolean), 8)
			Me.AddElementFieldMapping("DefaultAccountEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(Short), 9)
			Me.AddElementFieldMapping("DefaultAccountEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(Date), 10)
			Me.AddElementFieldMapping("DefaultAccountEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 11)
			Me.AddElementFieldMapping("DefaultAccountEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(String), 12)
			' Index 13 fills the last of the 14 declared slots.
			Me.AddElementFieldMapping("DefaultAccountEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(String), 13)

		End Sub

	End Class
End Namespace
