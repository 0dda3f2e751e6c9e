Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	''' <summary>
	''' Implements the relations factory for the entities.
	''' </summary>
	Public Class InventoryItemRelations

		''' <summary>Creates a list with all relations of this type.</summary>
		''' <returns>the list of all relations for this entity</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)

			' The list is rebuilt on each call and gets one fresh relation per property below, so
			' callers may change or keep it without affecting other callers. A relation property
			' added to this class is only in this list if it is also added here.
			Dim toReturn As New List(Of IEntityRelation)
			
			' The thirteen 1:n relations come first, all joined on strProductId. The three m:1
			' relations to lookup entities follow them.
			toReturn.Add(Me.CustomerDeliveryNoteDetailEntityUsingStrProductId)
			toReturn.Add(Me.CustomerQuotationDetailEntityUsingStrProductId)
			toReturn.Add(Me.CustomerReturnDetailEntityUsingStrProductId)
			toReturn.Add(Me.CustomerSaleDetailEntityUsingStrProductId)
			toReturn.Add(Me.InventoryStockEntityUsingStrProductId)
			toReturn.Add(Me.PosdetailEntityUsingStrProductId)
			toReturn.Add(Me.PurchaseDetailEntityUsingStrProductId)
			toReturn.Add(Me.PurchaseOrderDetailEntityUsingStrProductId)
			toReturn.Add(Me.PurchaseReturnDetailEntityUsingStrProductId)
			toReturn.Add(Me.RequestForProposalDetailEntityUsingStrProductId)
			toReturn.Add(Me.StockAdjustmentDetailEntityUsingStrProductId)
			toReturn.Add(Me.StockTransferDetailEntityUsingStrProductId)
			toReturn.Add(Me.StockWasteDetailEntityUsingStrProductId)
			toReturn.Add(Me.CategoryEntityUsingStrProductCategory)
			toReturn.Add(Me.ManufacturerEntityUsingStrManufacturerId)
			toReturn.Add(Me.UnitOfMeasurementEntityUsingStrUnitOfMeasurement)
			
			return toReturn
		End Function


		#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and CustomerDeliveryNoteDetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - CustomerDeliveryNoteDetail.strProductId</summary>
		Public Overridable ReadOnly Property CustomerDeliveryNoteDetailEntityUsingStrProductId() As IEntityRelation
			Get
				' The third argument is true because InventoryItem, the entity this class
				' describes, is the primary key side of this 1:n relation. The m:1 properties
				' below pass false. "CustomerDeliveryNoteDetail" is the name this relation is
				' registered under from the InventoryItem side.
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "CustomerDeliveryNoteDetail", true)
				' The primary key side field always goes first and the foreign key side field
				' second, whatever the direction of the relation. Swapping them would reverse the
				' join.
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, CustomerDeliveryNoteDetailFields.StrProductId)

				' The true flag marks InventoryItemEntity as the entity this relation starts from,
				' and the other side gets False. InventoryItemEntity keeps the true flag when it
				' is on the foreign key side, as in the m:1 properties below.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CustomerDeliveryNoteDetailEntity", False)

			' Each read of the property builds a new object, so two reads never return the same
			' instance.
			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and CustomerQuotationDetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - CustomerQuotationDetail.strProductId</summary>
		Public Overridable ReadOnly Property CustomerQuotationDetailEntityUsingStrProductId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "CustomerQuotationDetail", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, CustomerQuotationDetailFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CustomerQuotationDetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and CustomerReturnDetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - CustomerReturnDetail.strProductId</summary>
		Public Overridable ReadOnly Property CustomerReturnDetailEntityUsingStrProductId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "CustomerReturnDetail", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, CustomerReturnDetailFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CustomerReturnDetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and CustomerSaleDetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - CustomerSaleDetail.strProductId</summary>
		Public Overridable ReadOnly Property CustomerSaleDetailEntityUsingStrProductId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "CustomerSaleDetail", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, CustomerSaleDetailFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CustomerSaleDetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and InventoryStockEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - InventoryStock.strProductId</summary>
		Public Overridable ReadOnly Property InventoryStockEntityUsingStrProductId() As IEntityRelation
			Get
				' Stock rows join to the product on strProductId alone. InventoryStockRelations
				' declares the same pair from the stock side, so a change to the key here has to
				' be made there too.
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "InventoryStock", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, InventoryStockFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryStockEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and PosdetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - Posdetail.strProductId</summary>
		Public Overridable ReadOnly Property PosdetailEntityUsingStrProductId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "Posdetail", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, PosdetailFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PosdetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and PurchaseDetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - PurchaseDetail.strProductId</summary>
		Public Overridable ReadOnly Property PurchaseDetailEntityUsingStrProductId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "PurchaseDetail", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, PurchaseDetailFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseDetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and PurchaseOrderDetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - PurchaseOrderDetail.strProductId</summary>
		Public Overridable ReadOnly Property PurchaseOrderDetailEntityUsingStrProductId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "PurchaseOrderDetail", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, PurchaseOrderDetailFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseOrderDetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and PurchaseReturnDetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - PurchaseReturnDetail.strProductId</summary>
		Public Overridable ReadOnly Property PurchaseReturnDetailEntityUsingStrProductId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "PurchaseReturnDetail", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, PurchaseReturnDetailFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("PurchaseReturnDetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and RequestForProposalDetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - RequestForProposalDetail.strProductId</summary>
		Public Overridable ReadOnly Property RequestForProposalDetailEntityUsingStrProductId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "RequestForProposalDetail", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, RequestForProposalDetailFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("RequestForProposalDetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and StockAdjustmentDetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - StockAdjustmentDetail.strProductId</summary>
		Public Overridable ReadOnly Property StockAdjustmentDetailEntityUsingStrProductId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "StockAdjustmentDetail", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, StockAdjustmentDetailFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("StockAdjustmentDetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and StockTransferDetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - StockTransferDetail.strProductId</summary>
		Public Overridable ReadOnly Property StockTransferDetailEntityUsingStrProductId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "StockTransferDetail", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, StockTransferDetailFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("StockTransferDetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and StockWasteDetailEntity over the 1:n relation they have, using the relation between the fields: InventoryItem.strProductId - StockWasteDetail.strProductId</summary>
		Public Overridable ReadOnly Property StockWasteDetailEntityUsingStrProductId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "StockWasteDetail", true)
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, StockWasteDetailFields.StrProductId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("StockWasteDetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and CategoryEntity over the m:1 relation they have, using the relation between the fields: InventoryItem.strProductCategory - Category.strCategory</summary>
		Public Overridable ReadOnly Property CategoryEntityUsingStrProductCategory() As IEntityRelation
			Get
				' False because InventoryItem, the start entity, is the foreign key side of this
				' m:1 relation.
				dim relation as IEntityRelation = new EntityRelation(RelationType.ManyToOne, "Category", false)
				' The column names differ: Category.strCategory is the key and
				' InventoryItem.strProductCategory holds its value. The two columns must keep
				' matching types and values for the join to find rows. Category is named first
				' because it is the primary key side, even though the relation starts from
				' InventoryItem.
				relation.AddEntityFieldPair(CategoryFields.StrCategory, InventoryItemFields.StrProductCategory)

				' The flags are swapped compared with the 1:n properties. InventoryItemEntity is
				' now on the foreign key side and still has true, because it is the start entity.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CategoryEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and ManufacturerEntity over the m:1 relation they have, using the relation between the fields: InventoryItem.strManufacturerId - Manufacturer.strManufacturerId</summary>
		Public Overridable ReadOnly Property ManufacturerEntityUsingStrManufacturerId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.ManyToOne, "Manufacturer", false)
				' Manufacturer is the primary key side, so its field comes first, as with Category
				' above.
				relation.AddEntityFieldPair(ManufacturerFields.StrManufacturerId, InventoryItemFields.StrManufacturerId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("ManufacturerEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryItemEntity and UnitOfMeasurementEntity over the m:1 relation they have, using the relation between the fields: InventoryItem.strUnitOfMeasurement - UnitOfMeasurement.strUnitOfMeasurement</summary>
		Public Overridable ReadOnly Property UnitOfMeasurementEntityUsingStrUnitOfMeasurement() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.ManyToOne, "UnitOfMeasurement", false)
				' The pair follows the same order rule: the UnitOfMeasurement key first, the
				' InventoryItem column second.
				relation.AddEntityFieldPair(UnitOfMeasurementFields.StrUnitOfMeasurement, InventoryItemFields.StrUnitOfMeasurement)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("UnitOfMeasurementEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", true)

			Return relation
			End Get
		End Property
		
		''' <summary>Gets the DynamicRelation object necessary to traverse a relationship to a subtype in a TargetPerEntityHierarchy hierarchy: InventoryItemEntity->(subtype).</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' No inheritance hierarchy is set up for InventoryItem, so this returns Nothing for
			' every name, including Nothing or an empty string.
			Return Nothing
		End Function
		
		''' <summary>Gets the DynamicRelation object necessary to traverse a relationship with the supertype in a TargetPerEntityHierarchy hierarchy: InventoryItemEntity<-supertype.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Nothing means InventoryItem has no supertype to join through.
			Return Nothing
		End Function

		#End Region

	End Class

	''' <summary>Implements the relations factory for the entities.</summary>
	Public Class InventoryStockRelations

		''' <summary>Creates a list with all relations of this type.</summary>
		''' <returns>the list of all relations for this entity</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)

			Dim toReturn As New List(Of IEntityRelation)
			
			' The first entry mirrors InventoryItemRelations.InventoryStockEntityUsingStrProductId
			' with the start side flipped.
			toReturn.Add(Me.InventoryItemEntityUsingStrProductId)
			toReturn.Add(Me.WarehouseEntityUsingStrWarehouseId)
			
			return toReturn
		End Function


		#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between InventoryStockEntity and InventoryItemEntity over the m:1 relation they have, using the relation between the fields: InventoryStock.strProductId - InventoryItem.strProductId</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductId() As IEntityRelation
			Get
				' False because InventoryStock, the start entity, is on the foreign key side.
				dim relation as IEntityRelation = new EntityRelation(RelationType.ManyToOne, "InventoryItem", false)
				' This uses the same field pair and order as the 1:n version in
				' InventoryItemRelations: the product key first, the stock column second.
				relation.AddEntityFieldPair(InventoryItemFields.StrProductId, InventoryStockFields.StrProductId)

				' The flags are the reverse of the InventoryItem side: InventoryStockEntity is the
				' start entity here, so it has true.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryItemEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryStockEntity", true)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between InventoryStockEntity and WarehouseEntity over the m:1 relation they have, using the relation between the fields: InventoryStock.strWarehouseId - Warehouse.strWarehouseId</summary>
		Public Overridable ReadOnly Property WarehouseEntityUsingStrWarehouseId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.ManyToOne, "Warehouse", false)
				' Each stock row points to one warehouse through strWarehouseId. Together with the
				' product relation, this links every stock row to both a product and a warehouse.
				relation.AddEntityFieldPair(WarehouseFields.StrWarehouseId, InventoryStockFields.StrWarehouseId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("WarehouseEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("InventoryStockEntity", true)

			Return relation
			End Get
		End Property
		
		''' <summary>Gets the DynamicRelation object necessary to traverse a relationship to a subtype in a TargetPerEntityHierarchy hierarchy: InventoryStockEntity->(subtype).</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' No subtype relation exists for InventoryStock, so Nothing is returned for any name.
			Return Nothing
		End Function
		
		''' <summary>Gets the DynamicRelation object necessary to traverse a relationship with the supertype in a TargetPerEntityHierarchy hierarchy: InventoryStockEntity<-supertype.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

		#End Region

	End Class


	''' <summary>Implements the relations factory for the entities.</summary>
	Public Class JournalDetailRelations

		''' <summary>Creates a list with all relations of this type.</summary>
		''' <returns>the list of all relations for this entity</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)

			Dim toReturn As New List(Of IEntityRelation)
			
			' Both relations are m:1, so a journal line links to one account and one journal.
			toReturn.Add(Me.AccountEntityUsingStrAccountId)
			toReturn.Add(Me.JournalEntityUsingStrJournalId)
			
			return toReturn
		End Function


		#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between JournalDetailEntity and AccountEntity over the m:1 relation they have, using the relation between the fields: JournalDetail.strAccountId - Account.strAccountId</summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.ManyToOne, "Account", false)
				' The Account key goes first as the primary key side. JournalDetail is the start
				' entity on the foreign key side.
				relation.AddEntityFieldPair(AccountFields.StrAccountId, JournalDetailFields.StrAccountId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AccountEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("JournalDetailEntity", true)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between JournalDetailEntity and JournalEntity over the m:1 relation they have, using the relation between the fields: JournalDetail.strJournalId - Journal.strJournalId</summary>
		Public Overridable ReadOnly Property JournalEntityUsingStrJournalId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.ManyToOne, "Journal", false)
				' This pair matches JournalRelations.JournalDetailEntityUsingStrJournalId with the
				' start side flipped. A change to the journal key must be made in both places.
				relation.AddEntityFieldPair(JournalFields.StrJournalId, JournalDetailFields.StrJournalId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("JournalEntity", False)
				' True is written in a different case from the other calls. This makes no
				' difference, because Visual Basic keywords are not case-sensitive.
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("JournalDetailEntity", True)

			Return relation
			End Get
		End Property
		
		''' <summary>Gets the DynamicRelation object necessary to traverse a relationship to a subtype in a TargetPerEntityHierarchy hierarchy: JournalDetailEntity->(subtype).</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function
		
		''' <summary>Gets the DynamicRelation object necessary to traverse a relationship with the supertype in a TargetPerEntityHierarchy hierarchy: JournalDetailEntity<-supertype.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

		#End Region

	End Class
	
	''' <summary>Implements the relations factory for the entities.</summary>
	Public Class JournalRelations

		''' <summary>Creates a list with all relations of this type.</summary>
		''' <returns>the list of all relations for this entity</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)

			Dim toReturn As New List(Of IEntityRelation)
			
			' The 1:n relation to journal lines comes first, then the m:1 relation to currency.
			toReturn.Add(Me.JournalDetailEntityUsingStrJournalId)
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			
			return toReturn
		End Function


		#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between JournalEntity and JournalDetailEntity over the 1:n relation they have, using the relation between the fields: Journal.strJournalId - JournalDetail.strJournalId</summary>
		Public Overridable ReadOnly Property JournalDetailEntityUsingStrJournalId() As IEntityRelation
			Get
				' True because Journal is the primary key side, the reverse of
				' JournalDetailRelations.JournalEntityUsingStrJournalId.
				dim relation as IEntityRelation = new EntityRelation(RelationType.OneToMany, "JournalDetail", true)
				relation.AddEntityFieldPair(JournalFields.StrJournalId, JournalDetailFields.StrJournalId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("JournalEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("JournalDetailEntity", False)

			Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between JournalEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields: Journal.strCurrencyId - Currency.strCurrencyId</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
			Get
				dim relation as IEntityRelation = new EntityRelation(RelationType.ManyToOne, "Currency", false)
				' Currency is the primary key side, so its field comes first even though the
				' relation starts from Journal.
				relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, JournalFields.StrCurrencyId)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("CurrencyEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("JournalEntity", true)

			Return relation
			End Get
		End Property
		
		''' <summary>Gets the DynamicRelation object necessary to traverse a relationship to a subtype in a TargetPerEntityHierarchy hierarchy: JournalEntity->(subtype).</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' No subtype relation exists for Journal, so Nothing is returned for any name.
			Return Nothing
		End Function
		
		''' <summary>Gets the DynamicRelation object necessary to traverse a relationship with the supertype in a TargetPerEntityHierarchy hierarchy: JournalEntity<-supertype.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

		#End Region

	End Class


	''' <summary>
	''' Implements the relations factory for the entities.
	''' </summary>
	Public Class LocationRelations

		''' <summary>
		''' Creates a list with all relations of this type.
		''' </summary>
		''' <returns>the list of all relations for this entity</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)

			Dim toReturn As New List(Of IEntityRelation)

			' This is the only relation of Location. Assets that point to a location are reached
			' through strLocationId.
			toReturn.Add (Me.AssetEntityUsingStrLocationId)

			Return toReturn
		End Function


#Region "Class Property Declarations"

		''' <summary>
		''' Returns a new IEntityRelation object, between LocationEntity and AssetEntity 
		''' over the 1:n relation they have, using the relation between the fields: Location.strLocationId - Asset.strLocationId
		''' </summary>
		Public Overridable ReadOnly Property AssetEntityUsingStrLocationId() As IEntityRelation
			Get
				' True because Location is the primary key side of the 1:n relation to Asset.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.OneToMany, "Asset", True)

				' The Location key goes first and the Asset column second, following the same
				' order rule as the other classes.
				relation.AddEntityFieldPair(LocationFields.StrLocationId, AssetFields.StrLocationId)


				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("LocationEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance.GetInheritanceInfo("AssetEntity", False)

				Return relation
			End Get
		End Property

		''' <summary>Gets the DynamicRelation object necessary to traverse a relationship to a subtype in a TargetPerEntityHierarchy hierarchy: LocationEntity->(subtype).</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' No subtype relation exists for Location, so Nothing is returned for any name.
			Return Nothing
		End Function

		''' <summary>Gets the DynamicRelation object necessary to traverse a relationship with the supertype in a TargetPerEntityHierarchy hierarchy: LocationEntity<-supertype.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function


#End Region

	End Class

End Namespace
