' Registers field metadata with the LLBLGen Pro field info provider for nine entities: customer
' return and sale detail lines, sale and service sale headers, debit memo purposes, default
' accounts, employees, employee additions and addition types. Each private Init method makes one
' AddElementFieldInfo call per field. Each call passes the entity name, field name and .NET type,
' then flags for primary key, foreign key, read-only and nullable, then field index, maximum
' length, scale and precision. Within each method the field indexes climb from 0 in call order, so
' inserting a field in the middle shifts every later index.
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.Collections
Imports SD.LLBLGen.Pro.ORMSupportClasses.Validators
Imports SD.LLBLGen.Pro.ORMSupportClasses.PropertyAggregators

Namespace HelperClasses

	Partial Friend Class FieldInfoProviderCore
		Inherits FieldInfoProviderBase

#Region "Private method to create necessary FieldInfoObjects"

		''' <summary>
		''' Describes a return detail line whose key is the pair of StrCustomerReturnId and
		''' IntLineNo, so two rows of one return cannot share a line number. The identity CntId is
		''' read-only but outside the key. Numeric fields are Double with precision 15 and scale 0,
		''' and strings carry only a length.
		''' </summary>
		Private Sub InitCustomerReturnDetailEntityInfos()

			' CntId is flagged read-only and not nullable with precision 10, a pattern every
			' entity here repeats for its Int32 counter; only EmployeeAdditionEntity also makes it
			' the primary key.
			Me.AddElementFieldInfo("CustomerReturnDetailEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)

			' Flagged both primary and foreign key, so this column is the first half of the
			' composite key and also a reference; its width of 40 matches the sale id columns.
			Me.AddElementFieldInfo("CustomerReturnDetailEntity", "StrCustomerReturnId", GetType(System.String), True, True, False, False, 1, 40, 0, 0)

			' Second key column; at index 2 it directly follows the id at index 1, keeping both
			' key columns right after CntId.
			Me.AddElementFieldInfo("CustomerReturnDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False, 2, 0, 0, 10)

			Me.AddElementFieldInfo("CustomerReturnDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False, 3, 0, 0, 10)

			Me.AddElementFieldInfo("CustomerReturnDetailEntity", "StrProductId", GetType(System.String), False, True, False, False, 4, 25, 0, 0)

			' The only nullable field of this entity, limited to 3 characters.
			Me.AddElementFieldInfo("CustomerReturnDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True, 5, 3, 0, 0)

			' Double fields get precision 15 and scale 0 in every entity here, so no decimal-place
			' rule for amounts is recorded in this metadata.
			Me.AddElementFieldInfo("CustomerReturnDetailEntity", "DecQty", GetType(System.Double), False, False, False, False, 6, 0, 0, 15)

			Me.AddElementFieldInfo("CustomerReturnDetailEntity", "DecSalesPrice", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)

			Me.AddElementFieldInfo("CustomerReturnDetailEntity", "DecCostPrice", GetType(System.Double), False, False, False, False, 8, 0, 0, 15)

			Me.AddElementFieldInfo("CustomerReturnDetailEntity", "DecDiscount", GetType(System.Double), False, False, False, False, 9, 0, 0, 15)

		End Sub


		''' <summary>
		''' Sale header with a single-column key on StrCustomerSaleId, which is not a foreign key
		''' here, unlike the same-named column in CustomerSaleDetailEntity. It lists 31 fields at
		''' indexes 0 to 30 and ends with the audit block SintRecVer, DtmDateEntered, StrUserName,
		''' StrTerminalName and StrVer, which seven of the nine entities share.
		''' </summary>
		Private Sub InitCustomerSaleEntityInfos()

			Me.AddElementFieldInfo("CustomerSaleEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)

			' Key column only, with no foreign key flag, so a sale header is identified by this
			' string alone and CntId plays no part in identity.
			Me.AddElementFieldInfo("CustomerSaleEntity", "StrCustomerSaleId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)

			' Boolean fields are registered with a maximum length of 2 and no precision, a layout
			' repeated for every Bln field in this file.
			Me.AddElementFieldInfo("CustomerSaleEntity", "BlnPaidFullInCash", GetType(System.Boolean), False, False, False, False, 2, 2, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "BlnDepositToCashAccount", GetType(System.Boolean), False, False, False, False, 3, 2, 0, 0)

			' Nullable foreign key, so a sale may carry no cash account. The same flag set (not
			' key, foreign key, not read-only, nullable) marks each optional reference, such as
			' StrSalesEmployeeId.
			Me.AddElementFieldInfo("CustomerSaleEntity", "StrCashAccountId", GetType(System.String), False, True, False, True, 4, 25, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, 5, 0, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "StrLpono", GetType(System.String), False, False, False, True, 6, 20, 0, 0)

			' StrCustomerId is non-nullable, unlike StrCashAccountId, so a sale row cannot be
			' stored without a customer id.
			Me.AddElementFieldInfo("CustomerSaleEntity", "StrCustomerId", GetType(System.String), False, True, False, False, 7, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "StrDeliverTo", GetType(System.String), False, False, False, True, 8, 150, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True, 9, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True, 10, 150, 0, 0)

			' StrWarehouseId is a required foreign key of 40 characters; CustomerServiceSaleEntity
			' has no such field.
			Me.AddElementFieldInfo("CustomerSaleEntity", "StrWarehouseId", GetType(System.String), False, True, False, False, 11, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "StrRemarks", GetType(System.String), False, False, False, True, 12, 255, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False, 13, 0, 0, 15)

			' IntMaxLineNoDetail is a plain required Int32; nothing in this metadata ties it to
			' the IntLineNo values of CustomerSaleDetailEntity.
			Me.AddElementFieldInfo("CustomerSaleEntity", "IntMaxLineNoDetail", GetType(System.Int32), False, False, False, False, 14, 0, 0, 10)

			Me.AddElementFieldInfo("CustomerSaleEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, 15, 2, 0, 0)

			' Nullable(Of DateTime) paired with the nullable flag lets the posting date be absent,
			' whereas DtmDate and DtmDateEntered use plain DateTime and are required.
			Me.AddElementFieldInfo("CustomerSaleEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 16, 0, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, 17, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "BlnPickingListComplete", GetType(System.Boolean), False, False, False, False, 18, 2, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "DtmExpectedPaymentDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 19, 0, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, 20, 2, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, 21, 0, 0, 15)

			Me.AddElementFieldInfo("CustomerSaleEntity", "BlnDeposited", GetType(System.Boolean), False, False, False, False, 22, 2, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "StrBankDepositId", GetType(System.String), False, False, False, True, 23, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "StrSalesEmployeeId", GetType(System.String), False, True, False, True, 24, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, 25, 2, 0, 0)

			' SintRecVer is Int16 with precision 5, the most digits an Int16 can hold (32767), and
			' in every entity here it is neither nullable nor read-only.
			Me.AddElementFieldInfo("CustomerSaleEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 26, 0, 0, 5)

			Me.AddElementFieldInfo("CustomerSaleEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 27, 0, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "StrUserName", GetType(System.String), False, False, False, False, 28, 50, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 29, 50, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleEntity", "StrVer", GetType(System.String), False, False, False, False, 30, 10, 0, 0)

		End Sub


		''' <summary>
		''' Mirrors InitCustomerReturnDetailEntityInfos field for field, with the same names, types,
		''' indexes and lengths. Only the entity name and the parent id column differ, so a change
		''' made to one detail layout is not carried over to the other.
		''' </summary>
		Private Sub InitCustomerSaleDetailEntityInfos()

			Me.AddElementFieldInfo("CustomerSaleDetailEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)

			' Both key and foreign key, exactly as StrCustomerReturnId is in the return detail.
			Me.AddElementFieldInfo("CustomerSaleDetailEntity", "StrCustomerSaleId", GetType(System.String), True, True, False, False, 1, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleDetailEntity", "IntLineNo", GetType(System.Int32), True, False, False, False, 2, 0, 0, 10)

			Me.AddElementFieldInfo("CustomerSaleDetailEntity", "IntSort", GetType(System.Int32), False, False, False, False, 3, 0, 0, 10)

			Me.AddElementFieldInfo("CustomerSaleDetailEntity", "StrProductId", GetType(System.String), False, True, False, False, 4, 25, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleDetailEntity", "StrUnitAbbreviation", GetType(System.String), False, False, False, True, 5, 3, 0, 0)

			Me.AddElementFieldInfo("CustomerSaleDetailEntity", "DecQty", GetType(System.Double), False, False, False, False, 6, 0, 0, 15)

			Me.AddElementFieldInfo("CustomerSaleDetailEntity", "DecSalesPrice", GetType(System.Double), False, False, False, False, 7, 0, 0, 15)

			Me.AddElementFieldInfo("CustomerSaleDetailEntity", "DecCostPrice", GetType(System.Double), False, False, False, False, 8, 0, 0, 15)

			Me.AddElementFieldInfo("CustomerSaleDetailEntity", "DecDiscount", GetType(System.Double), False, False, False, False, 9, 0, 0, 15)

		End Sub


		''' <summary>
		''' Follows CustomerSaleEntity but drops the warehouse, max line number and picking list
		''' fields and adds DecTransactionAmount. Its indexes therefore shift: StrRemarks is 11 here
		''' against 12 there, and the 29 fields end at 28 instead of 30.
		''' </summary>
		Private Sub InitCustomerServiceSaleEntityInfos()

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrCustomerServiceSaleId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "BlnPaidFullInCash", GetType(System.Boolean), False, False, False, False, 2, 2, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "BlnDepositToCashAccount", GetType(System.Boolean), False, False, False, False, 3, 2, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrCashAccountId", GetType(System.String), False, True, False, True, 4, 25, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "DtmDate", GetType(System.DateTime), False, False, False, False, 5, 0, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrLpono", GetType(System.String), False, False, False, True, 6, 20, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrCustomerId", GetType(System.String), False, True, False, False, 7, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrDeliverTo", GetType(System.String), False, False, False, True, 8, 150, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrOriginalDocument", GetType(System.String), False, False, False, True, 9, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrOriginalDocumentType", GetType(System.String), False, False, False, True, 10, 150, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrRemarks", GetType(System.String), False, False, False, True, 11, 255, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "DecTransactionDiscount", GetType(System.Double), False, False, False, False, 12, 0, 0, 15)

			' Present only on the service sale. Its index 13 belongs to DecTransactionDiscount in
			' CustomerSaleEntity, so code that addresses fields by index cannot share indexes
			' between the two sale types.
			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "DecTransactionAmount", GetType(System.Double), False, False, False, False, 13, 0, 0, 15)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "BlnPosted", GetType(System.Boolean), False, False, False, False, 14, 2, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "DtmPostedDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 15, 0, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrGeneralLedgerId", GetType(System.String), False, False, False, True, 16, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "DtmExpectedPaymentDate", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 17, 0, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, 18, 2, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, 19, 0, 0, 15)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "BlnDeposited", GetType(System.Boolean), False, False, False, False, 20, 2, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrBankDepositId", GetType(System.String), False, False, False, True, 21, 40, 0, 0)

			' Optional foreign key with the same flags and length as the matching field in
			' CustomerSaleEntity, but at index 22 rather than 24.
			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrSalesEmployeeId", GetType(System.String), False, True, False, True, 22, 40, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "BlnVoid", GetType(System.Boolean), False, False, False, False, 23, 2, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 24, 0, 0, 5)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 25, 0, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrUserName", GetType(System.String), False, False, False, False, 26, 50, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 27, 50, 0, 0)

			Me.AddElementFieldInfo("CustomerServiceSaleEntity", "StrVer", GetType(System.String), False, False, False, False, 28, 10, 0, 0)

		End Sub


		''' <summary>
		''' Debit memo purposes are keyed by StrDebitMemoPurposeId alone. IntFiscalYear is required
		''' but outside the key, so the same id cannot appear once per year; the key must be unique
		''' across all years.
		''' </summary>
		Private Sub InitDebitMemoPurposeEntityInfos()

			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)

			' Required Int32 with precision 10 and no key flag, the same layout as IntFiscalYear
			' in DefaultAccountEntity and EmployeeAdditionTypeEntity.
			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "IntFiscalYear", GetType(System.Int32), False, False, False, False, 1, 0, 0, 10)

			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "StrDebitMemoPurposeId", GetType(System.String), True, False, False, False, 2, 25, 0, 0)

			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "StrDebitMemoFor", GetType(System.String), False, False, False, False, 3, 25, 0, 0)

			' StrDescriptionEn is required here while StrDescriptionAr below is nullable; both
			' allow 100 characters.
			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "StrDescriptionEn", GetType(System.String), False, False, False, False, 4, 100, 0, 0)

			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True, 5, 100, 0, 0)

			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "StrAccountId", GetType(System.String), False, True, False, True, 6, 25, 0, 0)

			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 7, 0, 0, 5)

			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 8, 0, 0, 0)

			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "StrUserName", GetType(System.String), False, False, False, False, 9, 50, 0, 0)

			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 10, 50, 0, 0)

			Me.AddElementFieldInfo("DebitMemoPurposeEntity", "StrVer", GetType(System.String), False, False, False, False, 11, 10, 0, 0)

		End Sub


		''' <summary>
		''' Default account rows are keyed on StrDictionaryValue of up to 50 characters rather than
		''' on StrMenu or the fiscal year. Both descriptions here are nullable, unlike in
		''' DebitMemoPurposeEntity.
		''' </summary>
		Private Sub InitDefaultAccountEntityInfos()

			Me.AddElementFieldInfo("DefaultAccountEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)

			Me.AddElementFieldInfo("DefaultAccountEntity", "IntFiscalYear", GetType(System.Int32), False, False, False, False, 1, 0, 0, 10)

			Me.AddElementFieldInfo("DefaultAccountEntity", "StrMenu", GetType(System.String), False, False, False, True, 2, 50, 0, 0)

			Me.AddElementFieldInfo("DefaultAccountEntity", "StrDictionaryValue", GetType(System.String), True, False, False, False, 3, 50, 0, 0)

			Me.AddElementFieldInfo("DefaultAccountEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True, 4, 150, 0, 0)

			Me.AddElementFieldInfo("DefaultAccountEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True, 5, 150, 0, 0)

			' Optional foreign key. This field and StrAccountId in DebitMemoPurposeEntity and
			' EmployeeAdditionTypeEntity share length 25 and the same flags.
			Me.AddElementFieldInfo("DefaultAccountEntity", "StrAccountId", GetType(System.String), False, True, False, True, 6, 25, 0, 0)

			Me.AddElementFieldInfo("DefaultAccountEntity", "BlnSystemAccount", GetType(System.Boolean), False, False, False, False, 7, 2, 0, 0)

			Me.AddElementFieldInfo("DefaultAccountEntity", "BlnHeaderAccount", GetType(System.Boolean), False, False, False, False, 8, 2, 0, 0)

			Me.AddElementFieldInfo("DefaultAccountEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 9, 0, 0, 5)

			Me.AddElementFieldInfo("DefaultAccountEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 10, 0, 0, 0)

			Me.AddElementFieldInfo("DefaultAccountEntity", "StrUserName", GetType(System.String), False, False, False, False, 11, 50, 0, 0)

			Me.AddElementFieldInfo("DefaultAccountEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 12, 50, 0, 0)

			Me.AddElementFieldInfo("DefaultAccountEntity", "StrVer", GetType(System.String), False, False, False, False, 13, 10, 0, 0)

		End Sub


		''' <summary>
		''' Employee record keyed on StrEmployeeId of 40 characters. Of its 31 fields, eight are
		''' nullable foreign keys: three job title, department and nationality ids and five account
		''' ids. Apart from the key and the audit strings, StrFullNameEn is the only required text
		''' field.
		''' </summary>
		Private Sub InitEmployeeEntityInfos()

			Me.AddElementFieldInfo("EmployeeEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)

			Me.AddElementFieldInfo("EmployeeEntity", "StrEmployeeId", GetType(System.String), True, False, False, False, 1, 40, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrFullNameEn", GetType(System.String), False, False, False, False, 2, 200, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrFullNameAr", GetType(System.String), False, False, False, True, 3, 200, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrLoginUsername", GetType(System.String), False, False, False, True, 4, 50, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrEmployeeJobTitleId", GetType(System.String), False, True, False, True, 5, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrEmployeeDepartmentId", GetType(System.String), False, True, False, True, 6, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrEmployeeNationalityId", GetType(System.String), False, True, False, True, 7, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrTelephone", GetType(System.String), False, False, False, True, 8, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrMobile", GetType(System.String), False, False, False, True, 9, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrEmail", GetType(System.String), False, False, False, True, 10, 50, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrPassportNo", GetType(System.String), False, False, False, True, 11, 15, 0, 0)

			' Expiry dates use Nullable(Of DateTime) with the nullable flag set, so an employee
			' row can be stored without passport or residency dates.
			Me.AddElementFieldInfo("EmployeeEntity", "DtmPassportExpiry", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 12, 0, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrResidencyNo", GetType(System.String), False, False, False, True, 13, 12, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "DtmResidencyExpiry", GetType(System.Nullable(Of System.DateTime)), False, False, False, True, 14, 0, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrSalaryAccountId", GetType(System.String), False, True, False, True, 15, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrLoanAccountId", GetType(System.String), False, True, False, True, 16, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrSocialSecurityAccountId", GetType(System.String), False, True, False, True, 17, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrLeaveAllowanceAccountId", GetType(System.String), False, True, False, True, 18, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrIndemnityAllowanceAccountId", GetType(System.String), False, True, False, True, 19, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "DecSalary", GetType(System.Double), False, False, False, False, 20, 0, 0, 15)

			Me.AddElementFieldInfo("EmployeeEntity", "BlnActive", GetType(System.Boolean), False, False, False, False, 21, 2, 0, 0)

			' DecOpeningBalance is the only Nullable(Of Double) in this file; every other Double
			' field is a plain Double with the nullable flag False.
			Me.AddElementFieldInfo("EmployeeEntity", "DecOpeningBalance", GetType(System.Nullable(Of System.Double)), False, False, False, True, 22, 0, 0, 15)

			Me.AddElementFieldInfo("EmployeeEntity", "DtmOpeningBalanceDate", GetType(System.String), False, False, False, True, 23, 10, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "BlnAllocated", GetType(System.Boolean), False, False, False, False, 24, 2, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "DecAmountAllocated", GetType(System.Double), False, False, False, False, 25, 0, 0, 15)

			Me.AddElementFieldInfo("EmployeeEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 26, 0, 0, 5)

			Me.AddElementFieldInfo("EmployeeEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 27, 0, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrUserName", GetType(System.String), False, False, False, False, 28, 50, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 29, 50, 0, 0)

			Me.AddElementFieldInfo("EmployeeEntity", "StrVer", GetType(System.String), False, False, False, False, 30, 10, 0, 0)

		End Sub


		''' <summary>
		''' Here the primary key is CntId itself, flagged both key and read-only, while
		''' StrEmployeeAdditionId is an ordinary required string, so the key does not rule out two
		''' rows with the same addition id. IntMonth and IntYear are plain required integers with no
		''' range recorded, so this metadata alone does not reject a month of 13.
		''' </summary>
		Private Sub InitEmployeeAdditionEntityInfos()

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "CntId", GetType(System.Int32), True, False, True, False, 0, 0, 0, 10)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "StrEmployeeAdditionId", GetType(System.String), False, False, False, False, 1, 40, 0, 0)

			' Required foreign key: unlike the optional references elsewhere, each addition row
			' must name an employee.
			Me.AddElementFieldInfo("EmployeeAdditionEntity", "StrEmployeeId", GetType(System.String), False, True, False, False, 2, 40, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "IntMonth", GetType(System.Int32), False, False, False, False, 3, 0, 0, 10)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "IntYear", GetType(System.Int32), False, False, False, False, 4, 0, 0, 10)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "StrEmployeeAdditionTypeId", GetType(System.String), False, True, False, False, 5, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "IntSort", GetType(System.Int32), False, False, False, False, 6, 0, 0, 10)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "StrDetail", GetType(System.String), False, False, False, False, 7, 255, 0, 0)

			' Required foreign key limited to 3 characters.
			Me.AddElementFieldInfo("EmployeeAdditionEntity", "StrCurrencyId", GetType(System.String), False, True, False, False, 8, 3, 0, 0)

			' DecExchangeRate, DecAmount and DecAmountRate are all required Double with precision
			' 15 and scale 0.
			Me.AddElementFieldInfo("EmployeeAdditionEntity", "DecExchangeRate", GetType(System.Double), False, False, False, False, 9, 0, 0, 15)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "DecAmount", GetType(System.Double), False, False, False, False, 10, 0, 0, 15)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "DecAmountRate", GetType(System.Double), False, False, False, False, 11, 0, 0, 15)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 12, 0, 0, 5)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 13, 0, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "StrUserName", GetType(System.String), False, False, False, False, 14, 50, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 15, 50, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionEntity", "StrVer", GetType(System.String), False, False, False, False, 16, 10, 0, 0)

		End Sub


		''' <summary>
		''' Repeats the DebitMemoPurposeEntity layout without StrDebitMemoFor: key
		''' StrEmployeeAdditionTypeId of 25 characters, IntFiscalYear outside the key, optional
		''' StrAccountId, then the audit block at indexes 6 to 10. Here both descriptions are
		''' nullable.
		''' </summary>
		Private Sub InitEmployeeAdditionTypeEntityInfos()

			Me.AddElementFieldInfo("EmployeeAdditionTypeEntity", "CntId", GetType(System.Int32), False, False, True, False, 0, 0, 0, 10)

			Me.AddElementFieldInfo("EmployeeAdditionTypeEntity", "IntFiscalYear", GetType(System.Int32), False, False, False, False, 1, 0, 0, 10)

			' Matches in name and length the foreign key StrEmployeeAdditionTypeId of
			' EmployeeAdditionEntity, which is 25 characters and required there.
			Me.AddElementFieldInfo("EmployeeAdditionTypeEntity", "StrEmployeeAdditionTypeId", GetType(System.String), True, False, False, False, 2, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionTypeEntity", "StrDescriptionEn", GetType(System.String), False, False, False, True, 3, 100, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionTypeEntity", "StrDescriptionAr", GetType(System.String), False, False, False, True, 4, 100, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionTypeEntity", "StrAccountId", GetType(System.String), False, True, False, True, 5, 25, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionTypeEntity", "SintRecVer", GetType(System.Int16), False, False, False, False, 6, 0, 0, 5)

			Me.AddElementFieldInfo("EmployeeAdditionTypeEntity", "DtmDateEntered", GetType(System.DateTime), False, False, False, False, 7, 0, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionTypeEntity", "StrUserName", GetType(System.String), False, False, False, False, 8, 50, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionTypeEntity", "StrTerminalName", GetType(System.String), False, False, False, False, 9, 50, 0, 0)

			Me.AddElementFieldInfo("EmployeeAdditionTypeEntity", "StrVer", GetType(System.String), False, False, False, False, 10, 10, 0, 0)

		End Sub

#End Region

	End Class

End Namespace
