Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Namespace HelperClasses
	''' <summary>Field Factory for the RequestForProposal entity.</summary>
	Public Class RequestForProposalFields
		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: CNT_ID</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' The index comes from RequestForProposalFieldIndex.
				' RequestForProposalDetailFields has a CntId of its own, so pick the class that
				' matches the entity meant.
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.CntId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_RFPID</summary>
		Public Shared ReadOnly Property StrRfpid() As EntityField
			Get
				' The mapped column is STR_RFPID, and RequestForProposalDetailFields exposes a
				' field mapped to the same column name. A predicate relating a request to its
				' lines needs one side from each class.
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.StrRfpid)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DTM_DATE</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.DtmDate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_VENDOR_ID</summary>
		Public Shared ReadOnly Property StrVendorId() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.StrVendorId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_REMARKS</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.StrRemarks)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: INT_MAX_LINE_NO_DETAIL</summary>
		Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField
			Get
				' This column lives on the request entity only. Per-line numbers come from
				' RequestForProposalDetailFields.IntLineNo, and nothing here keeps the two
				' consistent.
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.IntMaxLineNoDetail)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: BLN_APPROVED</summary>
		Public Shared ReadOnly Property BlnApproved() As EntityField
			Get
				' BlnApproved, DtmApprovalDate and StrApprovedBy are independent columns.
				' Filtering on one does not imply anything about the other two.
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.BlnApproved)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DTM_APPROVAL_DATE</summary>
		Public Shared ReadOnly Property DtmApprovalDate() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.DtmApprovalDate)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_APPROVED_BY</summary>
		Public Shared ReadOnly Property StrApprovedBy() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.StrApprovedBy)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: sint_rec_ver</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' This is the first of the five lower-case audit columns, which are also found in
				' the voucher and service purchase classes. Here they are bound to
				' RequestForProposalFieldIndex.
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.SintRecVer)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: dtm_date_entered</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.DtmDateEntered)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: str_user_name</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.StrUserName)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: str_terminal_name</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.StrTerminalName)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: str_ver</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalFieldIndex.StrVer)
			End Get
		End Property 

	End Class

	''' <summary>Field Factory for the RequestForProposalDetail entity.</summary>
	Public Class RequestForProposalDetailFields
		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: CNT_ID</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' The index comes from RequestForProposalDetailFieldIndex. Using
				' RequestForProposalFieldIndex here would give a column of the request entity
				' instead of the line.
				Return EntityFieldFactory.Create(RequestForProposalDetailFieldIndex.CntId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_RFPID</summary>
		Public Shared ReadOnly Property StrRfpid() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalDetailFieldIndex.StrRfpid)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: INT_LINE_NO</summary>
		Public Shared ReadOnly Property IntLineNo() As EntityField
			Get
				' IntLineNo and IntSort are separate columns, so sorting lines by one says nothing
				' about the order of the other.
				Return EntityFieldFactory.Create(RequestForProposalDetailFieldIndex.IntLineNo)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: INT_SORT</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalDetailFieldIndex.IntSort)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_SERIAL</summary>
		Public Shared ReadOnly Property StrSerial() As EntityField
			Get
				' StrSerial and StrProductId are distinct columns on the line entity. A filter on
				' one does not narrow the other.
				Return EntityFieldFactory.Create(RequestForProposalDetailFieldIndex.StrSerial)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_PRODUCT_ID</summary>
		Public Shared ReadOnly Property StrProductId() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalDetailFieldIndex.StrProductId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_UNIT_ABBREVIATION</summary>
		Public Shared ReadOnly Property StrUnitAbbreviation() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalDetailFieldIndex.StrUnitAbbreviation)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: DEC_QTY</summary>
		Public Shared ReadOnly Property DecQty() As EntityField
			Get
				Return EntityFieldFactory.Create(RequestForProposalDetailFieldIndex.DecQty)
			End Get
		End Property 

	End Class

End Namespace
