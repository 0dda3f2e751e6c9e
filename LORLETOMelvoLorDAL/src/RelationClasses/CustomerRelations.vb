Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Customer. </summary>
	Public Class CustomerRelations
		''' <summary>CTor</summary>
		Public Sub New()

		End Sub

		''' <summary>Returns all IEntityRelation objects, for all relations the entity in this factory is involved in as a related entity.</summary>
		''' <returns>List with IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Builds a new list on every call, so a caller may add to or reorder it without
			' affecting later calls. A relation declared below but left out of this list can still
			' be used directly, but anything that enumerates all relations of Customer will not
			' see it.
			Dim toReturn As New List(Of IEntityRelation)
			' The first eleven entries are 1:n relations in which Customer is the primary-key
			' side, all keyed on StrCustomerId. The Account relation comes last because in it
			' Customer holds the foreign key.
			toReturn.Add(Me.CustomerAssetSaleEntityUsingStrCustomerId)
			toReturn.Add(Me.CustomerCreditMemoEntityUsingStrCustomerId)
			toReturn.Add(Me.CustomerDebitMemoEntityUsingStrCustomerId)
			toReturn.Add(Me.CustomerDeliveryNoteEntityUsingStrCustomerId)
			toReturn.Add(Me.CustomerPaymentVoucherEntityUsingStrCustomerId)
			toReturn.Add(Me.CustomerQuotationEntityUsingStrCustomerId)
			toReturn.Add(Me.CustomerReceiptVoucherEntityUsingStrCustomerId)
			toReturn.Add(Me.CustomerReturnEntityUsingStrCustomerId)
			toReturn.Add(Me.CustomerSaleEntityUsingStrCustomerId)
			toReturn.Add(Me.CustomerServiceSaleEntityUsingStrCustomerId)
			toReturn.Add(Me.PosEntityUsingStrCustomerId)
			' Customer.StrAccountId refers to Account.StrAccountId, so many customers may share
			' one ledger account.
			toReturn.Add(Me.AccountEntityUsingStrAccountId)
			return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between Customer and CustomerAssetSale over the 1:n relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerAssetSale.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerAssetSaleEntityUsingStrCustomerId() As IEntityRelation
			Get
				' Each getter builds a new EntityRelation, so a caller that changes the returned
				' object, for example by setting an alias, affects only its own copy. True marks
				' Customer, the starting entity, as the primary-key side of this 1:n relation.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerAssetSale", True)
				' The primary-key field goes first and the foreign-key field second. Both columns
				' are named StrCustomerId, so a swap still compiles and reads plausibly, but the
				' library takes the key side from the order, not from the names.
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerAssetSaleFields.StrCustomerId)
				' The Boolean given with each entity name is True for Customer, the entity this
				' factory belongs to, and False for the related entity. The Account relation below
				' keeps this rule even though Customer is on the foreign-key side there.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerAssetSaleEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Customer and CustomerCreditMemo over the 1:n relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerCreditMemo.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerCreditMemoEntityUsingStrCustomerId() As IEntityRelation
			Get
				' Same pattern as the asset-sale relation; only the related entity name and its
				' field class change. When adding another document type, change all four lines
				' together. Otherwise the field pair and the inheritance names can end up pointing
				' at different entities.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerCreditMemo", True)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerCreditMemoFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerCreditMemoEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Customer and CustomerDebitMemo over the 1:n relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerDebitMemo.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerDebitMemoEntityUsingStrCustomerId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerDebitMemo", True)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerDebitMemoFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDebitMemoEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Customer and CustomerDeliveryNote over the 1:n relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerDeliveryNote.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerDeliveryNoteEntityUsingStrCustomerId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerDeliveryNote", True)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerDeliveryNoteFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDeliveryNoteEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Customer and CustomerPaymentVoucher over the 1:n relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerPaymentVoucher.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerPaymentVoucherEntityUsingStrCustomerId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerPaymentVoucher", True)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerPaymentVoucherFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerPaymentVoucherEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Customer and CustomerQuotation over the 1:n relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerQuotation.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerQuotationEntityUsingStrCustomerId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerQuotation", True)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerQuotationFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerQuotationEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Customer and CustomerReceiptVoucher over the 1:n relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerReceiptVoucher.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerReceiptVoucherEntityUsingStrCustomerId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerReceiptVoucher", True)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerReceiptVoucherFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReceiptVoucherEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Customer and CustomerReturn over the 1:n relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerReturn.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerReturnEntityUsingStrCustomerId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerReturn", True)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerReturnFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReturnEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Customer and CustomerSale over the 1:n relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerSale.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerSaleEntityUsingStrCustomerId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerSale", True)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerSaleFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerSaleEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Customer and CustomerServiceSale over the 1:n relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerServiceSale.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerServiceSaleEntityUsingStrCustomerId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerServiceSale", True)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, CustomerServiceSaleFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerServiceSaleEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Customer and Pos over the 1:n relation they have, using the relation between the fields: Customer.StrCustomerId - Pos.StrCustomerId</summary>
		Public Overridable ReadOnly Property PosEntityUsingStrCustomerId() As IEntityRelation
			Get
				' Point-of-sale records link to their customer through the same StrCustomerId key
				' as the document entities above, and Customer is again the primary-key side.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Pos", True)
				relation.AddEntityFieldPair(CustomerFields.StrCustomerId, PosFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PosEntity", false)
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between Customer and Account over the m:1 relation they have, using the relation between the fields: Customer.StrAccountId - Account.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' Unlike the relations above, this one is m:1, and False marks Customer as the
				' foreign-key side because Customer holds StrAccountId.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", False)
				' Account's key comes first because Account is the primary-key side, even though
				' the relation starts from Customer.
				relation.AddEntityFieldPair(AccountFields.StrAccountId, CustomerFields.StrAccountId)
				' The flags swap places here: False goes with Account on the primary-key side and
				' True with Customer on the foreign-key side, since Customer is still the entity
				' this factory belongs to.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", true)
				Return relation
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always returns Nothing, whatever name is passed, so callers must treat Nothing as
			' meaning there is no subtype relation.
			Return Nothing
		End Function

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always returns Nothing; this factory defines no supertype relation for Customer.
			Return Nothing
		End Function

#End Region

	End Class
End Namespace
