Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	''' <summary>
	''' Implements the relations factory for the entity: CashAccount. 
	''' </summary>
	Public Class CashAccountRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns a collection with all the relations of this entity.
		''' The returned collection is especially usefull in the DataAccessAdapter when a persistence action is specified
		''' on a related entity of the entity CashAccount.</summary>
		''' <remarks>These relations are all 1:n relations, because this entity is on the n-side or is a subtype of the relation</remarks>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Each call builds a new list, and every property below also builds a new relation
			' object on each read. A caller may change the returned list or its relations without
			' affecting later calls.
			Dim toReturn As New List(Of IEntityRelation)()
			' The entries from here to the Withdrawal one all put CashAccountEntity on the primary
			' key side, joined on StrCashAccountId in both tables. This list is the only place in
			' the class that gathers them, so a relation left out here will not be in the
			' collection.
			toReturn.Add(Me.BankDepositCashEntityUsingStrCashAccountId)
			toReturn.Add(Me.CustomerAssetSaleEntityUsingStrCashAccountId)
			toReturn.Add(Me.CustomerPaymentVoucherEntityUsingStrCashAccountId)
			toReturn.Add(Me.CustomerReceiptVoucherEntityUsingStrCashAccountId)
			toReturn.Add(Me.CustomerSaleEntityUsingStrCashAccountId)
			toReturn.Add(Me.CustomerServiceSaleEntityUsingStrCashAccountId)
			toReturn.Add(Me.EmployeePaymentVoucherEntityUsingStrCashAccountId)
			toReturn.Add(Me.EmployeeReceiptVoucherEntityUsingStrCashAccountId)
			toReturn.Add(Me.EmployeeSalaryDetailEntityUsingStrCashAccountId)
			toReturn.Add(Me.MiscellaneousPaymentEntityUsingStrCashAccountId)
			toReturn.Add(Me.MiscellaneousRevenueEntityUsingStrCashAccountId)
			toReturn.Add(Me.VendorPaymentVoucherEntityUsingStrCashAccountId)
			toReturn.Add(Me.VendorReceiptVoucherEntityUsingStrCashAccountId)
			toReturn.Add(Me.WithdrawalEntityUsingStrCashAccountId)
			' Unlike the entries above, this relation is many-to-one. CashAccountEntity holds the
			' foreign key StrAccountId, and many cash accounts can point at one AccountEntity.
			toReturn.Add(Me.AccountEntityUsingStrAccountId)

			return toReturn
		End Function
