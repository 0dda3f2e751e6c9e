' Describes how the Employee entity links to other entities, as relation objects the ORM support
' library can use for joins and related fetches. Each read-only property builds a new
' EntityRelation on every access. It pairs a primary-key field with the matching foreign-key field
' and attaches inheritance info for both ends. Employee is the primary-key side of ten one-to-many
' relations and the foreign-key side of eight many-to-one relations. GetAllRelations gathers all
' eighteen through overridable members, and the class keeps no state, so every instance gives the
' same results.
Imports System

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Employee. </summary>
	Public Class EmployeeRelations
		''' <summary>
		''' Sets nothing; with no fields, instances are interchangeable.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Returns a new list on each call, filled by reading each relation property once: the ten
		''' one-to-many relations first, then the eight many-to-one. Each property creates a fresh
		''' object, so changing an item here does not affect later calls or other callers. A
		''' relation property added below appears in this list only if it is also added here.
		''' </summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)()
			' The calls go through Me and the properties are Overridable, so an override in a
			' derived class replaces its entry in this list too.
			toReturn.Add(Me.CustomerAssetSaleEntityUsingStrSalesEmployeeId)
			toReturn.Add(Me.CustomerQuotationEntityUsingStrSalesEmployeeId)
			toReturn.Add(Me.CustomerSaleEntityUsingStrSalesEmployeeId)
			toReturn.Add(Me.CustomerServiceSaleEntityUsingStrSalesEmployeeId)
			toReturn.Add(Me.EmployeeAdditionEntityUsingStrEmployeeId)
			toReturn.Add(Me.EmployeeBenefitsCalculationEntityUsingStrEmployeeId)
			toReturn.Add(Me.EmployeeDeductionEntityUsingStrEmployeeId)
			toReturn.Add(Me.EmployeePaymentVoucherEntityUsingStrEmployeeId)
			toReturn.Add(Me.EmployeeReceiptVoucherEntityUsingStrEmployeeId)
			toReturn.Add(Me.EmployeeSalaryDetailEntityUsingStrEmployeeId)
			' Five many-to-one entries point at Account through different Employee columns, and
			' each carries its own name, such as AccountLeaveAllowance or AccountLoan, so they
			' stay distinct.
			toReturn.Add(Me.AccountEntityUsingStrLeaveAllowanceAccountId)
			toReturn.Add(Me.AccountEntityUsingStrLoanAccountId)
			toReturn.Add(Me.AccountEntityUsingStrSalaryAccountId)
			toReturn.Add(Me.AccountEntityUsingStrSocialSecurityAccountId)
			toReturn.Add(Me.AccountEntityUsingStrIndemnityAllowanceAccountId)
			toReturn.Add(Me.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId)
			toReturn.Add(Me.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId)
			toReturn.Add(Me.EmployeeNationalityEntityUsingStrEmployeeNationalityId)

			return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>
		''' Links one Employee to many CustomerAssetSale rows by StrSalesEmployeeId; for example, an
		''' employee whose StrEmployeeId is E1 matches every asset sale whose sales employee id is
		''' E1.
		''' </summary>
		Public Overridable ReadOnly Property CustomerAssetSaleEntityUsingStrSalesEmployeeId() As IEntityRelation
			Get
				' The string names the relation as seen from Employee. The flag is True here and
				' in every one-to-many property, and False in every many-to-one property, matching
				' whether Employee is the primary-key side of the field pair.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "CustomerAssetSale", True)
				' The primary-key field comes first and the foreign-key field second, so
				' Employee's own key leads here.
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, CustomerAssetSaleFields.StrSalesEmployeeId)
				' Inheritance info is looked up by entity name on a shared singleton. Its flag is
				' True for EmployeeEntity in every property and False for the other entity,
				' whichever side holds the key.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)
				' The lookup is by string, so this name must match the related entity's registered
				' name exactly.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>
		''' Same shape as the asset-sale relation, joining Employee.StrEmployeeId to
		''' CustomerQuotation.StrSalesEmployeeId.
		''' </summary>
		Public Overridable ReadOnly Property CustomerQuotationEntityUsingStrSalesEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "CustomerQuotation", True)
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, CustomerQuotationFields.StrSalesEmployeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerQuotationEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>
		''' CustomerSale rows reference the employee through StrSalesEmployeeId, not through a
		''' column named StrEmployeeId.
		''' </summary>
		Public Overridable ReadOnly Property CustomerSaleEntityUsingStrSalesEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "CustomerSale", True)
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, CustomerSaleFields.StrSalesEmployeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>
		''' The four customer-side relations all use the sales employee column as their foreign key.
		''' </summary>
		Public Overridable ReadOnly Property CustomerServiceSaleEntityUsingStrSalesEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "CustomerServiceSale", True)
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, CustomerServiceSaleFields.StrSalesEmployeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerServiceSaleEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>
		''' From here through EmployeeSalaryDetail, each child table's foreign key is named
		''' StrEmployeeId, the same name as Employee's own key field.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeAdditionEntityUsingStrEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "EmployeeAddition", True)
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, EmployeeAdditionFields.StrEmployeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeAdditionEntity", False)

				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property EmployeeBenefitsCalculationEntityUsingStrEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "EmployeeBenefitsCalculation", True)
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, EmployeeBenefitsCalculationFields.StrEmployeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeBenefitsCalculationEntity", False)

				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property EmployeeDeductionEntityUsingStrEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "EmployeeDeduction", True)
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, EmployeeDeductionFields.StrEmployeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDeductionEntity", False)

				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property EmployeePaymentVoucherEntityUsingStrEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "EmployeePaymentVoucher", True)
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, EmployeePaymentVoucherFields.StrEmployeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", False)

				Return relation
			End Get
		End Property

		Public Overridable ReadOnly Property EmployeeReceiptVoucherEntityUsingStrEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "EmployeeReceiptVoucher", True)
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, EmployeeReceiptVoucherFields.StrEmployeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>
		''' Last of the one-to-many relations; everything after this one has Employee on the
		''' foreign-key side.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeSalaryDetailEntityUsingStrEmployeeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "EmployeeSalaryDetail", True)
				relation.AddEntityFieldPair(EmployeeFields.StrEmployeeId, EmployeeSalaryDetailFields.StrEmployeeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeSalaryDetailEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>
		''' Many employees may point at one account: Employee holds StrLeaveAllowanceAccountId, and
		''' Account's StrAccountId is the primary-key side.
		''' </summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrLeaveAllowanceAccountId() As IEntityRelation
			Get
				' False records that Employee, the start entity, is on the foreign-key side. The
				' name AccountLeaveAllowance separates this relation from the other four to
				' Account.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "AccountLeaveAllowance", False)
				' Account's key comes first as the primary-key side and Employee's column second;
				' an employee whose leave allowance account id is A7 joins to the account whose
				' StrAccountId is A7.
				relation.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeFields.StrLeaveAllowanceAccountId)
				' The inheritance flags keep the rule above, False for Account and True for
				' EmployeeEntity, even though Employee is now the foreign-key side.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>
		''' Same as the leave-allowance relation, but joined through StrLoanAccountId under the name
		''' AccountLoan.
		''' </summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrLoanAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "AccountLoan", False)
				relation.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeFields.StrLoanAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>
		''' Joined through StrSalaryAccountId; the name AccountSalary keeps it apart from the other
		''' Account relations.
		''' </summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrSalaryAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "AccountSalary", False)
				relation.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeFields.StrSalaryAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>
		''' Joined through StrSocialSecurityAccountId under the name AccountSocialSecurity.
		''' </summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrSocialSecurityAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "AccountSocialSecurity", False)
				relation.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeFields.StrSocialSecurityAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>
		''' Joined through StrIndemnityAllowanceAccountId; this is the fifth and last relation to
		''' Account.
		''' </summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrIndemnityAllowanceAccountId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "AccountIndemnityAllowance", False)
				relation.AddEntityFieldPair(AccountFields.StrAccountId, EmployeeFields.StrIndemnityAllowanceAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>
		''' Employee's StrEmployeeDepartmentId references
		''' EmployeeDepartment.StrEmployeeDepartmentId, so many employees can share one department.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeDepartmentEntityUsingStrEmployeeDepartmentId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "EmployeeDepartment", False)
				relation.AddEntityFieldPair(EmployeeDepartmentFields.StrEmployeeDepartmentId, EmployeeFields.StrEmployeeDepartmentId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeDepartmentEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>
		''' Employee's StrEmployeeJobTitleId references the job title's key, following the same
		''' many-to-one pattern.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeJobTitleEntityUsingStrEmployeeJobTitleId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "EmployeeJobTitle", False)
				relation.AddEntityFieldPair(EmployeeJobTitleFields.StrEmployeeJobTitleId, EmployeeFields.StrEmployeeJobTitleId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeJobTitleEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>
		''' Employee's StrEmployeeNationalityId references the nationality's key; this is the last
		''' entry GetAllRelations collects.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeNationalityEntityUsingStrEmployeeNationalityId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "EmployeeNationality", False)
				relation.AddEntityFieldPair(EmployeeNationalityFields.StrEmployeeNationalityId, EmployeeFields.StrEmployeeNationalityId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeNationalityEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeEntity", True)

				Return relation
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for any name, including an empty or unknown one, so callers must handle
		''' Nothing; no subtype relation is defined for Employee here.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>
		''' Likewise returns Nothing on every call, so no supertype relation is defined for
		''' Employee.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

	End Class

End Namespace
