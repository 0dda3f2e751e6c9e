Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: AccountCheque. </summary>
	Public Class AccountChequeRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the AccountChequeEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Six 1:n relations where the cheque is the PK side are added first, then the m:1
			' relation to its bank account.
			Dim toReturn As New List(Of IEntityRelation)()	
			toReturn.Add(Me.CustomerPaymentVoucherEntityUsingStrChequeId)
			toReturn.Add(Me.EmployeePaymentVoucherEntityUsingStrChequeId)
			toReturn.Add(Me.EmployeeSalaryDetailEntityUsingStrChequeId)
			toReturn.Add(Me.MiscellaneousPaymentEntityUsingStrChequeId)
			toReturn.Add(Me.VendorPaymentVoucherEntityUsingStrChequeId)
			toReturn.Add(Me.WithdrawalEntityUsingStrChequeId)
			toReturn.Add(Me.BankAccountEntityUsingStrBankAccountId)
	
			Return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between AccountChequeEntity and CustomerPaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: AccountCheque.StrChequeId - CustomerPaymentVoucher.StrChequeId</summary>
		Public Overridable ReadOnly Property CustomerPaymentVoucherEntityUsingStrChequeId() As IEntityRelation
			Get
				' The final True marks AccountCheque as the PK side. "CustomerPaymentVoucher"
				' names the member on AccountCheque that holds the related vouchers.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerPaymentVoucher", True)
				' The PK field comes first and the FK field second. Many vouchers may carry the
				' same StrChequeId.
				relation.AddEntityFieldPair(AccountChequeFields.StrChequeId, CustomerPaymentVoucherFields.StrChequeId)
				' In every relation here, AccountChequeEntity is passed True and the other entity
				' False, whichever side it is on.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerPaymentVoucherEntity", False)
				' A new relation is built on every get, so changes one caller makes to it don't
				' reach other callers.
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between AccountChequeEntity and EmployeePaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: AccountCheque.StrChequeId - EmployeePaymentVoucher.StrChequeId</summary>
		Public Overridable ReadOnly Property EmployeePaymentVoucherEntityUsingStrChequeId() As IEntityRelation
			Get
				' Same shape as the customer voucher relation. Only the FK entity and its
				' StrChequeId field differ.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeePaymentVoucher", True)
				relation.AddEntityFieldPair(AccountChequeFields.StrChequeId, EmployeePaymentVoucherFields.StrChequeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between AccountChequeEntity and EmployeeSalaryDetailEntity over the 1:n relation they have, using the relation between the fields: AccountCheque.StrChequeId - EmployeeSalaryDetail.StrChequeId</summary>
		Public Overridable ReadOnly Property EmployeeSalaryDetailEntityUsingStrChequeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeSalaryDetail", True)
				relation.AddEntityFieldPair(AccountChequeFields.StrChequeId, EmployeeSalaryDetailFields.StrChequeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between AccountChequeEntity and MiscellaneousPaymentEntity over the 1:n relation they have, using the relation between the fields: AccountCheque.StrChequeId - MiscellaneousPayment.StrChequeId</summary>
		Public Overridable ReadOnly Property MiscellaneousPaymentEntityUsingStrChequeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "MiscellaneousPayment", True)
				relation.AddEntityFieldPair(AccountChequeFields.StrChequeId, MiscellaneousPaymentFields.StrChequeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between AccountChequeEntity and VendorPaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: AccountCheque.StrChequeId - VendorPaymentVoucher.StrChequeId</summary>
		Public Overridable ReadOnly Property VendorPaymentVoucherEntityUsingStrChequeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "VendorPaymentVoucher", True)
				relation.AddEntityFieldPair(AccountChequeFields.StrChequeId, VendorPaymentVoucherFields.StrChequeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorPaymentVoucherEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between AccountChequeEntity and WithdrawalEntity over the 1:n relation they have, using the relation between the fields: AccountCheque.StrChequeId - Withdrawal.StrChequeId</summary>
		Public Overridable ReadOnly Property WithdrawalEntityUsingStrChequeId() As IEntityRelation
			Get
				' Withdrawals link to cheques by StrChequeId, the same as the payment documents
				' above.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Withdrawal", True)
				relation.AddEntityFieldPair(AccountChequeFields.StrChequeId, WithdrawalFields.StrChequeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WithdrawalEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between AccountChequeEntity and BankAccountEntity over the m:1 relation they have, using the relation between the fields: BankAccount.StrBankAccountId - AccountCheque.StrBankAccountId</summary>
		Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' False here because AccountCheque is the FK side, and BankAccount holds the
				' primary key.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "BankAccount", False)
				' BankAccount's key is listed first because the PK side always comes first in the
				' pair.
				relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, AccountChequeFields.StrBankAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", False)
				' AccountChequeEntity is still passed True, even though it is the FK side in this
				' relation.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", True)
				return relation
			End Get
		End Property

#End Region

		#Region "TypedList related relation code"

		''' <summary>Returns a new IEntityRelation object based on the specified subTypeEntityName, which should be a subtype of the current type, for use in prefetch path.</summary>
		''' <param name="subTypeEntityName">Name of the sub type entity name which should be targeted.</param>
		''' <returns>Valid IEntityRelation instance if subTypeEntityName is a subtype of the current type, Nothing otherwise</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always returns Nothing: no subtype relation is defined for AccountCheque, whatever
			' name is passed.
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object based on the specified superTypeEntityName, which should be a supertype of the current type, for use in prefetch path.</summary>
		''' <returns>Valid IEntityRelation instance if superTypeEntityName is a supertype of the current type, Nothing otherwise</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always returns Nothing: no supertype relation is defined for AccountCheque.
			Return Nothing
		End Function
		
		
		#End Region

	End Class
	
End Namespace
