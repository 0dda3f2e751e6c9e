Option Strict Off
Option Explicit On

Namespace HelperClasses
	''' <summary>Field Creation Class for entity VendorCreditMemo</summary>
	Public Class VendorCreditMemoFields
		''' <summary>Creates a new VendorCreditMemoFields class</summary>
		Public Sub New()
		End Sub

		''' <summary>Generates and returns new EntityField object which maps on field CntId in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This CntId comes from VendorCreditMemoFieldIndex. It is a different field from
				' VendorFields.CntId even though both have the same name.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.CntId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrVendorCreditMemoId in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrVendorCreditMemoId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrVendorCreditMemoId and CntId are distinct fields. A lookup written for one
				' does not match on the other.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.StrVendorCreditMemoId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DtmDate in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DtmDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.DtmDate)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrVendorId in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrVendorId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrVendorId here is the credit memo table's column, built from this class's own
				' index. Nothing in this class links it to VendorFields.StrVendorId.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.StrVendorId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrCreditMemoPurposeId in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrCreditMemoPurposeId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.StrCreditMemoPurposeId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrCurrencyId in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The currency field stands alone here. Nothing in this class ties it to the rate
				' or amount fields that follow.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.StrCurrencyId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DecExchangeRate in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DecExchangeRate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This class does no arithmetic. DecExchangeRate, DecAmountRate and DecAmount are
				' compared as stored, so a filter on one says nothing about the others.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.DecExchangeRate)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DecAmountRate in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DecAmountRate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.DecAmountRate)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DecAmount in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DecAmount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' A range filter on DecAmount tests the stored column only. No value is derived
				' from the rate fields along the way.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.DecAmount)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrRemarks in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrRemarks() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.StrRemarks)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field BlnPosted in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property BlnPosted() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' BlnPosted and DtmPostedDate are separate fields. Nothing here requires a date
				' when the flag is set, so a query should not infer one from the other.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.BlnPosted)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DtmPostedDate in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DtmPostedDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.DtmPostedDate)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrGeneralLedgerId in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrGeneralLedgerId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrGeneralLedgerId is its own column, and no condition on BlnPosted comes with
				' it.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.StrGeneralLedgerId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field BlnReconciled in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property BlnReconciled() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' BlnReconciled and DecAmountReconciled, like BlnAllocated and DecAmountAllocated
				' below, are independent columns that no code here keeps consistent.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.BlnReconciled)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DecAmountReconciled in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DecAmountReconciled() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.DecAmountReconciled)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field BlnAllocated in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property BlnAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.BlnAllocated)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DecAmountAllocated in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DecAmountAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.DecAmountAllocated)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field BlnVoid in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property BlnVoid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' None of these properties applies a default predicate. A listing that must leave
				' out voided memos has to filter on this field explicitly.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.BlnVoid)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field SintRecVer in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This is the credit memo table's SintRecVer, distinct from the Vendor and User
				' fields that share the name.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.SintRecVer)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DtmDateEntered in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.DtmDateEntered)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrUserName in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.StrUserName)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrTerminalName in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.StrTerminalName)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrVer in table 'VendorCreditMemo'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrVer and SintRecVer are separate indexes with separate columns. Using one in
				' place of the other compares a different value.
				Return FactoryClasses.EntityFieldFactory.Create(VendorCreditMemoFieldIndex.StrVer)
			End Get
		End Property


	End Class
End Namespace
