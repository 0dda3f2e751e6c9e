' Exposes each column of CustomerReturnEntity as a shared read-only EntityField for building
' queries without an entity instance. Every getter follows one path: it takes its
' CustomerReturnFieldIndex member, passes it to EntityFieldFactory.Create and casts the result to
' EntityField. There is no shared state and no required call order. Only field names are defined
' here, so links between related columns, such as a posted flag and its posted date, are kept by
' whatever code writes the entity.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Namespace HelperClasses

	''' <summary>Field Creation Class for entity CustomerReturnEntity. </summary>
	Public Class CustomerReturnFields
		Public Shared ReadOnly Property CntId as EntityField
			Get
				' CType throws InvalidCastException at run time if the factory does not return an
				' EntityField. Nothing here catches it, and every getter below behaves the same
				' way.
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.CntId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrCustomerReturnId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.StrCustomerReturnId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DtmDate as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.DtmDate), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrCustomerId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.StrCustomerId), EntityField)
			End Get
		End Property
		''' <summary>
		''' StrOriginalDocument and StrOriginalDocumentType are separate fields. Nothing in this
		''' class checks that they are set together or that they agree.
		''' </summary>
		Public Shared ReadOnly Property StrOriginalDocument as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.StrOriginalDocument), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrOriginalDocumentType as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.StrOriginalDocumentType), EntityField)
			End Get
		End Property
		''' <summary>
		''' BlnCredit and BlnPrinted are independent flags. The class gives them no default and no
		''' tie to any other column.
		''' </summary>
		Public Shared ReadOnly Property BlnCredit as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.BlnCredit), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property BlnPrinted as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.BlnPrinted), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrRemarks as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.StrRemarks), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrWarehouseId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.StrWarehouseId), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DecTransactionDiscount as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.DecTransactionDiscount), EntityField)
			End Get
		End Property
		''' <summary>
		''' This getter only names the column. No maximum over detail lines is computed here, so any
		''' value it holds comes from the code that saves the return.
		''' </summary>
		Public Shared ReadOnly Property IntMaxLineNoDetail as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.IntMaxLineNoDetail), EntityField)
			End Get
		End Property
		''' <summary>
		''' BlnPosted, DtmPostedDate and StrGeneralLedgerId come back as three unlinked fields.
		''' Setting one through these properties changes none of the others.
		''' </summary>
		Public Shared ReadOnly Property BlnPosted as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.BlnPosted), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DtmPostedDate as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrGeneralLedgerId as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property
		''' <summary>
		''' The allocated flag and allocated amount are separate fields. Keeping them consistent is
		''' up to the writer, as this class holds no check.
		''' </summary>
		Public Shared ReadOnly Property BlnAllocated as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.BlnAllocated), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DecAmountAllocated as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.DecAmountAllocated), EntityField)
			End Get
		End Property
		''' <summary>
		''' Void rows are not excluded anywhere in this class. A query must add its own predicate on
		''' this field to leave them out.
		''' </summary>
		Public Shared ReadOnly Property BlnVoid as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.BlnVoid), EntityField)
			End Get
		End Property
		''' <summary>
		''' This property and the four after it share their names with the trailing properties of
		''' CustomerReceiptVoucherFields. Each class still maps them through its own index enum.
		''' </summary>
		Public Shared ReadOnly Property SintRecVer as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.SintRecVer), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property DtmDateEntered as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrUserName as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.StrUserName), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrTerminalName as EntityField
			Get
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property
		Public Shared ReadOnly Property StrVer as EntityField
			Get
				' Each read calls the factory again, since no field is cached. A new column needs
				' both an index member and a getter written in this same form.
				Return CType(EntityFieldFactory.Create(CustomerReturnFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class

End Namespace
