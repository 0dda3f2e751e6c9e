Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: PaymentType. </summary>
	Public Class PaymentTypeRelations
		''' <summary>Returns all IEntityRelation objects, relating the entity to other entities in the system.</summary>
		''' <returns>List of IEntityRelations</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' There are twelve one-to-many relations, one per entity whose rows hold a payment
			' type id. Two use a differently named foreign key:
			' PospaymentDetail.IntPaymentMethodId and Withdrawal.IntWithdrawalTypeId. A search for
			' IntPaymentTypeId alone misses them.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.BankDepositDetailEntityUsingIntPaymentTypeId)
			toReturn.Add(Me.CustomerPaymentVoucherEntityUsingIntPaymentTypeId)
			toReturn.Add(Me.CustomerReceiptVoucherEntityUsingIntPaymentTypeId)
			toReturn.Add(Me.EmployeePaymentVoucherEntityUsingIntPaymentTypeId)
			toReturn.Add(Me.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId)
			toReturn.Add(Me.EmployeeSalaryDetailEntityUsingIntPaymentTypeId)
			toReturn.Add(Me.MiscellaneousPaymentEntityUsingIntPaymentTypeId)
			toReturn.Add(Me.MiscellaneousRevenueEntityUsingIntPaymentTypeId)
			toReturn.Add(Me.PospaymentDetailEntityUsingIntPaymentMethodId)
			toReturn.Add(Me.VendorPaymentVoucherEntityUsingIntPaymentTypeId)
			toReturn.Add(Me.VendorReceiptVoucherEntityUsingIntPaymentTypeId)
			toReturn.Add(Me.WithdrawalEntityUsingIntWithdrawalTypeId)
			Return toReturn
		End Function

#Region "Class Property Declarations"


		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and BankDepositDetailEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - BankDepositDetail.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property BankDepositDetailEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				' The flag is True in every relation of this class, since PaymentType is always
				' the primary-key side here.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "BankDepositDetail", True)
				' IntPaymentTypeId is the one key behind all twelve links. Changing its name or
				' type touches every relation in this class, plus the reverse relations such as
				' MiscellaneousRevenueRelations.PaymentTypeEntityUsingIntPaymentTypeId.
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, BankDepositDetailFields.IntPaymentTypeId)

				' PaymentTypeEntity, the start entity, gets True and the related entity gets
				' False, the same pattern as the other relation classes.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositDetailEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and CustomerPaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - CustomerPaymentVoucher.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property CustomerPaymentVoucherEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "CustomerPaymentVoucher", True)
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, CustomerPaymentVoucherFields.IntPaymentTypeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerPaymentVoucherEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and CustomerReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - CustomerReceiptVoucher.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property CustomerReceiptVoucherEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "CustomerReceiptVoucher", True)
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, CustomerReceiptVoucherFields.IntPaymentTypeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReceiptVoucherEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and EmployeePaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - EmployeePaymentVoucher.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property EmployeePaymentVoucherEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "EmployeePaymentVoucher", True)
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, EmployeePaymentVoucherFields.IntPaymentTypeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and EmployeeReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - EmployeeReceiptVoucher.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property EmployeeReceiptVoucherEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "EmployeeReceiptVoucher", True)
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, EmployeeReceiptVoucherFields.IntPaymentTypeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and EmployeeSalaryDetailEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - EmployeeSalaryDetail.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property EmployeeSalaryDetailEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "EmployeeSalaryDetail", True)
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, EmployeeSalaryDetailFields.IntPaymentTypeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and MiscellaneousPaymentEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - MiscellaneousPayment.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property MiscellaneousPaymentEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "MiscellaneousPayment", True)
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, MiscellaneousPaymentFields.IntPaymentTypeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and MiscellaneousRevenueEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - MiscellaneousRevenue.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property MiscellaneousRevenueEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				' This mirrors
				' MiscellaneousRevenueRelations.PaymentTypeEntityUsingIntPaymentTypeId. There
				' MiscellaneousRevenueEntity is the start entity and gets True; here it gets
				' False.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "MiscellaneousRevenue", True)
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, MiscellaneousRevenueFields.IntPaymentTypeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and PospaymentDetailEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - PospaymentDetail.IntPaymentMethodId</summary>
		Public Overridable ReadOnly Property PospaymentDetailEntityUsingIntPaymentMethodId() As IEntityRelation
			Get
				' The second argument names the field the relation is mapped onto, and it is
				' spelled PospaymentDetail.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "PospaymentDetail", True)
				' The payment type key joins to IntPaymentMethodId, because the detail row stores
				' the payment type under that name rather than IntPaymentTypeId.
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, PospaymentDetailFields.IntPaymentMethodId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PospaymentDetailEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and VendorPaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - VendorPaymentVoucher.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property VendorPaymentVoucherEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "VendorPaymentVoucher", True)
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, VendorPaymentVoucherFields.IntPaymentTypeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorPaymentVoucherEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and VendorReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - VendorReceiptVoucher.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property VendorReceiptVoucherEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "VendorReceiptVoucher", True)
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, VendorReceiptVoucherFields.IntPaymentTypeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorReceiptVoucherEntity", False)

				Return toReturn
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between PaymentTypeEntity and WithdrawalEntity over the 1:n relation they have, using the relation between the fields: PaymentType.IntPaymentTypeId - Withdrawal.IntWithdrawalTypeId</summary>
		Public Overridable ReadOnly Property WithdrawalEntityUsingIntWithdrawalTypeId() As IEntityRelation
			Get
				' Withdrawal also relates to Payee through StrPayeeId; this relation joins over
				' IntWithdrawalTypeId instead.
				Dim toReturn As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Withdrawal", True)
				' For example, a PaymentType row with IntPaymentTypeId 3 matches every Withdrawal
				' row whose IntWithdrawalTypeId is 3.
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, WithdrawalFields.IntWithdrawalTypeId)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", True)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WithdrawalEntity", False)

				Return toReturn
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Returns Nothing for any argument, so code that walks subtypes must stop when it gets
			' Nothing.
			Return Nothing
		End Function

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

		#Region "Included Code"

		#End Region

	End Class
End Namespace
