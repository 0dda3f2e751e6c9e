Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: ReceiptVoucherDetail. 
	''' </summary>
	Public Class ReceiptVoucherDetailRelations
		''' <summary>CTor</summary>
		Public Sub New()

		End Sub

		''' <summary>Creates all relations for this entity and adds them to the container object it's going to return.</summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' A new list and new relation objects are built on every call, so a caller can change
			' what it gets without affecting later calls.
			Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			toReturn.Add(AccountEntityUsingStrAccountId)
			toReturn.Add(ReceiptVoucherEntityUsingStrReceiptVoucherId)

			Return toReturn
		End Function

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: Account.</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				' False marks the voucher line as the foreign-key side, with Account holding the
				' primary key. "Account" is the name the related entity is exposed under here.
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False)
				' The account key comes first as the primary-key field and the line's account
				' column second; swapping them reverses the join.
				relation.AddEntityFieldPair(HelperClasses.AccountFields.StrAccountId, HelperClasses.ReceiptVoucherDetailFields.StrAccountId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AccountEntity", False)
				' True is passed only for the entity this class belongs to.
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("ReceiptVoucherDetailEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>Gets the relation object which represents a many-to-one relation to the entity: ReceiptVoucher.</summary>
		Public Overridable ReadOnly Property ReceiptVoucherEntityUsingStrReceiptVoucherId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
				Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "ReceiptVoucher", False)
				' The voucher's key is the primary-key field and the line's voucher column is the
				' foreign key.
				relation.AddEntityFieldPair(HelperClasses.ReceiptVoucherFields.StrReceiptVoucherId, HelperClasses.ReceiptVoucherDetailFields.StrReceiptVoucherId)
				relation.InheritanceInfoPkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("ReceiptVoucherEntity", False)
				relation.InheritanceInfoFkSideEntity = HelperClasses.InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("ReceiptVoucherDetailEntity", True)
				Return relation
			End Get
		End Property
		
		''' <summary> Generic function which returns a relation from the passed-in type to the passed-in subtypeEntityName, it it exists. 
		''' If the passed-in type has no subtypes related to it, or the type itself is the subtype, null is returned.</summary>
		''' <param name="subTypeEntityName">Subtype name of the entity to get the subtype relation for. </param>
		''' <remarks>Is empty if the targeted entity has no subtypes. </remarks>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' Always Nothing, because this entity has no subtypes; the argument is not used.
			Return Nothing
		End Function

		''' <summary> Generic function which returns the supertype RelationInfo for this entity.</summary>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Return Nothing
		End Function
	
	End Class
End Namespace
