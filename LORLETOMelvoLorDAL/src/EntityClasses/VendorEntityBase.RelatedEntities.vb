Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class VendorEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' propertyName must match a case exactly, since the Select compares strings with case
			' and spelling intact. A name that matches no case is ignored without error, and
			' neither a flag nor a collection changes.
			Select Case propertyName
				Case "Account"
					' The fetched flag is set before the assignment and even when entity is
					' Nothing. A Nothing value therefore counts as already loaded, just like a
					' real entity.
					_alreadyFetchedAccount = True
					Me.Account = CType(entity, AccountEntity)
				Case "Currency"
					_alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Asset"
					' The flag is set before the Nothing check. A Nothing entity still marks the
					' collection as fetched while leaving it as it was, so an empty collection can
					' count as already loaded.
					_alreadyFetchedAsset = True
					' Only non-Nothing entities are added; a Nothing entity passed for any
					' collection case never reaches Add.
					If Not entity Is Nothing Then
						Me.Asset.Add(CType(entity, AssetEntity))
					End If
				Case "AssetPurchase"
					_alreadyFetchedAssetPurchase = True
					If Not entity Is Nothing Then
						Me.AssetPurchase.Add(CType(entity, AssetPurchaseEntity))
					End If
				Case "Purchase"
					_alreadyFetchedPurchase = True
					If Not entity Is Nothing Then
						Me.Purchase.Add(CType(entity, PurchaseEntity))
					End If
				Case "PurchaseCost"
					_alreadyFetchedPurchaseCost = True
					If Not entity Is Nothing Then
						Me.PurchaseCost.Add(CType(entity, PurchaseCostEntity))
					End If
				Case "PurchaseOrder"
					_alreadyFetchedPurchaseOrder = True
					If Not entity Is Nothing Then
						Me.PurchaseOrder.Add(CType(entity, PurchaseOrderEntity))
					End If
				Case "PurchaseReturn"
					_alreadyFetchedPurchaseReturn = True
					If Not entity Is Nothing Then
						Me.PurchaseReturn.Add(CType(entity, PurchaseReturnEntity))
					End If
				Case "RequestForProposal"
					_alreadyFetchedRequestForProposal = True
					If Not entity Is Nothing Then
						Me.RequestForProposal.Add(CType(entity, RequestForProposalEntity))
					End If
				Case "ServicePurchase"
					_alreadyFetchedServicePurchase = True
					If Not entity Is Nothing Then
						Me.ServicePurchase.Add(CType(entity, ServicePurchaseEntity))
					End If
				Case "VendorCreditMemo"
					_alreadyFetchedVendorCreditMemo = True
					If Not entity Is Nothing Then
						Me.VendorCreditMemo.Add(CType(entity, VendorCreditMemoEntity))
					End If
				Case "VendorDebitMemo"
					_alreadyFetchedVendorDebitMemo = True
					If Not entity Is Nothing Then
						Me.VendorDebitMemo.Add(CType(entity, VendorDebitMemoEntity))
					End If
				Case "VendorPaymentVoucher"
					_alreadyFetchedVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.VendorPaymentVoucher.Add(CType(entity, VendorPaymentVoucherEntity))
					End If
				Case "VendorReceiptVoucher"
					_alreadyFetchedVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.VendorReceiptVoucher.Add(CType(entity, VendorReceiptVoucherEntity))
					End If
				' The cases from here on fill the collections named "...Via...". These reach the
				' vendor through a second entity such as a voucher, asset or purchase, and only
				' this method handles them; SetRelatedEntity, UnsetRelatedEntity and
				' GetMemberEntityCollections do not.
				Case "AccountChequeCollectionViaVendorPaymentVoucher"
					_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaVendorPaymentVoucher.Add(CType(entity, AccountChequeEntity))
					End If
				Case "AssetStatusCollectionViaAsset"
					_alreadyFetchedAssetStatusCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.AssetStatusCollectionViaAsset.Add(CType(entity, AssetStatusEntity))
					End If
				Case "AssetTypeCollectionViaAsset"
					_alreadyFetchedAssetTypeCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.AssetTypeCollectionViaAsset.Add(CType(entity, AssetTypeEntity))
					End If
				Case "BankCollectionViaVendorReceiptVoucher"
					_alreadyFetchedBankCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaVendorReceiptVoucher.Add(CType(entity, BankEntity))
					End If
				Case "BankCollectionViaVendorPaymentVoucher"
					_alreadyFetchedBankCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaVendorPaymentVoucher.Add(CType(entity, BankEntity))
					End If
				Case "BankAccountCollectionViaVendorPaymentVoucher"
					_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaVendorPaymentVoucher.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaVendorReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaVendorReceiptVoucher.Add(CType(entity, BankAccountEntity))
					End If
				Case "CashAccountCollectionViaVendorReceiptVoucher"
					_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaVendorReceiptVoucher.Add(CType(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaVendorPaymentVoucher"
					_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaVendorPaymentVoucher.Add(CType(entity, CashAccountEntity))
					End If
				Case "CreditMemoPurposeCollectionViaVendorCreditMemo"
					_alreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo = True
					If Not entity Is Nothing Then
						Me.CreditMemoPurposeCollectionViaVendorCreditMemo.Add(CType(entity, CreditMemoPurposeEntity))
					End If
				Case "CurrencyCollectionViaPurchaseReturn"
					_alreadyFetchedCurrencyCollectionViaPurchaseReturn = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaPurchaseReturn.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaServicePurchase"
					_alreadyFetchedCurrencyCollectionViaServicePurchase = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaServicePurchase.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaPurchase"
					_alreadyFetchedCurrencyCollectionViaPurchase = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaPurchase.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaPurchaseCost"
					_alreadyFetchedCurrencyCollectionViaPurchaseCost = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaPurchaseCost.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaAssetPurchase"
					_alreadyFetchedCurrencyCollectionViaAssetPurchase = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaAssetPurchase.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaPurchaseOrder"
					_alreadyFetchedCurrencyCollectionViaPurchaseOrder = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaPurchaseOrder.Add(CType(entity, CurrencyEntity))
					End If
				Case "DebitMemoPurposeCollectionViaVendorDebitMemo"
					_alreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo = True
					If Not entity Is Nothing Then
						Me.DebitMemoPurposeCollectionViaVendorDebitMemo.Add(CType(entity, DebitMemoPurposeEntity))
					End If
				Case "LocationCollectionViaAsset"
					_alreadyFetchedLocationCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.LocationCollectionViaAsset.Add(CType(entity, LocationEntity))
					End If
				Case "ManufacturerCollectionViaAsset"
					_alreadyFetchedManufacturerCollectionViaAsset = True
					If Not entity Is Nothing Then
						Me.ManufacturerCollectionViaAsset.Add(CType(entity, ManufacturerEntity))
					End If
				Case "PaymentTypeCollectionViaVendorReceiptVoucher"
					_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaVendorReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaVendorPaymentVoucher"
					_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaVendorPaymentVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PurchaseCollectionViaPurchaseCost"
					_alreadyFetchedPurchaseCollectionViaPurchaseCost = True
					If Not entity Is Nothing Then
						Me.PurchaseCollectionViaPurchaseCost.Add(CType(entity, PurchaseEntity))
					End If
				Case "PurchaseCostTypeCollectionViaPurchaseCost"
					_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = True
					If Not entity Is Nothing Then
						Me.PurchaseCostTypeCollectionViaPurchaseCost.Add(CType(entity, PurchaseCostTypeEntity))
					End If
				Case "WarehouseCollectionViaPurchaseOrder"
					_alreadyFetchedWarehouseCollectionViaPurchaseOrder = True
					If Not entity Is Nothing Then
						Me.WarehouseCollectionViaPurchaseOrder.Add(CType(entity, WarehouseEntity))
					End If
				Case "WarehouseCollectionViaPurchaseReturn"
					_alreadyFetchedWarehouseCollectionViaPurchaseReturn = True
					If Not entity Is Nothing Then
						Me.WarehouseCollectionViaPurchaseReturn.Add(CType(entity, WarehouseEntity))
					End If
				Case "WarehouseCollectionViaPurchase"
					_alreadyFetchedWarehouseCollectionViaPurchase = True
					If Not entity Is Nothing Then
						Me.WarehouseCollectionViaPurchase.Add(CType(entity, WarehouseEntity))
					End If
				Case "WarehouseCollectionViaAssetPurchase"
					_alreadyFetchedWarehouseCollectionViaAssetPurchase = True
					If Not entity Is Nothing Then
						Me.WarehouseCollectionViaAssetPurchase.Add(CType(entity, WarehouseEntity))
					End If
			End Select
		End Sub

		''' <summary>
		''' Sets the internal parameter related to the fieldname passed to the instance relatedEntity.
		''' </summary>
		''' <param name="relatedEntity">The entity to set as an related entity.</param>
		''' <param name="fieldName">The name of the field to set the related entity to.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Only Account, Currency and the twelve direct collections are handled. Any other
			' fieldName, including every "...Via..." name, is ignored without error.
			Select Case fieldName
				Case "Account"
					' The two many-to-one sides go through their SetupSync routines rather than a
					' direct field write, the same as UnsetRelatedEntity uses DesetupSync for
					' them.
					Me.SetupSyncAccount(relatedEntity)
				Case "Currency"
					Me.SetupSyncCurrency(relatedEntity)
				Case "Asset"
					' This adds to the backing field, not through the Asset property used by
					' SetRelatedEntityProperty. It sets no _alreadyFetched flag, and relatedEntity
					' goes to Add without a Nothing check.
					Me._asset.Add(CType(relatedEntity, AssetEntity))
				Case "AssetPurchase"
					Me._assetPurchase.Add(CType(relatedEntity, AssetPurchaseEntity))
				Case "Purchase"
					Me._purchase.Add(CType(relatedEntity, PurchaseEntity))
				Case "PurchaseCost"
					Me._purchaseCost.Add(CType(relatedEntity, PurchaseCostEntity))
				Case "PurchaseOrder"
					Me._purchaseOrder.Add(CType(relatedEntity, PurchaseOrderEntity))
				Case "PurchaseReturn"
					Me._purchaseReturn.Add(CType(relatedEntity, PurchaseReturnEntity))
				Case "RequestForProposal"
					Me._requestForProposal.Add(CType(relatedEntity, RequestForProposalEntity))
				Case "ServicePurchase"
					Me._servicePurchase.Add(CType(relatedEntity, ServicePurchaseEntity))
				Case "VendorCreditMemo"
					Me._vendorCreditMemo.Add(CType(relatedEntity, VendorCreditMemoEntity))
				Case "VendorDebitMemo"
					Me._vendorDebitMemo.Add(CType(relatedEntity, VendorDebitMemoEntity))
				Case "VendorPaymentVoucher"
					Me._vendorPaymentVoucher.Add(CType(relatedEntity, VendorPaymentVoucherEntity))
				Case "VendorReceiptVoucher"
					Me._vendorReceiptVoucher.Add(CType(relatedEntity, VendorReceiptVoucherEntity))
			End Select
		End Sub

		''' <summary>
		''' Unsets the internal parameter related to the fieldname passed to the instance relatedEntity.
		''' </summary>
		''' <param name="relatedEntity">The entity to remove as an related entity.</param>
		''' <param name="fieldName">The name of the field to unset the related entity from.</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Only Account, Currency and the twelve direct collections are handled. Any other
			' fieldName is ignored without error.
			Select Case fieldName
				Case "Account"
					' For Account and Currency the fixed arguments False and True are passed.
					' Neither relatedEntity nor signalRelatedEntityManyToOne reaches DesetupSync
					' for these two cases.
					Me.DesetupSyncAccount(False, True)
				Case "Currency"
					Me.DesetupSyncCurrency(False, True)
				Case "Asset"
					' The collection cases pass signalRelatedEntityManyToOne on, so the caller
					' decides whether the many-to-one side is notified.
					MyBase.PerformRelatedEntityRemoval(Me._asset, relatedEntity, signalRelatedEntityManyToOne)
				Case "AssetPurchase"
					MyBase.PerformRelatedEntityRemoval(Me._assetPurchase, relatedEntity, signalRelatedEntityManyToOne)
				Case "Purchase"
					MyBase.PerformRelatedEntityRemoval(Me._purchase, relatedEntity, signalRelatedEntityManyToOne)
				Case "PurchaseCost"
					MyBase.PerformRelatedEntityRemoval(Me._purchaseCost, relatedEntity, signalRelatedEntityManyToOne)
				Case "PurchaseOrder"
					MyBase.PerformRelatedEntityRemoval(Me._purchaseOrder, relatedEntity, signalRelatedEntityManyToOne)
				Case "PurchaseReturn"
					MyBase.PerformRelatedEntityRemoval(Me._purchaseReturn, relatedEntity, signalRelatedEntityManyToOne)
				Case "RequestForProposal"
					MyBase.PerformRelatedEntityRemoval(Me._requestForProposal, relatedEntity, signalRelatedEntityManyToOne)
				Case "ServicePurchase"
					MyBase.PerformRelatedEntityRemoval(Me._servicePurchase, relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorCreditMemo"
					MyBase.PerformRelatedEntityRemoval(Me._vendorCreditMemo, relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorDebitMemo"
					MyBase.PerformRelatedEntityRemoval(Me._vendorDebitMemo, relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorPaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._vendorPaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._vendorReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub


		''' <summary> Gets a list of all the EntityBase objects which depend on this entity.</summary>
		''' <returns>A List of all the EntityBase objects which depend on this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' The list is always empty; no related entity of the vendor is reported here.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary> Gets a list of all the EntityBase objects this entity depends on.</summary>
		''' <returns>A List of all the EntityBase objects this entity depends on.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Only the two many-to-one sides are reported, Account first and then Currency. The
			' list holds between zero and two entries.
			Dim toReturn As New List(Of IEntity)()
			' A side that is Nothing is left out, so a vendor with neither side set gives an empty
			' list.
			If Not Me._account Is Nothing Then
				toReturn.Add(Me._account)
			End If
			If Not Me._currency Is Nothing Then
				toReturn.Add(Me._currency)
			End If
			Return toReturn
		End Function

		''' <summary> Gets a list of all the entity collections stored as member variables in this entity.</summary>
		''' <returns>A List of all the entity collections of this entity.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' The twelve direct collections are listed in a fixed order; the "...Via..."
			' collections are never included. The fields are added without a Nothing check.
			Dim toReturn As New List(Of IEntityCollection)()
			toReturn.Add(Me._asset)
			toReturn.Add(Me._assetPurchase)
			toReturn.Add(Me._purchase)
			toReturn.Add(Me._purchaseCost)
			toReturn.Add(Me._purchaseOrder)
			toReturn.Add(Me._purchaseReturn)
			toReturn.Add(Me._requestForProposal)
			toReturn.Add(Me._servicePurchase)
			toReturn.Add(Me._vendorCreditMemo)
			toReturn.Add(Me._vendorDebitMemo)
			toReturn.Add(Me._vendorPaymentVoucher)
			toReturn.Add(Me._vendorReceiptVoucher)
			Return toReturn
		End Function


		''' <summary>Fetches the contents of this entity from the persistent storage according to the passed primary key.
		''' Any currently loaded related entities will be abandoned and refetched if requested through prefetch and/or lazy loading.
		''' Any unpersisted changes in the contents of this entity are lost.</summary>
		''' <param name="strVendorId">PK value for Vendor which data should be fetched into this Vendor object</param>
		''' <returns>True if the fetch succeeded, false otherwise. If the fetch failed due to a PK not found in the database, no exception is raised.</returns>
		Public Overloads Function FetchUsingPK(ByVal strVendorId As System.String) As Boolean
			' Without a prefetch path or context, only the vendor row itself is loaded by this
			' call.
			Return FetchUsingPK(strVendorId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage according to the passed primary key.
		''' Any currently loaded related entities will be abandoned and refetched if requested through prefetch and/or lazy loading.
		''' Any unpersisted changes in the contents of this entity are lost.</summary>
		''' <param name="prefetchPathToUse">The path to prefetch data of an additional set of related entities, currently related with this entity. If not empty, these entities</param>
		''' <param name="strVendorId">PK value for Vendor which data should be fetched into this Vendor object</param>
		''' <returns>True if the fetch succeeded, false otherwise. If the fetch failed due to a PK not found in the database, no exception is raised.</returns>
		Public Overloads Function FetchUsingPK(ByVal strVendorId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch path is passed on, and the context and the last Fetch argument stay
			' Nothing.
			Return FetchUsingPK(strVendorId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage according to the passed primary key.
		''' Any currently loaded related entities will be abandoned and refetched if requested through prefetch and/or lazy loading.
		''' Any unpersisted changes in the contents of this entity are lost.</summary>
		''' <param name="prefetchPathToUse">The path to prefetch data of an additional set of related entities, currently related with this entity. If not empty, these entities</param>
		''' <param name="contextToUse">Context to use for fetch. If empty, the context will be created automatically</param>
		''' <param name="strVendorId">PK value for Vendor which data should be fetched into this Vendor object</param>
		''' <returns>True if the fetch succeeded, false otherwise. If the fetch failed due to a PK not found in the database, no exception is raised.</returns>
		Public Overloads Function FetchUsingPK(ByVal strVendorId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' All three public overloads end here. The fourth Fetch argument is always Nothing
			' from these overloads.
			Return Fetch(strVendorId, prefetchPathToUse, contextToUse, Nothing)
		End Function

	End Class
End Namespace
