Option Strict On
Option Explicit On
Imports System.Data.SqlTypes
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' These are Shared quotation field accessors with no state. Each read calls EntityFieldFactory
	''' with the CustomerQuotationFieldIndex member of the same name, and that member alone picks
	''' the column.
	''' </summary>
	Public Class CustomerQuotationFields
	
		''' <summary>Creates a new CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField 
			Get
				' CType raises InvalidCastException for a non-EntityField result and passes
				' Nothing through. No default descriptor is supplied.
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrCustomerQuotationId field instance</summary>
		Public Shared ReadOnly Property StrCustomerQuotationId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrCustomerQuotationId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new BlnCreditInvoice field instance</summary>
		Public Shared ReadOnly Property BlnCreditInvoice() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.BlnCreditInvoice), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.DtmDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrDelivery field instance</summary>
		Public Shared ReadOnly Property StrDelivery() As EntityField 
			Get
				' The delivery note fields call this kind of column StrDeliverTo. Shared code
				' cannot reach both through one property name.
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrDelivery), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrReference field instance</summary>
		Public Shared ReadOnly Property StrReference() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrReference), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrCustomerId field instance</summary>
		Public Shared ReadOnly Property StrCustomerId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrCustomerId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrOriginalDocument field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocument() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrOriginalDocument), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrOriginalDocumentType field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrOriginalDocumentType), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrWarehouseId field instance</summary>
		Public Shared ReadOnly Property StrWarehouseId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrWarehouseId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new BlnPrinted field instance</summary>
		Public Shared ReadOnly Property BlnPrinted() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.BlnPrinted), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrRemarks field instance</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrRemarks), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DecTransactionDiscount field instance</summary>
		Public Shared ReadOnly Property DecTransactionDiscount() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.DecTransactionDiscount), EntityField)
			End Get
		End Property

		''' <summary>Creates a new IntMaxLineNoDetail field instance</summary>
		Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField 
			Get
				' This is only a reference to the stored column. It does not look at the
				' quotation's detail lines or compute a maximum from them.
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.IntMaxLineNoDetail), EntityField)
			End Get
		End Property

		''' <summary>Creates a new BlnPosted field instance</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField 
			Get
				' BlnPosted and DtmPostedDate are separate columns, and this class links them in
				' no way.
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.BlnPosted), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DtmPostedDate field instance</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrSalesEmployeeId field instance</summary>
		Public Shared ReadOnly Property StrSalesEmployeeId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrSalesEmployeeId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new BlnVoid field instance</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField 
			Get
				' A query built with these descriptors keeps void quotations unless the caller
				' adds a condition on this field.
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.BlnVoid), EntityField)
			End Get
		End Property


		''' <summary>Creates a new SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerQuotationFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class
End Namespace
