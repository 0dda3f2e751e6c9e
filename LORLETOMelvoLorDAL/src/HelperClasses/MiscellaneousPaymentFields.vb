Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>Defines the FieldFactory objects for the MiscellaneousPayment entity.</summary>
	Public Class MiscellaneousPaymentFields

		''' <summary>Gets a field object to represent the CntId field.</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every read builds a new call to the factory and casts the result, and nothing is
				' cached here. Inside loops, keep the returned field in a local variable so the
				' factory is called once.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrMiscellaneousPaymentId field.</summary>
		Public Shared ReadOnly Property StrMiscellaneousPaymentId() As EntityField
			Get
				' MiscellaneousPaymentDetailFields has a property with this same name. This one
				' resolves through MiscellaneousPaymentFieldIndex, so it refers to the payment
				' entity.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrMiscellaneousPaymentId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the IntPaymentTypeId field.</summary>
		Public Shared ReadOnly Property IntPaymentTypeId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.IntPaymentTypeId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DtmDate field.</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.DtmDate), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrCurrencyId field.</summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrCurrencyId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DecExchangeRate field.</summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				' DecExchangeRate, DecAmountRate and DecAmount are three separate index members of
				' one enum. If a property passed the wrong one, it would still compile but would
				' query another field, so each name must stay matched to its own member.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.DecExchangeRate), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DecAmountRate field.</summary>
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.DecAmountRate), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DecAmount field.</summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.DecAmount), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrPayeeId field.</summary>
		Public Shared ReadOnly Property StrPayeeId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrPayeeId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrChequeId field.</summary>
		Public Shared ReadOnly Property StrChequeId() As EntityField
			Get
				' StrChequeId and StrChequeNo are distinct members. Swapping them compiles without
				' error because both are values of the same enum.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrChequeId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrChequeNo field.</summary>
		Public Shared ReadOnly Property StrChequeNo() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrChequeNo), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DtmChequeDate field.</summary>
		Public Shared ReadOnly Property DtmChequeDate() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.DtmChequeDate), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrBankAccountId field.</summary>
		Public Shared ReadOnly Property StrBankAccountId() As EntityField
			Get
				' StrBankAccountId and StrCashAccountId are separate fields. Each property must
				' keep passing its own index member.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrBankAccountId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrCashAccountId field.</summary>
		Public Shared ReadOnly Property StrCashAccountId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrCashAccountId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrRemarks field.</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrRemarks), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the BlnPosted field.</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				' BlnPosted and DtmPostedDate are independent fields here. Nothing in this class
				' links a filter on one to the other.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.BlnPosted), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DtmPostedDate field.</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrGeneralLedgerId field.</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the BlnReconciled field.</summary>
		Public Shared ReadOnly Property BlnReconciled() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.BlnReconciled), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DecAmountReconciled field.</summary>
		Public Shared ReadOnly Property DecAmountReconciled() As EntityField
			Get
				' BlnReconciled and DecAmountReconciled are separate fields, and so are
				' BlnAllocated and DecAmountAllocated. A query on one does not involve its
				' partner.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.DecAmountReconciled), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the BlnAllocated field.</summary>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.BlnAllocated), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DecAmountAllocated field.</summary>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.DecAmountAllocated), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the BlnVoid field.</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.BlnVoid), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the SintRecVer field.</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer appear in
				' all five field classes. Each resolves through its own entity's index enum, so
				' the same name on another class is a different field.
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the DtmDateEntered field.</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrUserName field.</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrTerminalName field.</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Gets a field object to represent the StrVer field.</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(MiscellaneousPaymentFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
