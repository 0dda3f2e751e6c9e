Imports System
Imports System.Collections.Generic
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	Partial Public MustInherit Class WarehouseEntityBase
		Inherits CommonEntityBase


		''' <summary> Sets the collection parameters for the collection for 'EmployeeCollectionViaCustomerQuotation'. These settings will be taken into account
		''' when the property EmployeeCollectionViaCustomerQuotation is requested or GetMultiEmployeeCollectionViaCustomerQuotation is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaCustomerQuotation(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' As with the other collections, these values apply only to the next fetch of the
			' employee collection, not to rows already loaded.
			Me._employeeCollectionViaCustomerQuotation.SortClauses = sortClauses
			Me._employeeCollectionViaCustomerQuotation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>retrieves, if necessary, all related entities stored in the collection field with fieldname InventoryItemCollectionViaInventoryStock. As a new InventoryStock can be fetched before the related entities were fetched, this method is used to assure they are fetched, and therefore available.</summary>
		''' <param name="forceFetch">if the entity / collection was fetched before (IsComplete = true), it will not refetch the entity collection from the persistent storage. Set this to true to force a refetch. If this is a detailed collection(for example, in an order hierarchy a order with all of its orderdetails), it can be necessary to set it to true, to overwrite possible local changes made to an orderdetail. When this method is called on an order, typically set it to true to refresh the potentially outdated details.</param>
		''' <returns>The collection object requested. If the fetch logic found nothing, this will result in an empty collection.</returns>
		Public Function GetMultiInventoryItemCollectionViaInventoryStock(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
			' The collection's own factory is passed on, so the one-argument form never changes
			' the factory.
			Return GetMultiInventoryItemCollectionViaInventoryStock(forceFetch, _inventoryItemCollectionViaInventoryStock.EntityFactoryToUse)
		End Function

		''' <summary>retrieves, if necessary, all related entities stored in the collection field with fieldname InventoryItemCollectionViaInventoryStock. As a new InventoryStock can be fetched before the related entities were fetched, this method is used to assure they are fetched, and therefore available.</summary>
		''' <param name="forceFetch">If true, it will discard any changes currently in the collection and refetch it from the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if a different factory has to be used for fetching.</param>
		''' <returns>The collection object requested. If the fetch logic found nothing, this will result in an empty collection.</returns>
		Public Overridable Function GetMultiInventoryItemCollectionViaInventoryStock(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
			' Loads only when not yet loaded, when forceFetch is set or when the always-fetch flag
			' is set. It never loads while the entity is being serialized, deserialized or used in
			' a designer, so a lazy load cannot start a query during those phases. Or does not
			' short-circuit, so all three flags are read on every call.
			If ( Not Me._alreadyFetchedInventoryItemCollectionViaInventoryStock Or forceFetch Or Me._alwaysFetchInventoryItemCollectionViaInventoryStock) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlisting the collection makes its fetch run inside this entity's transaction.
				' The check keeps the collection from being added a second time.
				If Me.ParticipatesInTransaction AndAlso Not Me._inventoryItemCollectionViaInventoryStock.ParticipatesInTransaction
					Me.Transaction.Add(DirectCast(Me._inventoryItemCollectionViaInventoryStock, ITransactionalElement))
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate keeps only rows tied to this warehouse's StrWarehouseId. The alias
				' names the warehouse side of the relations passed to GetMulti below, so the
				' predicate and those relations must agree on it.
				filter.Add(New FieldCompareValuePredicate(WarehouseFields.StrWarehouseId, ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
				' Set the collection's SuppressClearInGetMulti property to true to prevent it from being cleared
				' upon a GetMulti if it wasn't fetched before
				Me._inventoryItemCollectionViaInventoryStock.SuppressClearInGetMulti=not forceFetch
				' A Nothing factory leaves the collection's current factory in place.
				If (Not entityFactoryToUse Is Nothing) Then 
					Me._inventoryItemCollectionViaInventoryStock.EntityFactoryToUse = entityFactoryToUse
				End if 
				' The field name string picks the relations used for the joins, so it must match
				' the collection field's name exactly.
				Me._inventoryItemCollectionViaInventoryStock.GetMulti(filter, Me.GetRelationsForField("InventoryItemCollectionViaInventoryStock"))
				' This is reset right after the fetch, so later GetMulti calls on the same
				' collection from other code clear it as usual.
				Me._inventoryItemCollectionViaInventoryStock.SuppressClearInGetMulti=false
				' The flag is set even when nothing was found, so an empty result is not queried
				' again until forceFetch or the always-fetch flag asks for it.
				Me._alreadyFetchedInventoryItemCollectionViaInventoryStock = True
			End If

			' The same collection instance comes back on every call, and callers holding it see
			' later refetches.
			Return Me._inventoryItemCollectionViaInventoryStock
		End Function

		''' <summary> Sets the collection parameters for the collection for 'InventoryItemCollectionViaInventoryStock'. These settings will be taken into account
		''' when the property InventoryItemCollectionViaInventoryStock is requested or GetMultiInventoryItemCollectionViaInventoryStock is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaInventoryStock(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' These values apply only to the next fetch. Once the collection is marked as fetched,
			' they take effect only after a call with forceFetch or with the always-fetch flag
			' set.
			Me._inventoryItemCollectionViaInventoryStock.SortClauses = sortClauses
			Me._inventoryItemCollectionViaInventoryStock.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>retrieves, if necessary, all related entities stored in the collection field with fieldname VendorCollectionViaAssetPurchase. As a new AssetPurchase can be fetched before the related entities were fetched, this method is used to assure they are fetched, and therefore available.</summary>
		''' <param name="forceFetch">if the entity / collection was fetched before (IsComplete = true), it will not refetch the entity collection from the persistent storage. Set this to true to force a refetch. If this is a detailed collection(for example, in an order hierarchy a order with all of its orderdetails), it can be necessary to set it to true, to overwrite possible local changes made to an orderdetail. When this method is called on an order, typically set it to true to refresh the potentially outdated details.</param>
		''' <returns>The collection object requested. If the fetch logic found nothing, this will result in an empty collection.</returns>
		Public Function GetMultiVendorCollectionViaAssetPurchase(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' The collection's own factory is passed on, so this form leaves the factory
			' unchanged.
			Return GetMultiVendorCollectionViaAssetPurchase(forceFetch, _vendorCollectionViaAssetPurchase.EntityFactoryToUse)
		End Function

		''' <summary>retrieves, if necessary, all related entities stored in the collection field with fieldname VendorCollectionViaAssetPurchase. As a new AssetPurchase can be fetched before the related entities were fetched, this method is used to assure they are fetched, and therefore available.</summary>
		''' <param name="forceFetch">If true, it will discard any changes currently in the collection and refetch it from the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if a different factory has to be used for fetching.</param>
		''' <returns>The collection object requested. If the fetch logic found nothing, this will result in an empty collection.</returns>
		Public Overridable Function GetMultiVendorCollectionViaAssetPurchase(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' Loading follows the same rules as the inventory item getter: it is guarded by the
			' fetched, force and always-fetch flags, enlisted in the transaction and filtered on
			' this warehouse's id.
			If ( Not Me._alreadyFetchedVendorCollectionViaAssetPurchase Or forceFetch Or Me._alwaysFetchVendorCollectionViaAssetPurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._vendorCollectionViaAssetPurchase.ParticipatesInTransaction
					Me.Transaction.Add(DirectCast(Me._vendorCollectionViaAssetPurchase, ITransactionalElement))
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(WarehouseFields.StrWarehouseId, ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
				' Set the collection's SuppressClearInGetMulti property to true to prevent it from being cleared
				' upon a GetMulti if it wasn't fetched before
				Me._vendorCollectionViaAssetPurchase.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then 
					Me._vendorCollectionViaAssetPurchase.EntityFactoryToUse = entityFactoryToUse
				End if 
				' The field name string must match the collection field's name, because it selects
				' the joins for this fetch.
				Me._vendorCollectionViaAssetPurchase.GetMulti(filter, Me.GetRelationsForField("VendorCollectionViaAssetPurchase"))
				Me._vendorCollectionViaAssetPurchase.SuppressClearInGetMulti=false
				' An empty result also counts as fetched, so it is not queried again without
				' forceFetch.
				Me._alreadyFetchedVendorCollectionViaAssetPurchase = True
			End If

			Return Me._vendorCollectionViaAssetPurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaAssetPurchase'. These settings will be taken into account
		''' when the property VendorCollectionViaAssetPurchase is requested or GetMultiVendorCollectionViaAssetPurchase is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaAssetPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' The values apply to the next fetch only.
			Me._vendorCollectionViaAssetPurchase.SortClauses = sortClauses
			Me._vendorCollectionViaAssetPurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>retrieves, if necessary, all related entities stored in the collection field with fieldname VendorCollectionViaPurchaseReturn. As a new PurchaseReturn can be fetched before the related entities were fetched, this method is used to assure they are fetched, and therefore available.</summary>
		''' <param name="forceFetch">if the entity / collection was fetched before (IsComplete = true), it will not refetch the entity collection from the persistent storage. Set this to true to force a refetch. If this is a detailed collection(for example, in an order hierarchy a order with all of its orderdetails), it can be necessary to set it to true, to overwrite possible local changes made to an orderdetail. When this method is called on an order, typically set it to true to refresh the potentially outdated details.</param>
		''' <returns>The collection object requested. If the fetch logic found nothing, this will result in an empty collection.</returns>
		Public Function GetMultiVendorCollectionViaPurchaseReturn(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' The collection's own factory is passed on, so this form leaves the factory
			' unchanged.
			Return GetMultiVendorCollectionViaPurchaseReturn(forceFetch, _vendorCollectionViaPurchaseReturn.EntityFactoryToUse)
		End Function

		''' <summary>retrieves, if necessary, all related entities stored in the collection field with fieldname VendorCollectionViaPurchaseReturn. As a new PurchaseReturn can be fetched before the related entities were fetched, this method is used to assure they are fetched, and therefore available.</summary>
		''' <param name="forceFetch">If true, it will discard any changes currently in the collection and refetch it from the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if a different factory has to be used for fetching.</param>
		''' <returns>The collection object requested. If the fetch logic found nothing, this will result in an empty collection.</returns>
		Public Overridable Function GetMultiVendorCollectionViaPurchaseReturn(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' This getter follows the same loading rules as the other collection getters in this
			' class.
			If ( Not Me._alreadyFetchedVendorCollectionViaPurchaseReturn Or forceFetch Or Me._alwaysFetchVendorCollectionViaPurchaseReturn) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._vendorCollectionViaPurchaseReturn.ParticipatesInTransaction
					Me.Transaction.Add(DirectCast(Me._vendorCollectionViaPurchaseReturn, ITransactionalElement))
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(WarehouseFields.StrWarehouseId, ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
				' Set the collection's SuppressClearInGetMulti property to true to prevent it from being cleared
				' upon a GetMulti if it wasn't fetched before
				Me._vendorCollectionViaPurchaseReturn.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then 
					Me._vendorCollectionViaPurchaseReturn.EntityFactoryToUse = entityFactoryToUse
				End if 
				' The field name string must match the collection field's name.
				Me._vendorCollectionViaPurchaseReturn.GetMulti(filter, Me.GetRelationsForField("VendorCollectionViaPurchaseReturn"))
				Me._vendorCollectionViaPurchaseReturn.SuppressClearInGetMulti=false
				' An empty result also counts as fetched.
				Me._alreadyFetchedVendorCollectionViaPurchaseReturn = True
			End If

			Return Me._vendorCollectionViaPurchaseReturn
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaPurchaseReturn'. These settings will be taken into account
		''' when the property VendorCollectionViaPurchaseReturn is requested or GetMultiVendorCollectionViaPurchaseReturn is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaPurchaseReturn(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' The values apply to the next fetch only.
			Me._vendorCollectionViaPurchaseReturn.SortClauses = sortClauses
			Me._vendorCollectionViaPurchaseReturn.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>retrieves, if necessary, all related entities stored in the collection field with fieldname VendorCollectionViaPurchase. As a new Purchase can be fetched before the related entities were fetched, this method is used to assure they are fetched, and therefore available.</summary>
		''' <param name="forceFetch">if the entity / collection was fetched before (IsComplete = true), it will not refetch the entity collection from the persistent storage. Set this to true to force a refetch. If this is a detailed collection(for example, in an order hierarchy a order with all of its orderdetails), it can be necessary to set it to true, to overwrite possible local changes made to an orderdetail. When this method is called on an order, typically set it to true to refresh the potentially outdated details.</param>
		''' <returns>The collection object requested. If the fetch logic found nothing, this will result in an empty collection.</returns>
		Public Function GetMultiVendorCollectionViaPurchase(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' The collection's own factory is passed on, so this form leaves the factory
			' unchanged.
			Return GetMultiVendorCollectionViaPurchase(forceFetch, _vendorCollectionViaPurchase.EntityFactoryToUse)
		End Function

		''' <summary>retrieves, if necessary, all related entities stored in the collection field with fieldname VendorCollectionViaPurchase. As a new Purchase can be fetched before the related entities were fetched, this method is used to assure they are fetched, and therefore available.</summary>
		''' <param name="forceFetch">If true, it will discard any changes currently in the collection and refetch it from the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if a different factory has to be used for fetching.</param>
		''' <returns>The collection object requested. If the fetch logic found nothing, this will result in an empty collection.</returns>
		Public Overridable Function GetMultiVendorCollectionViaPurchase(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' This getter follows the same loading rules as the other collection getters in this
			' class.
			If ( Not Me._alreadyFetchedVendorCollectionViaPurchase Or forceFetch Or Me._alwaysFetchVendorCollectionViaPurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._vendorCollectionViaPurchase.ParticipatesInTransaction
					Me.Transaction.Add(DirectCast(Me._vendorCollectionViaPurchase, ITransactionalElement))
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(WarehouseFields.StrWarehouseId, ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
				' Set the collection's SuppressClearInGetMulti property to true to prevent it from being cleared
				' upon a GetMulti if it wasn't fetched before
				Me._vendorCollectionViaPurchase.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then 
					Me._vendorCollectionViaPurchase.EntityFactoryToUse = entityFactoryToUse
				End if 
				' The field name string must match the collection field's name.
				Me._vendorCollectionViaPurchase.GetMulti(filter, Me.GetRelationsForField("VendorCollectionViaPurchase"))
				Me._vendorCollectionViaPurchase.SuppressClearInGetMulti=false
				Me._alreadyFetchedVendorCollectionViaPurchase = True
			End If

			Return Me._vendorCollectionViaPurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaPurchase'. These settings will be taken into account
		''' when the property VendorCollectionViaPurchase is requested or GetMultiVendorCollectionViaPurchase is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' The values apply to the next fetch only.
			Me._vendorCollectionViaPurchase.SortClauses = sortClauses
			Me._vendorCollectionViaPurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>retrieves, if necessary, all related entities stored in the collection field with fieldname VendorCollectionViaPurchaseOrder. As a new PurchaseOrder can be fetched before the related entities were fetched, this method is used to assure they are fetched, and therefore available.</summary>
		''' <param name="forceFetch">if the entity / collection was fetched before (IsComplete = true), it will not refetch the entity collection from the persistent storage. Set this to true to force a refetch. If this is a detailed collection(for example, in an order hierarchy a order with all of its orderdetails), it can be necessary to set it to true, to overwrite possible local changes made to an orderdetail. When this method is called on an order, typically set it to true to refresh the potentially outdated details.</param>
		''' <returns>The collection object requested. If the fetch logic found nothing, this will result in an empty collection.</returns>
		Public Function GetMultiVendorCollectionViaPurchaseOrder(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' The collection's own factory is passed on, so this form leaves the factory
			' unchanged.
			Return GetMultiVendorCollectionViaPurchaseOrder(forceFetch, _vendorCollectionViaPurchaseOrder.EntityFactoryToUse)
		End Function

		''' <summary>retrieves, if necessary, all related entities stored in the collection field with fieldname VendorCollectionViaPurchaseOrder. As a new PurchaseOrder can be fetched before the related entities were fetched, this method is used to assure they are fetched, and therefore available.</summary>
		''' <param name="forceFetch">If true, it will discard any changes currently in the collection and refetch it from the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if a different factory has to be used for fetching.</param>
		''' <returns>The collection object requested. If the fetch logic found nothing, this will result in an empty collection.</returns>
		Public Overridable Function GetMultiVendorCollectionViaPurchaseOrder(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' This getter follows the same loading rules as the other collection getters in this
			' class.
			If ( Not Me._alreadyFetchedVendorCollectionViaPurchaseOrder Or forceFetch Or Me._alwaysFetchVendorCollectionViaPurchaseOrder) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._vendorCollectionViaPurchaseOrder.ParticipatesInTransaction
					Me.Transaction.Add(DirectCast(Me._vendorCollectionViaPurchaseOrder, ITransactionalElement))
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(WarehouseFields.StrWarehouseId, ComparisonOperator.Equal, Me.StrWarehouseId, "WarehouseEntity__"))
				' Set the collection's SuppressClearInGetMulti property to true to prevent it from being cleared
				' upon a GetMulti if it wasn't fetched before
				Me._vendorCollectionViaPurchaseOrder.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then 
					Me._vendorCollectionViaPurchaseOrder.EntityFactoryToUse = entityFactoryToUse
				End if 
				' The field name string must match the collection field's name.
				Me._vendorCollectionViaPurchaseOrder.GetMulti(filter, Me.GetRelationsForField("VendorCollectionViaPurchaseOrder"))
				Me._vendorCollectionViaPurchaseOrder.SuppressClearInGetMulti=false
				Me._alreadyFetchedVendorCollectionViaPurchaseOrder = True
			End If

			Return Me._vendorCollectionViaPurchaseOrder
		End Function

		''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaPurchaseOrder'. These settings will be taken into account
		''' when the property VendorCollectionViaPurchaseOrder is requested or GetMultiVendorCollectionViaPurchaseOrder is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset on retrieval.</param>
		Public Overridable Sub SetCollectionParametersVendorCollectionViaPurchaseOrder(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' The values apply to the next fetch only.
			Me._vendorCollectionViaPurchaseOrder.SortClauses = sortClauses
			Me._vendorCollectionViaPurchaseOrder.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub



		''' <summary>retrieves the related entity of type 'AccountEntity' stored in field 'AccountSalesIncome'.</summary>		
		Public Overridable Function GetSingleAccountSalesIncome() As AccountEntity
			' Passing false still loads on the first call and whenever the always-fetch flag is
			' set.
			Return Me.GetSingleAccountSalesIncome(false)
		End Function


		''' <summary>retrieves the related entity of type 'AccountEntity' stored in field 'AccountSalesIncome'</summary>
		''' <param name="forceFetch">Forces the entity to reload, overwriting any changes made to it.</param>		
		Public Overridable Function GetSingleAccountSalesIncome(forceFetch As Boolean) As AccountEntity
			' This uses the same guard as the collection getters: nothing loads during
			' serialization, deserialization or design mode.
			If (Not Me._alreadyFetchedAccountSalesIncome Or forceFetch Or Me._alwaysFetchAccountSalesIncome) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode
				' When this check says no lazy load should happen, no query runs below and
				' fetchResult stays False.
				Dim wasLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrSalesIncomeAccountId)
				' The candidate is created before the outcome is known so it can join the
				' transaction before FetchUsingPK runs. If nothing is loaded, it is taken out
				' again below.
				Dim newEntity As AccountEntity = New AccountEntity()
				If Me.ParticipatesInTransaction
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = False
				If wasLazyLoading Then 
					' This looks up the account whose key is StrSalesIncomeAccountId, and
					' FetchUsingPK returns False when no row matches.
					fetchResult = newEntity.FetchUsingPK(StrSalesIncomeAccountId)
				End if 
				If fetchResult Then 
					If (Not Me.ActiveContext Is Nothing) Then
						' The context hands back the instance it already tracks for this key, if
						' it has one, so one account row maps to one object within the context.
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.AccountSalesIncome = newEntity
				ElseIf Me._accountSalesIncomeReturnsNewIfNotFound Then 
					' With the returns-new flag set, an empty new AccountEntity is assigned when a
					' lookup was tried and missed, or when no account is held yet. If no lookup
					' was tried, an account already held is kept.
					If (wasLazyLoading OrElse (Not wasLazyLoading AndAlso Me._accountSalesIncome Is Nothing)) Then 
						Me.AccountSalesIncome = newEntity
					End If
				Else
					' Without the flag, a missed or skipped lookup sets the reference to Nothing
					' and replaces any account held before.
					Me.AccountSalesIncome = Nothing
				End If
				' Unlike the collection getters, a miss leaves this flag False, so the next call
				' tries again.
				Me._alreadyFetchedAccountSalesIncome = fetchResult
				' The unused candidate leaves the transaction, so it does not stay a participant.
				If Me.ParticipatesInTransaction AndAlso Not fetchResult
					Me.Transaction.Remove(newEntity)
				End If
			End If

			' The result can be Nothing or an empty new entity, following the rules above.
			Return Me._accountSalesIncome
		End Function

		''' <summary>retrieves the related entity of type 'AccountEntity' stored in field 'Account'.</summary>		
		Public Overridable Function GetSingleAccount() As AccountEntity
			' Passing false still loads on the first call and whenever the always-fetch flag is
			' set.
			Return Me.GetSingleAccount(false)
		End Function


		''' <summary>retrieves the related entity of type 'AccountEntity' stored in field 'Account'</summary>
		''' <param name="forceFetch">Forces the entity to reload, overwriting any changes made to it.</param>		
		Public Overridable Function GetSingleAccount(forceFetch As Boolean) As AccountEntity
			If (Not Me._alreadyFetchedAccount Or forceFetch Or Me._alwaysFetchAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode
				' Although the field is named Account, this getter uses the relation and key for
				' StrSalesReturnAccountId.
				Dim wasLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrSalesReturnAccountId)
				Dim newEntity As AccountEntity = New AccountEntity()
				If Me.ParticipatesInTransaction
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = False
				If wasLazyLoading Then 
					' The key looked up is StrSalesReturnAccountId. FetchUsingPK returns False
					' when no row matches.
					fetchResult = newEntity.FetchUsingPK(StrSalesReturnAccountId)
				End if 
				If fetchResult Then 
					If (Not Me.ActiveContext Is Nothing) Then
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.Account = newEntity
				ElseIf Me._accountReturnsNewIfNotFound Then 
					' The same returns-new rules apply as in GetSingleAccountSalesIncome.
					If (wasLazyLoading OrElse (Not wasLazyLoading AndAlso Me._account Is Nothing)) Then 
						Me.Account = newEntity
					End If
				Else
					Me.Account = Nothing
				End If
				' A miss leaves the flag False, so the next call tries again.
				Me._alreadyFetchedAccount = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult
					Me.Transaction.Remove(newEntity)
				End If
			End If

			Return Me._account
		End Function

		''' <summary>retrieves the related entity of type 'AccountEntity' stored in field 'AccountCostOfSales'.</summary>		
		Public Overridable Function GetSingleAccountCostOfSales() As AccountEntity
			' Passing false still loads on the first call and whenever the always-fetch flag is
			' set.
			Return Me.GetSingleAccountCostOfSales(false)
		End Function


		''' <summary>retrieves the related entity of type 'AccountEntity' stored in field 'AccountCostOfSales'</summary>
		''' <param name="forceFetch">Forces the entity to reload, overwriting any changes made to it.</param>		
		Public Overridable Function GetSingleAccountCostOfSales(forceFetch As Boolean) As AccountEntity
			If (Not Me._alreadyFetchedAccountCostOfSales Or forceFetch Or Me._alwaysFetchAccountCostOfSales) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode
				' The relation and key used here are those for StrCostOfSalesAccountId, and
				' loading follows the same rules as GetSingleAccountSalesIncome.
				Dim wasLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrCostOfSalesAccountId)
				Dim newEntity As AccountEntity = New AccountEntity()
				If Me.ParticipatesInTransaction
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = False
				If wasLazyLoading Then 
					fetchResult = newEntity.FetchUsingPK(StrCostOfSalesAccountId)
				End if 
				If fetchResult Then 
					If (Not Me.ActiveContext Is Nothing) Then
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.AccountCostOfSales = newEntity
				ElseIf Me._accountCostOfSalesReturnsNewIfNotFound Then 
					If (wasLazyLoading OrElse (Not wasLazyLoading AndAlso Me._accountCostOfSales Is Nothing)) Then 
						Me.AccountCostOfSales = newEntity
					End If
				Else
					Me.AccountCostOfSales = Nothing
				End If
				' A miss leaves the flag False, so the next call tries again.
				Me._alreadyFetchedAccountCostOfSales = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult
					Me.Transaction.Remove(newEntity)
				End If
			End If

			Return Me._accountCostOfSales
		End Function

		''' <summary>retrieves the related entity of type 'AccountEntity' stored in field 'AccountInventoryAssets'.</summary>		
		Public Overridable Function GetSingleAccountInventoryAssets() As AccountEntity
			' Passing false still loads on the first call and whenever the always-fetch flag is
			' set.
			Return Me.GetSingleAccountInventoryAssets(false)
		End Function


		''' <summary>retrieves the related entity of type 'AccountEntity' stored in field 'AccountInventoryAssets'</summary>
		''' <param name="forceFetch">Forces the entity to reload, overwriting any changes made to it.</param>		
		Public Overridable Function GetSingleAccountInventoryAssets(forceFetch As Boolean) As AccountEntity
			If (Not Me._alreadyFetchedAccountInventoryAssets Or forceFetch Or Me._alwaysFetchAccountInventoryAssets) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode
				' The relation and key used here are those for StrInventoryAssetsAccountId, and
				' loading follows the same rules as GetSingleAccountSalesIncome.
				Dim wasLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrInventoryAssetsAccountId)
				Dim newEntity As AccountEntity = New AccountEntity()
				If Me.ParticipatesInTransaction
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = False
				If wasLazyLoading Then 
					fetchResult = newEntity.FetchUsingPK(StrInventoryAssetsAccountId)
				End if 
				If fetchResult Then 
					If (Not Me.ActiveContext Is Nothing) Then
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.AccountInventoryAssets = newEntity
				ElseIf Me._accountInventoryAssetsReturnsNewIfNotFound Then 
					If (wasLazyLoading OrElse (Not wasLazyLoading AndAlso Me._accountInventoryAssets Is Nothing)) Then 
						Me.AccountInventoryAssets = newEntity
					End If
				Else
					Me.AccountInventoryAssets = Nothing
				End If
				' A miss leaves the flag False, so the next call tries again.
				Me._alreadyFetchedAccountInventoryAssets = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult
					Me.Transaction.Remove(newEntity)
				End If
			End If

			Return Me._accountInventoryAssets
		End Function


		''' <summary>
		''' This passes this entity's context to every related collection and held account, so
		''' objects loaded through them are tracked in the same context. The collections are used
		''' without a Nothing check, so they must exist before this runs.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			Me._assetPurchase.ActiveContext = Me.ActiveContext
			Me._assetWaste.ActiveContext = Me.ActiveContext
			Me._customerAssetSale.ActiveContext = Me.ActiveContext
			Me._customerDeliveryNote.ActiveContext = Me.ActiveContext
			Me._customerQuotation.ActiveContext = Me.ActiveContext
			Me._customerReturn.ActiveContext = Me.ActiveContext
			Me._customerSale.ActiveContext = Me.ActiveContext
			Me._inventoryStock.ActiveContext = Me.ActiveContext
			Me._pos.ActiveContext = Me.ActiveContext
			Me._purchase.ActiveContext = Me.ActiveContext
			Me._purchaseOrder.ActiveContext = Me.ActiveContext
			Me._purchaseReturn.ActiveContext = Me.ActiveContext
			Me._stockAdjustment.ActiveContext = Me.ActiveContext
			Me._stockTransferWarehouseTo.ActiveContext = Me.ActiveContext
			Me._stockTransferWarehouseFrom.ActiveContext = Me.ActiveContext
			Me._stockWaste.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaCustomerAssetSale.ActiveContext = Me.ActiveContext
			Me._cashAccountCollectionViaCustomerSale.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaPurchase.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaAssetPurchase.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaPurchaseReturn.ActiveContext = Me.ActiveContext
			Me._currencyCollectionViaPurchaseOrder.ActiveContext = Me.ActiveContext
			Me._customerCollectionViaCustomerSale.ActiveContext = Me.ActiveContext
			Me._customerCollectionViaCustomerAssetSale.ActiveContext = Me.ActiveContext
			Me._customerCollectionViaPos.ActiveContext = Me.ActiveContext
			Me._customerCollectionViaCustomerDeliveryNote.ActiveContext = Me.ActiveContext
			Me._customerCollectionViaCustomerQuotation.ActiveContext = Me.ActiveContext
			Me._customerCollectionViaCustomerReturn.ActiveContext = Me.ActiveContext
			Me._employeeCollectionViaCustomerAssetSale.ActiveContext = Me.ActiveContext
			Me._employeeCollectionViaCustomerSale.ActiveContext = Me.ActiveContext
			Me._employeeCollectionViaCustomerQuotation.ActiveContext = Me.ActiveContext
			Me._inventoryItemCollectionViaInventoryStock.ActiveContext = Me.ActiveContext
			Me._vendorCollectionViaAssetPurchase.ActiveContext = Me.ActiveContext
			Me._vendorCollectionViaPurchaseReturn.ActiveContext = Me.ActiveContext
			Me._vendorCollectionViaPurchase.ActiveContext = Me.ActiveContext
			Me._vendorCollectionViaPurchaseOrder.ActiveContext = Me.ActiveContext
			' The single account references stay Nothing until they are assigned or loaded, which
			' is why each one is checked.
			If Not _accountSalesIncome Is Nothing Then
				Me._accountSalesIncome.ActiveContext = Me.ActiveContext
			End If
			If Not _account Is Nothing Then
				Me._account.ActiveContext = Me.ActiveContext
			End If
			If Not _accountCostOfSales Is Nothing Then
				Me._accountCostOfSales.ActiveContext = Me.ActiveContext
			End If
			If Not _accountInventoryAssets Is Nothing Then
				Me._accountInventoryAssets.ActiveContext = Me.ActiveContext
			End If
		End Sub

		Protected Overrides Function InsertEntity() As Boolean
			' The entity's transaction goes to the DAO with the fields, so the insert runs in it
			' when the entity takes part in one. The DAO's Boolean result is returned unchanged.
			Dim dao As DaoClasses.WarehouseDAO = CType(Me.CreateDAOInstance(), DaoClasses.WarehouseDAO)
			return dao.AddNew(Me.Fields, Me.Transaction) 
		End Function
		
		Protected Overrides Function UpdateEntity() As Boolean
			' The update receives this entity's fields and transaction, and the DAO's Boolean
			' result is returned unchanged.
			Dim dao As DaoClasses.WarehouseDAO = CType(Me.CreateDAOInstance(), DaoClasses.WarehouseDAO)
			return dao.UpdateExisting(Me.Fields, Me.Transaction) 
		End Function			
		
		''' <summary>
		''' The restriction goes to the DAO with the fields, to limit which rows this update may
		''' change.
		''' </summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As DaoClasses.WarehouseDAO = CType(Me.CreateDAOInstance(), DaoClasses.WarehouseDAO)
			return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function	
		
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' Here the fields are created before InitClassMembers runs. IsNew is True, so saving
			' this entity inserts a row.
			Me.OnInitializing()
			Me.Fields = Me.CreateFields()

			Me.IsNew = True

			Me.Validator = validatorToUse
			Me.InitClassMembers()

			Me.OnInitialized()
		End Sub
		
		Protected Overridable Function CreateFields() As IEntityFields
			' The field set comes from the factory for EntityType.WarehouseEntity, and the DAO
			' calls above read these fields.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WarehouseEntity)
		End Function

		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Transactions created by this entity are of this library's Transaction type, with the
			' given isolation level and name.
			Return New Transaction(levelOfIsolation, name)
		End Function
		
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The keys match the related field names. Dictionary.Add throws on a repeated key, so
			' each name may appear only once. The four account entries may hold Nothing.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("AccountSalesIncome", Me._accountSalesIncome)
			toReturn.Add("Account", Me._account)
			toReturn.Add("AccountCostOfSales", Me._accountCostOfSales)
			toReturn.Add("AccountInventoryAssets", Me._accountInventoryAssets)
			toReturn.Add("AssetPurchase", Me._assetPurchase)
			toReturn.Add("AssetWaste", Me._assetWaste)
			toReturn.Add("CustomerAssetSale", Me._customerAssetSale)
			toReturn.Add("CustomerDeliveryNote", Me._customerDeliveryNote)
			toReturn.Add("CustomerQuotation", Me._customerQuotation)
			toReturn.Add("CustomerReturn", Me._customerReturn)
			toReturn.Add("CustomerSale", Me._customerSale)
			toReturn.Add("InventoryStock", Me._inventoryStock)
			toReturn.Add("Pos", Me._pos)
			toReturn.Add("Purchase", Me._purchase)
			toReturn.Add("PurchaseOrder", Me._purchaseOrder)
			toReturn.Add("PurchaseReturn", Me._purchaseReturn)
			toReturn.Add("StockAdjustment", Me._stockAdjustment)
			toReturn.Add("StockTransferWarehouseTo", Me._stockTransferWarehouseTo)
			toReturn.Add("StockTransferWarehouseFrom", Me._stockTransferWarehouseFrom)
			toReturn.Add("StockWaste", Me._stockWaste)
			toReturn.Add("CashAccountCollectionViaCustomerAssetSale", Me._cashAccountCollectionViaCustomerAssetSale)
			toReturn.Add("CashAccountCollectionViaCustomerSale", Me._cashAccountCollectionViaCustomerSale)
			toReturn.Add("CurrencyCollectionViaPurchase", Me._currencyCollectionViaPurchase)
			toReturn.Add("CurrencyCollectionViaAssetPurchase", Me._currencyCollectionViaAssetPurchase)
			toReturn.Add("CurrencyCollectionViaPurchaseReturn", Me._currencyCollectionViaPurchaseReturn)
			toReturn.Add("CurrencyCollectionViaPurchaseOrder", Me._currencyCollectionViaPurchaseOrder)
			toReturn.Add("CustomerCollectionViaCustomerSale", Me._customerCollectionViaCustomerSale)
			toReturn.Add("CustomerCollectionViaCustomerAssetSale", Me._customerCollectionViaCustomerAssetSale)
			toReturn.Add("CustomerCollectionViaPos", Me._customerCollectionViaPos)
			toReturn.Add("CustomerCollectionViaCustomerDeliveryNote", Me._customerCollectionViaCustomerDeliveryNote)
			toReturn.Add("CustomerCollectionViaCustomerQuotation", Me._customerCollectionViaCustomerQuotation)
			toReturn.Add("CustomerCollectionViaCustomerReturn", Me._customerCollectionViaCustomerReturn)
			toReturn.Add("EmployeeCollectionViaCustomerAssetSale", Me._employeeCollectionViaCustomerAssetSale)
			toReturn.Add("EmployeeCollectionViaCustomerSale", Me._employeeCollectionViaCustomerSale)
			toReturn.Add("EmployeeCollectionViaCustomerQuotation", Me._employeeCollectionViaCustomerQuotation)
			toReturn.Add("InventoryItemCollectionViaInventoryStock", Me._inventoryItemCollectionViaInventoryStock)
			toReturn.Add("VendorCollectionViaAssetPurchase", Me._vendorCollectionViaAssetPurchase)
			toReturn.Add("VendorCollectionViaPurchaseReturn", Me._vendorCollectionViaPurchaseReturn)
			toReturn.Add("VendorCollectionViaPurchase", Me._vendorCollectionViaPurchase)
			toReturn.Add("VendorCollectionViaPurchaseOrder", Me._vendorCollectionViaPurchaseOrder)
			Return toReturn
		End Function		
		
		Protected Overridable Sub InitClassFetch(ByVal strWarehouseId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' Here InitClassMembers runs before CreateFields, the reverse of the order in
			' InitClassEmpty.
			Me.OnInitializing()

			Me.Validator = validator
			Me.InitClassMembers()
			Me.Fields = Me.CreateFields()

			' obtain the entity from the database
			Dim converted As Boolean = Me.Fetch(strWarehouseId, prefetchPathToUse, Nothing, Nothing)
			' Fetch reports whether a row was found. When none is found, the entity stays new, so
			' a later save inserts instead of updating.
			Me.IsNew = Not converted
			Me.OnInitialized()
		End Sub		
	End Class
End Namespace
