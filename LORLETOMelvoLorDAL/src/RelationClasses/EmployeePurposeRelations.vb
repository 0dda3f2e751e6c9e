Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: EmployeePurpose. </summary>
	Public Class EmployeePurposeRelations

		''' <summary>CTor</summary>
		Public Sub New ()
		End Sub

		''' <summary>Gets all relations of the EmployeePurposeEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' A new list and new relation objects are built on every call, so a caller can change
			' the result without affecting other callers.
			Dim toReturn As New List(Of IEntityRelation)()
			' Holds the two 1:n voucher relations, then the m:1 account relation. Any code that
			' reads entries by position depends on this order.
			toReturn.Add(Me.EmployeePaymentVoucherEntityUsingStrEmployeePurposeId)
			toReturn.Add(Me.EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId)
			toReturn.Add(Me.AccountEntityUsingStrAccountId)
			Return toReturn
		End Function


		''' <summary>Returns a new IEntityRelation object, between EmployeePurposeEntity and EmployeePaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: EmployeePurpose.StrEmployeePurposeId - EmployeePaymentVoucher.StrEmployeePurposeId</summary>
		Public Overridable ReadOnly Property EmployeePaymentVoucherEntityUsingStrEmployeePurposeId() As IEntityRelation
			Get
				' True marks EmployeePurpose, the start entity, as the primary key side of this
				' 1:n relation. The string names the field the relation is mapped to on the start
				' entity.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "EmployeePaymentVoucher", True)

				' The primary key side field comes first and the foreign key side field second.
				' Swapping them would reverse the join.
				relation.AddEntityFieldPair(EmployeePurposeFields.StrEmployeePurposeId, EmployeePaymentVoucherFields.StrEmployeePurposeId)
				' The flag is True only for EmployeePurposeEntity, the entity this class belongs
				' to, whichever side of the relation it is on.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePurposeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePaymentVoucherEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeePurposeEntity and EmployeeReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: EmployeePurpose.StrEmployeePurposeId - EmployeeReceiptVoucher.StrEmployeePurposeId</summary>
		Public Overridable ReadOnly Property EmployeeReceiptVoucherEntityUsingStrEmployeePurposeId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "EmployeeReceiptVoucher", True)

				relation.AddEntityFieldPair(EmployeePurposeFields.StrEmployeePurposeId, EmployeeReceiptVoucherFields.StrEmployeePurposeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePurposeEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", False)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between EmployeePurposeEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: EmployeePurpose.StrAccountId - Account.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' False because EmployeePurpose is the foreign key side here, since many purposes
				' can point at one account.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Account", False)

				' Account's key still comes first, because pairs are always primary key then
				' foreign key, regardless of which entity starts the relation.
				relation.AddEntityFieldPair(AccountFields.StrAccountId, EmployeePurposeFields.StrAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeePurposeEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Gets the relation between the actual entity and the super type of its inheritance chain.</summary>
		''' <returns>Null as relation between a not-in-a-hierarchy-entity and its hierarchy super type object.</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' EmployeePurpose is not in an inheritance hierarchy, so callers must handle Nothing.
			Return Nothing
		End Function

		''' <summary>Gets the relation between the actual entity and the underlying subtype for the inheritance chain.</summary>
		''' <param name="subTypeEntityName">Name of the sub type entity.</param>
		''' <returns>Null as relation between a not-in-a-hierarchy-entity and its underlying hierarchy subtype objects.</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' The sub type name is ignored and Nothing is always returned.
			Return Nothing
		End Function

	End Class
End Namespace
