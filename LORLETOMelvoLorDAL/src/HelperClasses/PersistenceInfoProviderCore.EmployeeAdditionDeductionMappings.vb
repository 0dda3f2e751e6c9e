' Registers, for the LLBLGen Pro runtime, how seven employee-related entities map onto database
' tables and columns, with one private Init method per entity. Each method first calls
' AddElementMapping with the entity name, catalog, schema, table and field count. It then calls
' AddElementFieldMapping once per field with the column name, nullability, OleDbType (converted to
' Integer), length, scale, precision, identity flag and sequence, type converter, .NET type and
' field index. Within each method the indices run from zero without gaps up to the count minus
' one, and every field call repeats the entity name exactly as AddElementMapping received it.
Imports System.Data.OleDb
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	Partial Friend Class PersistenceInfoProviderCore
		Inherits PersistenceInfoProviderBase
	
		''' <summary>
		''' Maps EmployeeEntity onto the Employee table. Each field call passes the same entity
		''' string, and its last argument is the field's position, so a new column must take the
		''' next free index and the count in AddElementMapping must rise with it.
		''' </summary>
		Private Sub InitEmployeeEntityMappings()
			' The final 31 equals the number of field mappings that follow, whose indices run 0 to
			' 30. All seven methods pass the same catalog and schema strings, "NewDB" and
			' "Default".
			Me.AddElementMapping("EmployeeEntity", "NewDB", "Default", "Employee", 31)
			' CntId is the only column with the identity flag set to True, with "@@IDENTITY" as
			' the statement that reads the generated value back after an insert. Integer columns
			' pass length 0 and precision 10, and this column is not nullable.
			Me.AddElementFieldMapping("EmployeeEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' The string key is a non-nullable 40-character VarWChar. The StrEmployeeId columns in
			' the addition, deduction and benefits calculation tables use the same length of 40,
			' so any value stored here fits there unchanged.
			Me.AddElementFieldMapping("EmployeeEntity", "StrEmployeeId", "strEmployeeId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("EmployeeEntity", "StrFullNameEn", "strFullNameEn", False, CInt(OleDbType.VarWChar), 200, 0, 0, False, "", Nothing, GetType(System.String), 2)
			' The fourth argument is the nullability flag. StrFullNameEn above passes False and
			' this column passes True, so only the first name column must always hold a value.
			Me.AddElementFieldMapping("EmployeeEntity", "StrFullNameAr", "strFullNameAr", True, CInt(OleDbType.VarWChar), 200, 0, 0, False, "", Nothing, GetType(System.String), 3)
			Me.AddElementFieldMapping("EmployeeEntity", "StrLoginUsername", "strLoginUsername", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 4)
			' Both job title and department id columns are nullable and 25 characters long. The
			' department id matches the 25-character StrEmployeeDepartmentId in the
			' EmployeeDepartment mapping at the end.
			Me.AddElementFieldMapping("EmployeeEntity", "StrEmployeeJobTitleId", "strEmployeeJobTitleId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
			Me.AddElementFieldMapping("EmployeeEntity", "StrEmployeeDepartmentId", "strEmployeeDepartmentId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 6)
			Me.AddElementFieldMapping("EmployeeEntity", "StrEmployeeNationalityId", "strEmployeeNationalityId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 7)
			Me.AddElementFieldMapping("EmployeeEntity", "StrTelephone", "strTelephone", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 8)
			Me.AddElementFieldMapping("EmployeeEntity", "StrMobile", "strMobile", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 9)
			Me.AddElementFieldMapping("EmployeeEntity", "StrEmail", "strEmail", True, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 10)
			Me.AddElementFieldMapping("EmployeeEntity", "StrPassportNo", "strPassportNo", True, CInt(OleDbType.VarWChar), 15, 0, 0, False, "", Nothing, GetType(System.String), 11)
			' Date columns pass 0 for length, scale and precision and map to System.DateTime. This
			' one is nullable, as is the residency expiry two fields later.
			Me.AddElementFieldMapping("EmployeeEntity", "DtmPassportExpiry", "dtmPassportExpiry", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 12)
			Me.AddElementFieldMapping("EmployeeEntity", "StrResidencyNo", "strResidencyNo", True, CInt(OleDbType.VarWChar), 12, 0, 0, False, "", Nothing, GetType(System.String), 13)
			Me.AddElementFieldMapping("EmployeeEntity", "DtmResidencyExpiry", "dtmResidencyExpiry", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 14)
			' These five account id columns share one shape: nullable, VarWChar, 25 characters,
			' .NET String, at indices 15 through 19.
			Me.AddElementFieldMapping("EmployeeEntity", "StrSalaryAccountId", "strSalaryAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 15)
			Me.AddElementFieldMapping("EmployeeEntity", "StrLoanAccountId", "strLoanAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 16)
			Me.AddElementFieldMapping("EmployeeEntity", "StrSocialSecurityAccountId", "strSocialSecurityAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 17)
			Me.AddElementFieldMapping("EmployeeEntity", "StrLeaveAllowanceAccountId", "strLeaveAllowanceAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 18)
			Me.AddElementFieldMapping("EmployeeEntity", "StrIndemnityAllowanceAccountId", "strIndemnityAllowanceAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 19)
			' Double columns pass length 0, scale 0 and precision 15 and map to System.Double.
			' DecSalary is not nullable, while DecOpeningBalance at index 22 is.
			Me.AddElementFieldMapping("EmployeeEntity", "DecSalary", "decSalary", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 20)
			' Boolean columns pass a length of 2 and map to System.Boolean. Both flags in this
			' entity, BlnActive and BlnAllocated, are not nullable.
			Me.AddElementFieldMapping("EmployeeEntity", "BlnActive", "blnActive", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 21)
			Me.AddElementFieldMapping("EmployeeEntity", "DecOpeningBalance", "decOpeningBalance", True, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 22)
			' Although named like the other date fields, this column is mapped as VarWChar of at
			' most 10 characters with .NET type String. Code reading it receives text, not a
			' DateTime.
			Me.AddElementFieldMapping("EmployeeEntity", "DtmOpeningBalanceDate", "dtmOpeningBalanceDate", True, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 23)
			Me.AddElementFieldMapping("EmployeeEntity", "BlnAllocated", "blnAllocated", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 24)
			Me.AddElementFieldMapping("EmployeeEntity", "DecAmountAllocated", "decAmountAllocated", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 25)
			' From here to the end, the five columns SintRecVer, DtmDateEntered, StrUserName,
			' StrTerminalName and StrVer appear in every entity in this class. They keep the same
			' order, types and sizes and are never nullable. SintRecVer is the only SmallInt, with
			' precision 5 and .NET type Int16.
			Me.AddElementFieldMapping("EmployeeEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 26)
			Me.AddElementFieldMapping("EmployeeEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 27)
			Me.AddElementFieldMapping("EmployeeEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 28)
			Me.AddElementFieldMapping("EmployeeEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 29)
			' StrVer takes the last index, 30, which together with index 0 accounts for all 31
			' fields announced above.
			Me.AddElementFieldMapping("EmployeeEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 30)
		End Sub
	
		''' <summary>
		''' Maps EmployeeAdditionEntity onto the EmployeeAddition table with 17 fields, indices 0 to
		''' 16. Every field except the identity column is marked not nullable.
		''' </summary>
		Private Sub InitEmployeeAdditionEntityMappings()
			Me.AddElementMapping("EmployeeAdditionEntity", "NewDB", "Default", "EmployeeAddition", 17)
			' The identity column uses the same settings as in every other method here: Integer,
			' precision 10, identity True with "@@IDENTITY".
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "StrEmployeeAdditionId", "strEmployeeAdditionId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' StrEmployeeId is 40 characters here as in the Employee mapping, and it sits at index
			' 2 after this table's own 40-character id.
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "StrEmployeeId", "strEmployeeId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 2)
			' The period is held as two separate non-nullable integers, IntMonth and IntYear,
			' rather than as one date column.
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "IntMonth", "intMonth", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "IntYear", "intYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 4)
			' StrEmployeeAdditionTypeId is 25 characters, the same as the column of that name in
			' the EmployeeAdditionType mapping.
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "StrEmployeeAdditionTypeId", "strEmployeeAdditionTypeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 6)
			' StrDetail is the longest string in this entity at 255 characters and, unlike in some
			' other entities, it is not nullable.
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "StrDetail", "strDetail", False, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 7)
			' The currency id allows only 3 characters, the shortest string length in this class.
			' The same 3-character mapping appears in the deduction and benefits calculation
			' entities.
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 8)
			' Exchange rate, amount and amount rate are three consecutive Double fields at indices
			' 9 to 11, each with precision 15 and none nullable.
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 9)
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 10)
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 11)
			' The shared trailing columns start at index 12 here. Adding a field before them means
			' shifting their indices and raising the 17 in AddElementMapping.
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 12)
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 13)
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 14)
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 15)
			Me.AddElementFieldMapping("EmployeeAdditionEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 16)
		End Sub
	
		''' <summary>
		''' Maps EmployeeAdditionTypeEntity onto the EmployeeAdditionType table with 11 fields,
		''' indices 0 to 10. Its layout matches the deduction type mapping index for index.
		''' </summary>
		Private Sub InitEmployeeAdditionTypeEntityMappings()
			Me.AddElementMapping("EmployeeAdditionTypeEntity", "NewDB", "Default", "EmployeeAdditionType", 11)
			Me.AddElementFieldMapping("EmployeeAdditionTypeEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' IntFiscalYear comes before the type id and is not nullable. So every type row
			' carries a fiscal year alongside the 25-character StrEmployeeAdditionTypeId.
			Me.AddElementFieldMapping("EmployeeAdditionTypeEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
			Me.AddElementFieldMapping("EmployeeAdditionTypeEntity", "StrEmployeeAdditionTypeId", "strEmployeeAdditionTypeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 2)
			' Both descriptions are nullable and 100 characters long. This differs from the
			' department mapping, where the En description is required and 150 characters.
			Me.AddElementFieldMapping("EmployeeAdditionTypeEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 3)
			Me.AddElementFieldMapping("EmployeeAdditionTypeEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 4)
			' StrAccountId is 25 characters, the same as the account id columns in the Employee
			' mapping. It is nullable, so a type can exist without an account.
			Me.AddElementFieldMapping("EmployeeAdditionTypeEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
			Me.AddElementFieldMapping("EmployeeAdditionTypeEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 6)
			Me.AddElementFieldMapping("EmployeeAdditionTypeEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 7)
			Me.AddElementFieldMapping("EmployeeAdditionTypeEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 8)
			Me.AddElementFieldMapping("EmployeeAdditionTypeEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 9)
			Me.AddElementFieldMapping("EmployeeAdditionTypeEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 10)
		End Sub
	
		''' <summary>
		''' Maps EmployeeBenefitsCalculationEntity onto the EmployeeBenefitsCalculation table with
		''' 19 fields, indices 0 to 18.
		''' </summary>
		Private Sub InitEmployeeBenefitsCalculationEntityMappings()
			Me.AddElementMapping("EmployeeBenefitsCalculationEntity", "NewDB", "Default", "EmployeeBenefitsCalculation", 19)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "StrEmployeeBenefitsCalculationId", "strEmployeeBenefitsCalculationId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			' The type reference here is an Integer, IntBenefitTypeId, whereas the addition and
			' deduction entities refer to their types through 25-character strings.
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "IntBenefitTypeId", "intBenefitTypeId", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 2)
			' A single non-nullable DtmDate holds the date, instead of the month and year integer
			' pair used by additions and deductions.
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "DtmDate", "dtmDate", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 3)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "StrEmployeeId", "strEmployeeId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 4)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 5)
			' Unlike the addition and deduction entities, DecAmountRate comes before DecAmount
			' here (indices 7 and 8). Code that relies on field index rather than name must follow
			' this order.
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 6)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 7)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 8)
			' StrRemarks is 255 characters and nullable, unlike the non-nullable StrDetail in the
			' addition and deduction entities.
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "StrRemarks", "strRemarks", True, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 9)
			' BlnPosted is required while DtmPostedDate and StrGeneralLedgerId after it are
			' nullable. This lets a row hold False with no posting date or ledger id.
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "BlnPosted", "blnPosted", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 10)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "DtmPostedDate", "dtmPostedDate", True, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 11)
			' StrGeneralLedgerId uses 40 characters, the same length as the main string ids of the
			' Employee, addition, deduction and benefits calculation tables.
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "StrGeneralLedgerId", "strGeneralLedgerId", True, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 12)
			' BlnVoid is a separate non-nullable Boolean at index 13, placed after the posting
			' fields and before the shared trailing columns.
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "BlnVoid", "blnVoid", False, CInt(OleDbType.Boolean), 2, 0, 0, False, "", Nothing, GetType(System.Boolean), 13)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 14)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 15)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 16)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 17)
			Me.AddElementFieldMapping("EmployeeBenefitsCalculationEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 18)
		End Sub
	
		''' <summary>
		''' Maps EmployeeDeductionEntity onto the EmployeeDeduction table with 17 fields. Apart from
		''' the id and type id column names, every index, type, size and nullability matches
		''' EmployeeAdditionEntity, so a change to one layout usually applies to the other.
		''' </summary>
		Private Sub InitEmployeeDeductionEntityMappings()
			Me.AddElementMapping("EmployeeDeductionEntity", "NewDB", "Default", "EmployeeDeduction", 17)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "StrEmployeeDeductionId", "strEmployeeDeductionId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 1)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "StrEmployeeId", "strEmployeeId", False, CInt(OleDbType.VarWChar), 40, 0, 0, False, "", Nothing, GetType(System.String), 2)
			' Month and year are non-nullable integers at indices 3 and 4, exactly as in the
			' addition mapping.
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "IntMonth", "intMonth", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 3)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "IntYear", "intYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 4)
			' StrEmployeeDeductionTypeId is 25 characters, matching the type id column in the
			' EmployeeDeductionType mapping below.
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "StrEmployeeDeductionTypeId", "strEmployeeDeductionTypeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 6)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "StrDetail", "strDetail", False, CInt(OleDbType.VarWChar), 255, 0, 0, False, "", Nothing, GetType(System.String), 7)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "StrCurrencyId", "strCurrencyId", False, CInt(OleDbType.VarWChar), 3, 0, 0, False, "", Nothing, GetType(System.String), 8)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "DecExchangeRate", "decExchangeRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 9)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "DecAmount", "decAmount", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 10)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "DecAmountRate", "decAmountRate", False, CInt(OleDbType.Double), 0, 0, 15, False, "", Nothing, GetType(System.Double), 11)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 12)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 13)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 14)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 15)
			Me.AddElementFieldMapping("EmployeeDeductionEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 16)
		End Sub
	
		''' <summary>
		''' Maps EmployeeDeductionTypeEntity onto the EmployeeDeductionType table with 11 fields. It
		''' has the same layout as the addition type mapping, including the required IntFiscalYear
		''' at index 1.
		''' </summary>
		Private Sub InitEmployeeDeductionTypeEntityMappings()
			Me.AddElementMapping("EmployeeDeductionTypeEntity", "NewDB", "Default", "EmployeeDeductionType", 11)
			Me.AddElementFieldMapping("EmployeeDeductionTypeEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			Me.AddElementFieldMapping("EmployeeDeductionTypeEntity", "IntFiscalYear", "intFiscalYear", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
			Me.AddElementFieldMapping("EmployeeDeductionTypeEntity", "StrEmployeeDeductionTypeId", "strEmployeeDeductionTypeId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 2)
			Me.AddElementFieldMapping("EmployeeDeductionTypeEntity", "StrDescriptionEn", "strDescriptionEn", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 3)
			Me.AddElementFieldMapping("EmployeeDeductionTypeEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 100, 0, 0, False, "", Nothing, GetType(System.String), 4)
			' The account id is nullable and 25 characters long, as in the addition type entity.
			Me.AddElementFieldMapping("EmployeeDeductionTypeEntity", "StrAccountId", "strAccountId", True, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 5)
			Me.AddElementFieldMapping("EmployeeDeductionTypeEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 6)
			Me.AddElementFieldMapping("EmployeeDeductionTypeEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 7)
			Me.AddElementFieldMapping("EmployeeDeductionTypeEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 8)
			Me.AddElementFieldMapping("EmployeeDeductionTypeEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 9)
			Me.AddElementFieldMapping("EmployeeDeductionTypeEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 10)
		End Sub
	
		''' <summary>
		''' Maps EmployeeDepartmentEntity onto the EmployeeDepartment table with 10 fields, indices
		''' 0 to 9. It is the smallest entity here and has no fiscal year or account column.
		''' </summary>
		Private Sub InitEmployeeDepartmentEntityMappings()
			Me.AddElementMapping("EmployeeDepartmentEntity", "NewDB", "Default", "EmployeeDepartment", 10)
			Me.AddElementFieldMapping("EmployeeDepartmentEntity", "CntId", "cntId", False, CInt(OleDbType.Integer), 0, 0, 10, True, "@@IDENTITY", Nothing, GetType(System.Int32), 0)
			' IntSort comes before the id here at index 1. In the addition and deduction entities
			' the sort field sits at index 6.
			Me.AddElementFieldMapping("EmployeeDepartmentEntity", "IntSort", "intSort", False, CInt(OleDbType.Integer), 0, 0, 10, False, "", Nothing, GetType(System.Int32), 1)
			' StrEmployeeDepartmentId is 25 characters, matching the nullable column of the same
			' name in the Employee mapping.
			Me.AddElementFieldMapping("EmployeeDepartmentEntity", "StrEmployeeDepartmentId", "strEmployeeDepartmentId", False, CInt(OleDbType.VarWChar), 25, 0, 0, False, "", Nothing, GetType(System.String), 2)
			' The En description is required here and allows 150 characters, while the Ar
			' description after it is nullable with the same length.
			Me.AddElementFieldMapping("EmployeeDepartmentEntity", "StrDescriptionEn", "strDescriptionEn", False, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 3)
			Me.AddElementFieldMapping("EmployeeDepartmentEntity", "StrDescriptionAr", "strDescriptionAr", True, CInt(OleDbType.VarWChar), 150, 0, 0, False, "", Nothing, GetType(System.String), 4)
			' The shared trailing columns take indices 5 to 9. StrVer at index 9 is the last of
			' the 10 fields declared above.
			Me.AddElementFieldMapping("EmployeeDepartmentEntity", "SintRecVer", "sintRecVer", False, CInt(OleDbType.SmallInt), 0, 0, 5, False, "", Nothing, GetType(System.Int16), 5)
			Me.AddElementFieldMapping("EmployeeDepartmentEntity", "DtmDateEntered", "dtmDateEntered", False, CInt(OleDbType.Date), 0, 0, 0, False, "", Nothing, GetType(System.DateTime), 6)
			Me.AddElementFieldMapping("EmployeeDepartmentEntity", "StrUserName", "strUserName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 7)
			Me.AddElementFieldMapping("EmployeeDepartmentEntity", "StrTerminalName", "strTerminalName", False, CInt(OleDbType.VarWChar), 50, 0, 0, False, "", Nothing, GetType(System.String), 8)
			Me.AddElementFieldMapping("EmployeeDepartmentEntity", "StrVer", "strVer", False, CInt(OleDbType.VarWChar), 10, 0, 0, False, "", Nothing, GetType(System.String), 9)
		End Sub
	
	End Class
End Namespace
