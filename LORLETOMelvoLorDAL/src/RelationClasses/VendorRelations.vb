Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
	
	''' <summary>Factory class for IEntityRelation objects.</summary>
	Public Class VendorRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the VendorEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Fourteen relations in all: twelve 1:n relations to entities that carry StrVendorId,
			' then two m:1 relations to Account and Currency. The order is fixed and code that
			' indexes into the list depends on it.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.AssetEntityUsingStrVendorId)
			toReturn.Add(Me.AssetPurchaseEntityUsingStrVendorId)
			toReturn.Add(Me.PurchaseEntityUsingStrVendorId)
			toReturn.Add(Me.PurchaseCostEntityUsingStrVendorId)
			toReturn.Add(Me.PurchaseOrderEntityUsingStrVendorId)
			toReturn.Add(Me.PurchaseReturnEntityUsingStrVendorId)
			toReturn.Add(Me.RequestForProposalEntityUsingStrVendorId)
			toReturn.Add(Me.ServicePurchaseEntityUsingStrVendorId)
			toReturn.Add(Me.VendorCreditMemoEntityUsingStrVendorId)
			toReturn.Add(Me.VendorDebitMemoEntityUsingStrVendorId)
			toReturn.Add(Me.VendorPaymentVoucherEntityUsingStrVendorId)
			toReturn.Add(Me.VendorReceiptVoucherEntityUsingStrVendorId)
			toReturn.Add(Me.AccountEntityUsingStrAccountId)
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between VendorEntity and AssetEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - Asset.StrVendorId</summary>
		Public Overridable ReadOnly Property AssetEntityUsingStrVendorId() As IEntityRelation
			Get
				' OneToMany with Vendor on the primary key side. The third argument is true,
				' unlike the m:1 relations below, which pass false.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "Asset", true)
				 ' Vendor.StrVendorId comes first because the primary key field always leads the
				 ' pair, in this 1:n relation as well as in the m:1 relations further down.
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.AssetFields.StrVendorId)
				 ' Subtype lookup is on for Vendor and off for the related entity. In every
				 ' relation in this class the vendor side gets true, whichever side holds the key.
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and AssetPurchaseEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - AssetPurchase.StrVendorId</summary>
		Public Overridable ReadOnly Property AssetPurchaseEntityUsingStrVendorId() As IEntityRelation
			Get
				' AssetPurchase has its own StrVendorId field, so this join does not reach Asset
				' rows, and the asset join does not reach purchases.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "AssetPurchase", true)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.AssetPurchaseFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AssetPurchaseEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and PurchaseEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - Purchase.StrVendorId</summary>
		Public Overridable ReadOnly Property PurchaseEntityUsingStrVendorId() As IEntityRelation
			Get
				' Purchase, AssetPurchase and ServicePurchase are separate relations over separate
				' fields. A join over one never includes rows of the others.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "Purchase", true)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.PurchaseFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and PurchaseCostEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - PurchaseCost.StrVendorId</summary>
		Public Overridable ReadOnly Property PurchaseCostEntityUsingStrVendorId() As IEntityRelation
			Get
				' Purchase costs are linked to the vendor directly through their own StrVendorId,
				' not through Purchase, so this join works without joining purchases.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "PurchaseCost", true)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.PurchaseCostFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseCostEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and PurchaseOrderEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - PurchaseOrder.StrVendorId</summary>
		Public Overridable ReadOnly Property PurchaseOrderEntityUsingStrVendorId() As IEntityRelation
			Get
				' Orders are related to the vendor on their own field, apart from the purchases
				' made against them.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "PurchaseOrder", true)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.PurchaseOrderFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseOrderEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and PurchaseReturnEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - PurchaseReturn.StrVendorId</summary>
		Public Overridable ReadOnly Property PurchaseReturnEntityUsingStrVendorId() As IEntityRelation
			Get
				' Returns carry their own StrVendorId, so they join to the vendor without going
				' through the purchase they refer to.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "PurchaseReturn", true)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.PurchaseReturnFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PurchaseReturnEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and RequestForProposalEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - RequestForProposal.StrVendorId</summary>
		Public Overridable ReadOnly Property RequestForProposalEntityUsingStrVendorId() As IEntityRelation
			Get
				' Same 1:n shape. A proposal request is tied to one vendor through its
				' StrVendorId.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "RequestForProposal", true)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.RequestForProposalFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("RequestForProposalEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and ServicePurchaseEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - ServicePurchase.StrVendorId</summary>
		Public Overridable ReadOnly Property ServicePurchaseEntityUsingStrVendorId() As IEntityRelation
			Get
				' The service purchase join is independent of the purchase and asset purchase
				' joins, even though all three use a field named StrVendorId.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "ServicePurchase", true)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.ServicePurchaseFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ServicePurchaseEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and VendorCreditMemoEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - VendorCreditMemo.StrVendorId</summary>
		Public Overridable ReadOnly Property VendorCreditMemoEntityUsingStrVendorId() As IEntityRelation
			Get
				' Credit memos and debit memos are separate entities, and each needs its own
				' relation to be joined.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "VendorCreditMemo", true)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.VendorCreditMemoFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorCreditMemoEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and VendorDebitMemoEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - VendorDebitMemo.StrVendorId</summary>
		Public Overridable ReadOnly Property VendorDebitMemoEntityUsingStrVendorId() As IEntityRelation
			Get
				' Same shape as the credit memo relation, over the debit memo's own StrVendorId.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "VendorDebitMemo", true)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.VendorDebitMemoFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorDebitMemoEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and VendorPaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - VendorPaymentVoucher.StrVendorId</summary>
		Public Overridable ReadOnly Property VendorPaymentVoucherEntityUsingStrVendorId() As IEntityRelation
			Get
				' Payment vouchers and receipt vouchers are separate relations. Joining one does
				' not bring in rows of the other.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "VendorPaymentVoucher", true)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.VendorPaymentVoucherFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorPaymentVoucherEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and VendorReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: Vendor.StrVendorId - VendorReceiptVoucher.StrVendorId</summary>
		Public Overridable ReadOnly Property VendorReceiptVoucherEntityUsingStrVendorId() As IEntityRelation
			Get
				' Counterpart of VendorReceiptVoucherRelations.VendorEntityUsingStrVendorId over
				' the same field pair. The type, the third argument and the subtype flags are
				' mirrored.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "VendorReceiptVoucher", true)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.VendorReceiptVoucherFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorReceiptVoucherEntity", false)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: Vendor.StrAccountId - Account.StrAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' ManyToOne: here the vendor holds the foreign key StrAccountId, so
				' Account.StrAccountId leads the pair and the third argument is false.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Account", false)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.AccountFields.StrAccountId, LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrAccountId)
				 ' The flags flip with the sides: Account, on the key side, gets false, and
				 ' Vendor, on the foreign key side, keeps true.
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", false)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields: Vendor.StrCurrencyId - Currency.StrCurrencyId</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
			Get
				' Same m:1 shape as the account relation. Each vendor points at one currency
				' through StrCurrencyId.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Currency", false)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CurrencyFields.StrCurrencyId, LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrCurrencyId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", false)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", true)
				 return relation
			End Get
		End Property
#End Region

		''' <summary>Returns an IEntityRelation which can be used to join an inheritance hierarchy to the VendorEntity.</summary>
		''' <param name="subTypeEntityName">The name of the subtype entity in the inheritance hierarchy.</param>
		''' <returns>the IEntityRelation object to relate the VendorEntity to a subtype in the inheritance hierarchy.</returns>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' Always Nothing, whatever name is passed, so no subtype join is produced for Vendor.
			Return Nothing
		End Function

		''' <summary>Returns an IEntityRelation which can be used to get the supertype relation which VendorEntity is in, if any.</summary>
		''' <returns>The IEntityRelation object to relate the VendorEntity to a supertype in the inheritance hierarchy.</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, so Vendor is never joined to a supertype.
			Return Nothing
		End Function

	End Class

End Namespace