#Region "Class Property Declarations"
		''' <summary>Returns the relation object between CashAccountEntity and BankDepositCashEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - BankDepositCashEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property BankDepositCashEntityUsingStrCashAccountId() As IEntityRelation
			Get
				' True marks CashAccountEntity, the start entity, as the primary key side and has
				' to agree with OneToMany. "BankDepositCash" is the name of the member on
				' CashAccountEntity that this relation maps to.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "BankDepositCash", True)
				' The primary key side field always comes first and the foreign key side field
				' second. Swapping the pair would reverse the join.
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, BankDepositCashFields.StrCashAccountId)

				' In these two lookups the True flag always goes with CashAccountEntity and False
				' with the other entity, whichever side each is on. The Account relation below
				' shows the same rule.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositCashEntity", False)
				' A new instance on every read, so two reads give equal content but never the same
				' object.
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and CustomerAssetSaleEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - CustomerAssetSaleEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property CustomerAssetSaleEntityUsingStrCashAccountId() As IEntityRelation
			Get
				' From here to the Withdrawal relation, each property follows the BankDepositCash
				' pattern. Only the mapped name, the fields class and the entity name in the
				' second lookup change, and all three must name the same entity.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerAssetSale", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, CustomerAssetSaleFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and CustomerPaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - CustomerPaymentVoucherEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property CustomerPaymentVoucherEntityUsingStrCashAccountId() As IEntityRelation
			Get
				' "CustomerPaymentVoucher" must stay in step with the member name on
				' CashAccountEntity, or the relation maps to nothing.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerPaymentVoucher", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, CustomerPaymentVoucherFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerPaymentVoucherEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and CustomerReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - CustomerReceiptVoucherEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property CustomerReceiptVoucherEntityUsingStrCashAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerReceiptVoucher", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, CustomerReceiptVoucherFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReceiptVoucherEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and CustomerSaleEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - CustomerSaleEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property CustomerSaleEntityUsingStrCashAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerSale", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, CustomerSaleFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and CustomerServiceSaleEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - CustomerServiceSaleEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property CustomerServiceSaleEntityUsingStrCashAccountId() As IEntityRelation
			Get
				' The service sale side uses its own StrCashAccountId column. Renaming that column
				' means changing the field pair here.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerServiceSale", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, CustomerServiceSaleFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerServiceSaleEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and EmployeePaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - EmployeePaymentVoucherEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property EmployeePaymentVoucherEntityUsingStrCashAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeePaymentVoucher", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, EmployeePaymentVoucherFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and EmployeeReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - EmployeeReceiptVoucherEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property EmployeeReceiptVoucherEntityUsingStrCashAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeReceiptVoucher", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, EmployeeReceiptVoucherFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and EmployeeSalaryDetailEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - EmployeeSalaryDetailEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property EmployeeSalaryDetailEntityUsingStrCashAccountId() As IEntityRelation
			Get
				' The foreign key sits on the salary detail rows, so each detail row links to at
				' most one cash account.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "EmployeeSalaryDetail", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, EmployeeSalaryDetailFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and MiscellaneousPaymentEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - MiscellaneousPaymentEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property MiscellaneousPaymentEntityUsingStrCashAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "MiscellaneousPayment", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, MiscellaneousPaymentFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and MiscellaneousRevenueEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - MiscellaneousRevenueEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property MiscellaneousRevenueEntityUsingStrCashAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "MiscellaneousRevenue", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, MiscellaneousRevenueFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and VendorPaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - VendorPaymentVoucherEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property VendorPaymentVoucherEntityUsingStrCashAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "VendorPaymentVoucher", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, VendorPaymentVoucherFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorPaymentVoucherEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and VendorReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - VendorReceiptVoucherEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property VendorReceiptVoucherEntityUsingStrCashAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "VendorReceiptVoucher", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, VendorReceiptVoucherFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorReceiptVoucherEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and WithdrawalEntity over the 1:n relation they have, using the relation between the fields: CashAccountEntity.StrCashAccountId - WithdrawalEntity.StrCashAccountId</summary>
		Public Overridable ReadOnly Property WithdrawalEntityUsingStrCashAccountId() As IEntityRelation
			Get
				' Withdrawal is the last one-to-many relation. The relation after it reverses both
				' the direction and the flags.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Withdrawal", True)
				relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, WithdrawalFields.StrCashAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("WithdrawalEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Returns the relation object between CashAccountEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: CashAccountEntity.StrAccountId - AccountEntity.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' False marks CashAccountEntity, the start entity, as the foreign key side. With
				' ManyToOne, "Account" names a single related AccountEntity, not a collection.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False)
				' AccountFields leads because it is the primary key side, even though the relation
				' starts from CashAccountEntity.
				relation.AddEntityFieldPair(AccountFields.StrAccountId, CashAccountFields.StrAccountId)

				' Here AccountEntity gets False and CashAccountEntity True, the reverse of the
				' one-to-many lookups, because the flag follows CashAccountEntity rather than the
				' primary key side.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Gets the InheritanceRelation object to the SubType which exists in the inheritance structure of this Entity which will return true when the fields have values for that type. </summary>
		''' <param name="subTypeEntityName">Name of the sub type entity.</param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' The argument is ignored. Every name, including Nothing or an unknown one, yields
			' Nothing, so callers must check for Nothing before using the result.
			Return Nothing
		End Function

		''' <summary>Gets the inheritance relation object which will link this Entity to it's supertype which is part of the inheritance structure of this Entity, if present. </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, so this class supplies no supertype relation for CashAccountEntity.
			Return Nothing
		End Function

#End Region

    End Class
End Namespace
