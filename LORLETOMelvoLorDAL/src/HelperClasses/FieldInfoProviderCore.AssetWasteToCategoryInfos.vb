' Registers, with the LLBLGen Pro field-info store inherited from FieldInfoProviderBase, the
' per-field metadata of a run of entities, one private Init routine per entity. Every routine
' makes one AddElementFieldInfo call per field. Each call passes the entity name, the field name
' and the .NET type, then the primary-key, foreign-key, read-only and nullable flags, then the
' field index, maximum length, scale and precision. The routines share no state of their own; each
' touches only its own entity name, so they do not depend on one another's order. Foreign-key
' string fields repeat the length of the key they point at, so a length change on one side belongs
' on the other as well.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	Partial Friend Class FieldInfoProviderCore
		Inherits FieldInfoProviderBase
		
		''' <summary> Inits AssetWasteEntity's FieldInfo objects</summary>
		Private Sub InitAssetWasteEntityInfos()
			' This CntId is neither key nor read-only, unlike the CntId of BankEntity and others
			' below; the entity is identified by StrAssetWasteId alone. Precision 10 is the digit
			' count of Int32.MaxValue, 2147483647, and every Integer field in the file uses it,
			' while Short fields use 5, the digits of 32767.
			Me.AddElementFieldInfo("AssetWasteEntity", "CntId", GetType(Integer), False, False, False, False,  0, 0, 0, 10)
			' Sole key of the entity, 40 characters; AssetWasteDetailEntity.StrAssetWasteId refers
			' to it with the same length 40.
			Me.AddElementFieldInfo("AssetWasteEntity", "StrAssetWasteId", GetType(String), True, False, False, False,  1, 40, 0, 0)
			' Optional reference strings: flagged nullable with no foreign-key flag, so no
			' relation is declared for them.
			Me.AddElementFieldInfo("AssetWasteEntity", "StrOriginalDocument", GetType(String), False, False, False, True,  2, 40, 0, 0)
			Me.AddElementFieldInfo("AssetWasteEntity", "StrOriginalDocumentType", GetType(String), False, False, False, True,  3, 150, 0, 0)
			Me.AddElementFieldInfo("AssetWasteEntity", "DtmDate", GetType(DateTime), False, False, False, False,  4, 0, 0, 0)
			' Foreign key that is not nullable, so every row must carry a value here.
			Me.AddElementFieldInfo("AssetWasteEntity", "StrWarehouseFromId", GetType(String), False, True, False, False,  5, 40, 0, 0)
			Me.AddElementFieldInfo("AssetWasteEntity", "StrRemarks", GetType(String), False, False, False, True,  6, 255, 0, 0)
			' Boolean fields in this file are all registered with maximum length 2, scale and
			' precision 0, and are never nullable.
			Me.AddElementFieldInfo("AssetWasteEntity", "BlnPosted", GetType(Boolean), False, False, False, False,  7, 2, 0, 0)
			' Nullable value-type fields use System.Nullable(Of T) together with the nullable
			' flag, while nullable String fields keep plain String because a String can already be
			' Nothing; the type and the flag change as a pair.
			Me.AddElementFieldInfo("AssetWasteEntity", "DtmPostedDate", GetType(System.Nullable(Of DateTime)), False, False, False, True,  8, 0, 0, 0)
			Me.AddElementFieldInfo("AssetWasteEntity", "StrGeneralLedgerId", GetType(String), False, False, False, True,  9, 40, 0, 0)
			Me.AddElementFieldInfo("AssetWasteEntity", "BlnVoid", GetType(Boolean), False, False, False, False,  10, 2, 0, 0)
			' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer close out
			' several entities here with identical types, lengths and non-nullable flags; only
			' their indexes differ, following each entity's own count.
			Me.AddElementFieldInfo("AssetWasteEntity", "SintRecVer", GetType(Short), False, False, False, False,  11, 0, 0, 5)
			Me.AddElementFieldInfo("AssetWasteEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  12, 0, 0, 0)
			Me.AddElementFieldInfo("AssetWasteEntity", "StrUserName", GetType(String), False, False, False, False,  13, 50, 0, 0)
			Me.AddElementFieldInfo("AssetWasteEntity", "StrTerminalName", GetType(String), False, False, False, False,  14, 50, 0, 0)
			Me.AddElementFieldInfo("AssetWasteEntity", "StrVer", GetType(String), False, False, False, False,  15, 10, 0, 0)
		End Sub
		
		''' <summary> Inits AssetWasteDetailEntity's FieldInfo objects</summary>
		Private Sub InitAssetWasteDetailEntityInfos()
			' Field indexes restart at 0 for each entity and rise by one per call in order, so
			' keeping the sequence unbroken means a field inserted mid-list shifts every later
			' index.
			Me.AddElementFieldInfo("AssetWasteDetailEntity", "CntId", GetType(Integer), False, False, False, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("AssetWasteDetailEntity", "StrAssetWasteId", GetType(String), True, True, False, False,  1, 40, 0, 0)
			Me.AddElementFieldInfo("AssetWasteDetailEntity", "IntLineNo", GetType(Integer), True, False, False, False,  2, 0, 0, 10)
			Me.AddElementFieldInfo("AssetWasteDetailEntity", "IntSort", GetType(Integer), False, False, False, False,  3, 0, 0, 10)
			Me.AddElementFieldInfo("AssetWasteDetailEntity", "StrAssetId", GetType(String), False, True, False, False,  4, 25, 0, 0)
			Me.AddElementFieldInfo("AssetWasteDetailEntity", "StrUnitAbbreviation", GetType(String), False, False, False, True,  5, 3, 0, 0)
			' Double fields carry precision 15 and scale 0 throughout the file, matching the 15
			' significant decimal digits a Double holds reliably.
			Me.AddElementFieldInfo("AssetWasteDetailEntity", "DecQty", GetType(Double), False, False, False, False,  6, 0, 0, 15)
			Me.AddElementFieldInfo("AssetWasteDetailEntity", "DecCostPrice", GetType(Double), False, False, False, False,  7, 0, 0, 15)
		End Sub
		
		''' <summary> Inits AttachmentEntity's FieldInfo objects</summary>
		Private Sub InitAttachmentEntityInfos()
			' CntId is the sole primary key and read-only here, so it is not assigned through the
			' entity; compare AuditTypeEntity.Id, a key that is not read-only.
			Me.AddElementFieldInfo("AttachmentEntity", "CntId", GetType(Integer), True, False, True, False,  0, 0, 0, 10)
			' StrEntityType and StrTransactionId are required plain strings with no foreign-key
			' flag, so no relation is declared; the same pair appears in BankDepositDetailEntity.
			Me.AddElementFieldInfo("AttachmentEntity", "StrEntityType", GetType(String), False, False, False, False,  1, 40, 0, 0)
			Me.AddElementFieldInfo("AttachmentEntity", "StrTransactionId", GetType(String), False, False, False, False,  2, 40, 0, 0)
			Me.AddElementFieldInfo("AttachmentEntity", "IntSort", GetType(Integer), False, False, False, False,  3, 0, 0, 10)
			Me.AddElementFieldInfo("AttachmentEntity", "StrDescriptionEn", GetType(String), False, False, False, True,  4, 100, 0, 0)
			Me.AddElementFieldInfo("AttachmentEntity", "StrDescriptionAr", GetType(String), False, False, False, True,  5, 100, 0, 0)
			' The byte-array length 1073741823 is 2^30 − 1, the largest length in the file; the
			' long text fields of the audit entities use 536870911, which is 2^29 − 1.
			Me.AddElementFieldInfo("AttachmentEntity", "BinFile", GetType(Byte()), False, False, False, True,  6, 1073741823, 0, 0)
		End Sub
		
		''' <summary> Inits AuditDetailEntity's FieldInfo objects</summary>
		Private Sub InitAuditDetailEntityInfos()
			' Read-only key; apart from it, TrxType is the only field of this entity not flagged
			' nullable.
			Me.AddElementFieldInfo("AuditDetailEntity", "AutoId", GetType(Integer), True, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("AuditDetailEntity", "SerialNo", GetType(String), False, False, False, True,  1, 10, 0, 0)
			' Nullable foreign key typed Nullable(Of Integer), matching the Integer key
			' AuditMasterEntity.TrxId, so a detail row may hold Nothing here rather than a master
			' reference.
			Me.AddElementFieldInfo("AuditDetailEntity", "TrxId", GetType(System.Nullable(Of Integer)), False, True, False, True,  2, 0, 0, 10)
			Me.AddElementFieldInfo("AuditDetailEntity", "FieldName", GetType(String), False, False, False, True,  3, 50, 0, 0)
			Me.AddElementFieldInfo("AuditDetailEntity", "OldValue", GetType(String), False, False, False, True,  4, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditDetailEntity", "NewValue", GetType(String), False, False, False, True,  5, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditDetailEntity", "ReferenceId", GetType(System.Nullable(Of Integer)), False, False, False, True,  6, 0, 0, 10)
			' TableName and SourceTable take the 536870911 length, far above the 50 allowed for
			' FieldName.
			Me.AddElementFieldInfo("AuditDetailEntity", "TableName", GetType(String), False, False, False, True,  7, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditDetailEntity", "TrxType", GetType(Integer), False, False, False, False,  8, 0, 0, 10)
			Me.AddElementFieldInfo("AuditDetailEntity", "SourceTable", GetType(String), False, False, False, True,  9, 536870911, 0, 0)
		End Sub
		
		''' <summary> Inits AuditMasterEntity's FieldInfo objects</summary>
		Private Sub InitAuditMasterEntityInfos()
			' Read-only Integer key that AuditDetailEntity.TrxId points at.
			Me.AddElementFieldInfo("AuditMasterEntity", "TrxId", GetType(Integer), True, False, True, False,  0, 0, 0, 10)
			' Both screen names take the 536870911 length; ScreenId is optional and capped at 255.
			Me.AddElementFieldInfo("AuditMasterEntity", "ScreenNameE", GetType(String), False, False, False, True,  1, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditMasterEntity", "ScreenNameA", GetType(String), False, False, False, True,  2, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditMasterEntity", "ScreenId", GetType(String), False, False, False, True,  3, 255, 0, 0)
			Me.AddElementFieldInfo("AuditMasterEntity", "TrxType", GetType(Integer), False, False, False, False,  4, 0, 0, 10)
			Me.AddElementFieldInfo("AuditMasterEntity", "TrxDate", GetType(DateTime), False, False, False, False,  5, 0, 0, 0)
			' UserId and MachineId are both required, but UserId is capped at 100 while MachineId
			' takes the 536870911 length.
			Me.AddElementFieldInfo("AuditMasterEntity", "UserId", GetType(String), False, False, False, False,  6, 100, 0, 0)
			Me.AddElementFieldInfo("AuditMasterEntity", "MachineId", GetType(String), False, False, False, False,  7, 536870911, 0, 0)
			Me.AddElementFieldInfo("AuditMasterEntity", "SourceTrxId", GetType(String), False, False, False, True,  8, 50, 0, 0)
		End Sub
		
		''' <summary> Inits AuditTypeEntity's FieldInfo objects</summary>
		Private Sub InitAuditTypeEntityInfos()
			' Key that is not read-only, so its value comes from whoever creates the row; both
			' descriptions are optional 50-character strings.
			Me.AddElementFieldInfo("AuditTypeEntity", "Id", GetType(Integer), True, False, False, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("AuditTypeEntity", "Edescription", GetType(String), False, False, False, True,  1, 50, 0, 0)
			Me.AddElementFieldInfo("AuditTypeEntity", "Adescription", GetType(String), False, False, False, True,  2, 50, 0, 0)
		End Sub
		
		''' <summary> Inits BankEntity's FieldInfo objects</summary>
		Private Sub InitBankEntityInfos()
			' CntId is read-only but not the key; rows are identified by StrBankId at index 3, so
			' the key need not sit at index 0.
			Me.AddElementFieldInfo("BankEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("BankEntity", "IntFiscalYear", GetType(Integer), False, False, False, False,  1, 0, 0, 10)
			Me.AddElementFieldInfo("BankEntity", "IntSort", GetType(Integer), False, False, False, False,  2, 0, 0, 10)
			' 40-character key; BankAccountEntity.StrBankId refers to it with the same length.
			Me.AddElementFieldInfo("BankEntity", "StrBankId", GetType(String), True, False, False, False,  3, 40, 0, 0)
			Me.AddElementFieldInfo("BankEntity", "StrBankNameEn", GetType(String), False, False, False, False,  4, 150, 0, 0)
			Me.AddElementFieldInfo("BankEntity", "StrBankNameAr", GetType(String), False, False, False, True,  5, 150, 0, 0)
			Me.AddElementFieldInfo("BankEntity", "SintRecVer", GetType(Short), False, False, False, False,  6, 0, 0, 5)
			Me.AddElementFieldInfo("BankEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  7, 0, 0, 0)
			Me.AddElementFieldInfo("BankEntity", "StrUserName", GetType(String), False, False, False, False,  8, 50, 0, 0)
			Me.AddElementFieldInfo("BankEntity", "StrTerminalName", GetType(String), False, False, False, False,  9, 50, 0, 0)
			Me.AddElementFieldInfo("BankEntity", "StrVer", GetType(String), False, False, False, False,  10, 10, 0, 0)
		End Sub
		
		''' <summary> Inits BankAccountEntity's FieldInfo objects</summary>
		Private Sub InitBankAccountEntityInfos()
			Me.AddElementFieldInfo("BankAccountEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("BankAccountEntity", "IntFiscalYear", GetType(Integer), False, False, False, False,  1, 0, 0, 10)
			' 25-character key, matched in length by StrBankAccountId in BankDepositEntity and
			' BankDepositCashEntity.
			Me.AddElementFieldInfo("BankAccountEntity", "StrBankAccountId", GetType(String), True, False, False, False,  2, 25, 0, 0)
			Me.AddElementFieldInfo("BankAccountEntity", "StrBankId", GetType(String), False, True, False, False,  3, 40, 0, 0)
			Me.AddElementFieldInfo("BankAccountEntity", "StrBankBranch", GetType(String), False, False, False, True,  4, 150, 0, 0)
			Me.AddElementFieldInfo("BankAccountEntity", "StrDescriptionEn", GetType(String), False, False, False, True,  5, 100, 0, 0)
			Me.AddElementFieldInfo("BankAccountEntity", "StrDescriptionAr", GetType(String), False, False, False, True,  6, 100, 0, 0)
			' Foreign key that is also nullable, so a bank account can be stored without this
			' link; CashAccountEntity.StrAccountId is set up the same way.
			Me.AddElementFieldInfo("BankAccountEntity", "StrAccountId", GetType(String), False, True, False, True,  7, 25, 0, 0)
			Me.AddElementFieldInfo("BankAccountEntity", "StrAccountNumber", GetType(String), False, False, False, True,  8, 25, 0, 0)
			' Opening balance and its date are both optional, each as Nullable(Of T) with the
			' nullable flag.
			Me.AddElementFieldInfo("BankAccountEntity", "DecOpeningBalance", GetType(System.Nullable(Of Double)), False, False, False, True,  9, 0, 0, 15)
			Me.AddElementFieldInfo("BankAccountEntity", "DtmOpeningBalanceDate", GetType(System.Nullable(Of DateTime)), False, False, False, True,  10, 0, 0, 0)
			Me.AddElementFieldInfo("BankAccountEntity", "SintRecVer", GetType(Short), False, False, False, False,  11, 0, 0, 5)
			Me.AddElementFieldInfo("BankAccountEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  12, 0, 0, 0)
			Me.AddElementFieldInfo("BankAccountEntity", "StrUserName", GetType(String), False, False, False, False,  13, 50, 0, 0)
			Me.AddElementFieldInfo("BankAccountEntity", "StrTerminalName", GetType(String), False, False, False, False,  14, 50, 0, 0)
			Me.AddElementFieldInfo("BankAccountEntity", "StrVer", GetType(String), False, False, False, False,  15, 10, 0, 0)
		End Sub
		
		''' <summary> Inits BankDepositEntity's FieldInfo objects</summary>
		Private Sub InitBankDepositEntityInfos()
			' Read-only counter beside the 40-character string key at index 1, which
			' BankDepositDetailEntity.StrBankDepositId refers to.
			Me.AddElementFieldInfo("BankDepositEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("BankDepositEntity", "StrBankDepositId", GetType(String), True, False, False, False,  1, 40, 0, 0)
			Me.AddElementFieldInfo("BankDepositEntity", "DtmDate", GetType(DateTime), False, False, False, False,  2, 0, 0, 0)
			' Three-character currency foreign key, required on every row.
			Me.AddElementFieldInfo("BankDepositEntity", "StrCurrencyId", GetType(String), False, True, False, False,  3, 3, 0, 0)
			' Exchange rate, rate amount and amount are separate required Doubles; this metadata
			' declares no link between them.
			Me.AddElementFieldInfo("BankDepositEntity", "DecExchangeRate", GetType(Double), False, False, False, False,  4, 0, 0, 15)
			Me.AddElementFieldInfo("BankDepositEntity", "DecAmountRate", GetType(Double), False, False, False, False,  5, 0, 0, 15)
			Me.AddElementFieldInfo("BankDepositEntity", "DecAmount", GetType(Double), False, False, False, False,  6, 0, 0, 15)
			Me.AddElementFieldInfo("BankDepositEntity", "StrBankAccountId", GetType(String), False, True, False, False,  7, 25, 0, 0)
			Me.AddElementFieldInfo("BankDepositEntity", "StrRemarks", GetType(String), False, False, False, True,  8, 255, 0, 0)
			Me.AddElementFieldInfo("BankDepositEntity", "IntMaxLineNoDetail", GetType(Integer), False, False, False, False,  9, 0, 0, 10)
			Me.AddElementFieldInfo("BankDepositEntity", "BlnPosted", GetType(Boolean), False, False, False, False,  10, 2, 0, 0)
			Me.AddElementFieldInfo("BankDepositEntity", "DtmPostedDate", GetType(System.Nullable(Of DateTime)), False, False, False, True,  11, 0, 0, 0)
			Me.AddElementFieldInfo("BankDepositEntity", "StrGeneralLedgerId", GetType(String), False, False, False, True,  12, 40, 0, 0)
			' Reconciled and allocated each pair a required Boolean with a required Double amount.
			Me.AddElementFieldInfo("BankDepositEntity", "BlnReconciled", GetType(Boolean), False, False, False, False,  13, 2, 0, 0)
			Me.AddElementFieldInfo("BankDepositEntity", "DecAmountReconciled", GetType(Double), False, False, False, False,  14, 0, 0, 15)
			Me.AddElementFieldInfo("BankDepositEntity", "BlnAllocated", GetType(Boolean), False, False, False, False,  15, 2, 0, 0)
			Me.AddElementFieldInfo("BankDepositEntity", "DecAmountAllocated", GetType(Double), False, False, False, False,  16, 0, 0, 15)
			Me.AddElementFieldInfo("BankDepositEntity", "BlnVoid", GetType(Boolean), False, False, False, False,  17, 2, 0, 0)
			Me.AddElementFieldInfo("BankDepositEntity", "SintRecVer", GetType(Short), False, False, False, False,  18, 0, 0, 5)
			Me.AddElementFieldInfo("BankDepositEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  19, 0, 0, 0)
			Me.AddElementFieldInfo("BankDepositEntity", "StrUserName", GetType(String), False, False, False, False,  20, 50, 0, 0)
			Me.AddElementFieldInfo("BankDepositEntity", "StrTerminalName", GetType(String), False, False, False, False,  21, 50, 0, 0)
			Me.AddElementFieldInfo("BankDepositEntity", "StrVer", GetType(String), False, False, False, False,  22, 10, 0, 0)
		End Sub
		
		''' <summary> Inits BankDepositCashEntity's FieldInfo objects</summary>
		Private Sub InitBankDepositCashEntityInfos()
			' Matches BankDepositEntity field for field, except that StrCashAccountId is added at
			' index 7, so every later index is one higher than its counterpart there; BlnVoid, for
			' example, is 18 here and 17 there.
			Me.AddElementFieldInfo("BankDepositCashEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("BankDepositCashEntity", "StrBankDepositCashId", GetType(String), True, False, False, False,  1, 40, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "DtmDate", GetType(DateTime), False, False, False, False,  2, 0, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "StrCurrencyId", GetType(String), False, True, False, False,  3, 3, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "DecExchangeRate", GetType(Double), False, False, False, False,  4, 0, 0, 15)
			Me.AddElementFieldInfo("BankDepositCashEntity", "DecAmountRate", GetType(Double), False, False, False, False,  5, 0, 0, 15)
			Me.AddElementFieldInfo("BankDepositCashEntity", "DecAmount", GetType(Double), False, False, False, False,  6, 0, 0, 15)
			' Two required foreign keys, each 25 characters, matching the key lengths of
			' CashAccountEntity and BankAccountEntity.
			Me.AddElementFieldInfo("BankDepositCashEntity", "StrCashAccountId", GetType(String), False, True, False, False,  7, 25, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "StrBankAccountId", GetType(String), False, True, False, False,  8, 25, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "StrRemarks", GetType(String), False, False, False, True,  9, 255, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "IntMaxLineNoDetail", GetType(Integer), False, False, False, False,  10, 0, 0, 10)
			Me.AddElementFieldInfo("BankDepositCashEntity", "BlnPosted", GetType(Boolean), False, False, False, False,  11, 2, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "DtmPostedDate", GetType(System.Nullable(Of DateTime)), False, False, False, True,  12, 0, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "StrGeneralLedgerId", GetType(String), False, False, False, True,  13, 40, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "BlnReconciled", GetType(Boolean), False, False, False, False,  14, 2, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "DecAmountReconciled", GetType(Double), False, False, False, False,  15, 0, 0, 15)
			Me.AddElementFieldInfo("BankDepositCashEntity", "BlnAllocated", GetType(Boolean), False, False, False, False,  16, 2, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "DecAmountAllocated", GetType(Double), False, False, False, False,  17, 0, 0, 15)
			Me.AddElementFieldInfo("BankDepositCashEntity", "BlnVoid", GetType(Boolean), False, False, False, False,  18, 2, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "SintRecVer", GetType(Short), False, False, False, False,  19, 0, 0, 5)
			Me.AddElementFieldInfo("BankDepositCashEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  20, 0, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "StrUserName", GetType(String), False, False, False, False,  21, 50, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "StrTerminalName", GetType(String), False, False, False, False,  22, 50, 0, 0)
			Me.AddElementFieldInfo("BankDepositCashEntity", "StrVer", GetType(String), False, False, False, False,  23, 10, 0, 0)
		End Sub
		
		''' <summary> Inits BankDepositDetailEntity's FieldInfo objects</summary>
		Private Sub InitBankDepositDetailEntityInfos()
			' Key is a String of up to 255 characters rather than an Integer, and this entity has
			' no CntId.
			Me.AddElementFieldInfo("BankDepositDetailEntity", "Guid", GetType(String), True, False, False, False,  0, 255, 0, 0)
			' Required link to the parent deposit, 40 characters like its key, yet not part of
			' this key, so detail rows are identified by Guid alone.
			Me.AddElementFieldInfo("BankDepositDetailEntity", "StrBankDepositId", GetType(String), False, True, False, False,  1, 40, 0, 0)
			Me.AddElementFieldInfo("BankDepositDetailEntity", "IntSort", GetType(Integer), False, False, False, False,  2, 0, 0, 10)
			Me.AddElementFieldInfo("BankDepositDetailEntity", "StrEntityType", GetType(String), False, False, False, False,  3, 40, 0, 0)
			Me.AddElementFieldInfo("BankDepositDetailEntity", "StrTransactionId", GetType(String), False, False, False, False,  4, 40, 0, 0)
			' Required Integer foreign key, precision 10 like every Integer here.
			Me.AddElementFieldInfo("BankDepositDetailEntity", "IntPaymentTypeId", GetType(Integer), False, True, False, False,  5, 0, 0, 10)
			Me.AddElementFieldInfo("BankDepositDetailEntity", "StrChequeNo", GetType(String), False, False, False, True,  6, 50, 0, 0)
			Me.AddElementFieldInfo("BankDepositDetailEntity", "DecAmount", GetType(Double), False, False, False, False,  7, 0, 0, 15)
			Me.AddElementFieldInfo("BankDepositDetailEntity", "StrDetailEn", GetType(String), False, False, False, True,  8, 255, 0, 0)
			Me.AddElementFieldInfo("BankDepositDetailEntity", "StrDetailAr", GetType(String), False, False, False, True,  9, 255, 0, 0)
		End Sub
		
		''' <summary> Inits BenefitTypeEntity's FieldInfo objects</summary>
		Private Sub InitBenefitTypeEntityInfos()
			' Integer key that is not read-only; both name fields are optional 40-character
			' strings.
			Me.AddElementFieldInfo("BenefitTypeEntity", "IntBenefitTypeId", GetType(Integer), True, False, False, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("BenefitTypeEntity", "StrBenefitTypeEn", GetType(String), False, False, False, True,  1, 40, 0, 0)
			Me.AddElementFieldInfo("BenefitTypeEntity", "StrBenefittTypeAr", GetType(String), False, False, False, True,  2, 40, 0, 0)
		End Sub
		
		''' <summary> Inits CashAccountEntity's FieldInfo objects</summary>
		Private Sub InitCashAccountEntityInfos()
			' Same opening layout as BankAccountEntity: read-only CntId that is not the key,
			' fiscal year, then the 25-character key at index 2.
			Me.AddElementFieldInfo("CashAccountEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("CashAccountEntity", "IntFiscalYear", GetType(Integer), False, False, False, False,  1, 0, 0, 10)
			Me.AddElementFieldInfo("CashAccountEntity", "StrCashAccountId", GetType(String), True, False, False, False,  2, 25, 0, 0)
			Me.AddElementFieldInfo("CashAccountEntity", "StrDescriptionEn", GetType(String), False, False, False, True,  3, 100, 0, 0)
			Me.AddElementFieldInfo("CashAccountEntity", "StrDescriptionAr", GetType(String), False, False, False, True,  4, 100, 0, 0)
			' Optional foreign key, flagged both foreign key and nullable like
			' BankAccountEntity.StrAccountId.
			Me.AddElementFieldInfo("CashAccountEntity", "StrAccountId", GetType(String), False, True, False, True,  5, 25, 0, 0)
			Me.AddElementFieldInfo("CashAccountEntity", "DecOpeningBalance", GetType(System.Nullable(Of Double)), False, False, False, True,  6, 0, 0, 15)
			Me.AddElementFieldInfo("CashAccountEntity", "DtmOpeningBalanceDate", GetType(System.Nullable(Of DateTime)), False, False, False, True,  7, 0, 0, 0)
			Me.AddElementFieldInfo("CashAccountEntity", "SintRecVer", GetType(Short), False, False, False, False,  8, 0, 0, 5)
			Me.AddElementFieldInfo("CashAccountEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  9, 0, 0, 0)
			Me.AddElementFieldInfo("CashAccountEntity", "StrUserName", GetType(String), False, False, False, False,  10, 50, 0, 0)
			Me.AddElementFieldInfo("CashAccountEntity", "StrTerminalName", GetType(String), False, False, False, False,  11, 50, 0, 0)
			Me.AddElementFieldInfo("CashAccountEntity", "StrVer", GetType(String), False, False, False, False,  12, 10, 0, 0)
		End Sub
		
		''' <summary> Inits CategoryEntity's FieldInfo objects</summary>
		Private Sub InitCategoryEntityInfos()
			' Read-only counter that is not the key.
			Me.AddElementFieldInfo("CategoryEntity", "CntId", GetType(Integer), False, False, True, False,  0, 0, 0, 10)
			Me.AddElementFieldInfo("CategoryEntity", "IntSort", GetType(Integer), False, False, False, False,  1, 0, 0, 10)
			' Key is the category text itself, up to 150 characters.
			Me.AddElementFieldInfo("CategoryEntity", "StrCategory", GetType(String), True, False, False, False,  2, 150, 0, 0)
			' Required abbreviation limited to two characters.
			Me.AddElementFieldInfo("CategoryEntity", "StrCategoryAbbreviation", GetType(String), False, False, False, False,  3, 2, 0, 0)
			Me.AddElementFieldInfo("CategoryEntity", "SintRecVer", GetType(Short), False, False, False, False,  4, 0, 0, 5)
			Me.AddElementFieldInfo("CategoryEntity", "DtmDateEntered", GetType(DateTime), False, False, False, False,  5, 0, 0, 0)
			Me.AddElementFieldInfo("CategoryEntity", "StrUserName", GetType(String), False, False, False, False,  6, 50, 0, 0)
			Me.AddElementFieldInfo("CategoryEntity", "StrTerminalName", GetType(String), False, False, False, False,  7, 50, 0, 0)
			Me.AddElementFieldInfo("CategoryEntity", "StrVer", GetType(String), False, False, False, False,  8, 10, 0, 0)
		End Sub
		
	End Class
End Namespace
