Imports System
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.Collections

Namespace EntityClasses
	Partial Public MustInherit Class VendorEntityBase
		Inherits CommonEntityBase

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: ManufacturerCollectionViaAsset. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory containing the logic to create a new instance of the object stored in the collection or requested entity</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Overridable Function GetMultiManufacturerCollectionViaAsset(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.ManufacturerCollection
			' Fetch when the collection was never loaded, when a refetch is forced, or when
			' always-fetch is set. For example, already fetched with forceFetch False and
			' always-fetch False skips the query and returns the loaded contents. No query runs
			' while serializing, deserializing or in design mode, so touching the property there
			' never reaches the database.
			If ((Not _alreadyFetchedManufacturerCollectionViaAsset) Or forceFetch Or _alwaysFetchManufacturerCollectionViaAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlists the collection so the fetch runs inside this entity's transaction. The
				' check keeps the collection from being added a second time on repeated fetches.
				If ParticipatesInTransaction AndAlso Not _manufacturerCollectionViaAsset.ParticipatesInTransaction Then
					Transaction.Add(_manufacturerCollectionViaAsset)
				End If

				Dim bucket As IPredicateExpression = New PredicateExpression()
				' Limits the rows to those linked to this vendor by its StrVendorId. The predicate
				' names the vendor table by the alias "VendorEntity__", so it only matches if the
				' relations from GetRelationsForField use that same alias for the vendor table.
				' Change both together.
				bucket.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))

				' A non-forced fetch tells GetMulti not to clear the collection first, so entities
				' already in it are kept. A forced fetch clears it and reloads only what the query
				' returns.
				_manufacturerCollectionViaAsset.SuppressClearInGetMulti = Not forceFetch

				' Nothing keeps the factory the collection already has. A factory passed here
				' stays on the collection for later fetches as well.
				If entityFactoryToUse IsNot Nothing Then
					_manufacturerCollectionViaAsset.EntityFactoryToUse = entityFactoryToUse
				End If
				_manufacturerCollectionViaAsset.GetMulti(bucket, GetRelationsForField("ManufacturerCollectionViaAsset"))
				' Resets the flag so that later GetMulti calls made directly on the collection
				' clear it as usual. Left True, those calls would add to whatever the collection
				' already holds.
				_manufacturerCollectionViaAsset.SuppressClearInGetMulti = False
				' Set only after GetMulti returns. If the fetch throws, the flag stays False and
				' the next call tries again.
				_alreadyFetchedManufacturerCollectionViaAsset = True
			End If
			Return _manufacturerCollectionViaAsset
		End Function

		''' <summary> Sets the collection parameters for the collection for 'ManufacturerCollectionViaAsset'. These settings will be taken into account
		''' when the property ManufacturerCollectionViaAsset is requested or GetMultiManufacturerCollectionViaAsset is called. </summary>
		Public Overridable Sub SetCollectionParametersManufacturerCollectionViaAsset(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only stores the settings. Nothing is fetched here, and already-loaded contents keep
			' their order and size until the next fetch that runs.
			_manufacturerCollectionViaAsset.SortClauses = sortClauses
			_manufacturerCollectionViaAsset.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: PaymentTypeCollectionViaVendorReceiptVoucher. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Function GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Passes the collection's current factory, so the overload below leaves the factory
			' unchanged.
			Return GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(forceFetch, _paymentTypeCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: PaymentTypeCollectionViaVendorReceiptVoucher. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory containing the logic to create a new instance of the object stored in the collection or requested entity</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Same rules as GetMultiManufacturerCollectionViaAsset. No query runs while
			' serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher) Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					Transaction.Add(_paymentTypeCollectionViaVendorReceiptVoucher)
				End If

				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))

				' A non-forced fetch keeps existing items, and a forced one clears first. The flag
				' is reset right after GetMulti.
				_paymentTypeCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_paymentTypeCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaVendorReceiptVoucher.GetMulti(bucket, GetRelationsForField("PaymentTypeCollectionViaVendorReceiptVoucher"))
				_paymentTypeCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = False
				' Set only after GetMulti returns, so a failed fetch is retried on the next call.
				_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = True
			End If
			Return _paymentTypeCollectionViaVendorReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaVendorReceiptVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaVendorReceiptVoucher is requested or GetMultiPaymentTypeCollectionViaVendorReceiptVoucher is called. </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only stores the settings. They take effect on the next fetch of this collection.
			_paymentTypeCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
			_paymentTypeCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: PaymentTypeCollectionViaVendorPaymentVoucher. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Function GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Passes the collection's current factory, so the factory is left unchanged.
			Return GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(forceFetch, _paymentTypeCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: PaymentTypeCollectionViaVendorPaymentVoucher. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory containing the logic to create a new instance of the object stored in the collection or requested entity</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Same rules as GetMultiManufacturerCollectionViaAsset. No query runs while
			' serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher) Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_paymentTypeCollectionViaVendorPaymentVoucher)
				End If

				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))

				' A non-forced fetch keeps existing items, and a forced one clears first. The flag
				' is reset right after GetMulti.
				_paymentTypeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_paymentTypeCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaVendorPaymentVoucher.GetMulti(bucket, GetRelationsForField("PaymentTypeCollectionViaVendorPaymentVoucher"))
				_paymentTypeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = True
			End If
			Return _paymentTypeCollectionViaVendorPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaVendorPaymentVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaVendorPaymentVoucher is requested or GetMultiPaymentTypeCollectionViaVendorPaymentVoucher is called. </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only stores the settings. They take effect on the next fetch of this collection.
			_paymentTypeCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			_paymentTypeCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: PurchaseCollectionViaPurchaseCost. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Function GetMultiPurchaseCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
			' Passes the collection's current factory, so the factory is left unchanged.
			Return GetMultiPurchaseCollectionViaPurchaseCost(forceFetch, _purchaseCollectionViaPurchaseCost.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: PurchaseCollectionViaPurchaseCost. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory containing the logic to create a new instance of the object stored in the collection or requested entity</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Overridable Function GetMultiPurchaseCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
			' Same rules as GetMultiManufacturerCollectionViaAsset. No query runs while
			' serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedPurchaseCollectionViaPurchaseCost) Or forceFetch Or _alwaysFetchPurchaseCollectionViaPurchaseCost) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _purchaseCollectionViaPurchaseCost.ParticipatesInTransaction Then
					Transaction.Add(_purchaseCollectionViaPurchaseCost)
				End If

				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))

				' A non-forced fetch keeps existing items, and a forced one clears first. The flag
				' is reset right after GetMulti.
				_purchaseCollectionViaPurchaseCost.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_purchaseCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
				End If
				_purchaseCollectionViaPurchaseCost.GetMulti(bucket, GetRelationsForField("PurchaseCollectionViaPurchaseCost"))
				_purchaseCollectionViaPurchaseCost.SuppressClearInGetMulti = False
				_alreadyFetchedPurchaseCollectionViaPurchaseCost = True
			End If
			Return _purchaseCollectionViaPurchaseCost
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PurchaseCollectionViaPurchaseCost'. These settings will be taken into account
		''' when the property PurchaseCollectionViaPurchaseCost is requested or GetMultiPurchaseCollectionViaPurchaseCost is called. </summary>
		Public Overridable Sub SetCollectionParametersPurchaseCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only stores the settings. They take effect on the next fetch of this collection.
			_purchaseCollectionViaPurchaseCost.SortClauses = sortClauses
			_purchaseCollectionViaPurchaseCost.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: PurchaseCostTypeCollectionViaPurchaseCost. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Function GetMultiPurchaseCostTypeCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection
			' Passes the collection's current factory, so the factory is left unchanged.
			Return GetMultiPurchaseCostTypeCollectionViaPurchaseCost(forceFetch, _purchaseCostTypeCollectionViaPurchaseCost.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: PurchaseCostTypeCollectionViaPurchaseCost. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory containing the logic to create a new instance of the object stored in the collection or requested entity</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Overridable Function GetMultiPurchaseCostTypeCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection
			' Same rules as GetMultiManufacturerCollectionViaAsset. No query runs while
			' serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost) Or forceFetch Or _alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _purchaseCostTypeCollectionViaPurchaseCost.ParticipatesInTransaction Then
					Transaction.Add(_purchaseCostTypeCollectionViaPurchaseCost)
				End If

				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))

				' A non-forced fetch keeps existing items, and a forced one clears first. The flag
				' is reset right after GetMulti.
				_purchaseCostTypeCollectionViaPurchaseCost.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_purchaseCostTypeCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
				End If
				_purchaseCostTypeCollectionViaPurchaseCost.GetMulti(bucket, GetRelationsForField("PurchaseCostTypeCollectionViaPurchaseCost"))
				_purchaseCostTypeCollectionViaPurchaseCost.SuppressClearInGetMulti = False
				_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = True
			End If
			Return _purchaseCostTypeCollectionViaPurchaseCost
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PurchaseCostTypeCollectionViaPurchaseCost'. These settings will be taken into account
		''' when the property PurchaseCostTypeCollectionViaPurchaseCost is requested or GetMultiPurchaseCostTypeCollectionViaPurchaseCost is called. </summary>
		Public Overridable Sub SetCollectionParametersPurchaseCostTypeCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only stores the settings. They take effect on the next fetch of this collection.
			_purchaseCostTypeCollectionViaPurchaseCost.SortClauses = sortClauses
			_purchaseCostTypeCollectionViaPurchaseCost.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: WarehouseCollectionViaPurchaseOrder. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Function GetMultiWarehouseCollectionViaPurchaseOrder(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passes the collection's current factory, so the factory is left unchanged.
			Return GetMultiWarehouseCollectionViaPurchaseOrder(forceFetch, _warehouseCollectionViaPurchaseOrder.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: WarehouseCollectionViaPurchaseOrder. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory containing the logic to create a new instance of the object stored in the collection or requested entity</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Overridable Function GetMultiWarehouseCollectionViaPurchaseOrder(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Same rules as GetMultiManufacturerCollectionViaAsset. No query runs while
			' serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedWarehouseCollectionViaPurchaseOrder) Or forceFetch Or _alwaysFetchWarehouseCollectionViaPurchaseOrder) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _warehouseCollectionViaPurchaseOrder.ParticipatesInTransaction Then
					Transaction.Add(_warehouseCollectionViaPurchaseOrder)
				End If

				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))

				' A non-forced fetch keeps existing items, and a forced one clears first. The flag
				' is reset right after GetMulti.
				_warehouseCollectionViaPurchaseOrder.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaPurchaseOrder.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaPurchaseOrder.GetMulti(bucket, GetRelationsForField("WarehouseCollectionViaPurchaseOrder"))
				_warehouseCollectionViaPurchaseOrder.SuppressClearInGetMulti = False
				_alreadyFetchedWarehouseCollectionViaPurchaseOrder = True
			End If
			Return _warehouseCollectionViaPurchaseOrder
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaPurchaseOrder'. These settings will be taken into account
		''' when the property WarehouseCollectionViaPurchaseOrder is requested or GetMultiWarehouseCollectionViaPurchaseOrder is called. </summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaPurchaseOrder(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only stores the settings. They take effect on the next fetch of this collection.
			_warehouseCollectionViaPurchaseOrder.SortClauses = sortClauses
			_warehouseCollectionViaPurchaseOrder.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: WarehouseCollectionViaPurchaseReturn. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Function GetMultiWarehouseCollectionViaPurchaseReturn(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passes the collection's current factory, so the factory is left unchanged.
			Return GetMultiWarehouseCollectionViaPurchaseReturn(forceFetch, _warehouseCollectionViaPurchaseReturn.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: WarehouseCollectionViaPurchaseReturn. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory containing the logic to create a new instance of the object stored in the collection or requested entity</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Overridable Function GetMultiWarehouseCollectionViaPurchaseReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Same rules as GetMultiManufacturerCollectionViaAsset. No query runs while
			' serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedWarehouseCollectionViaPurchaseReturn) Or forceFetch Or _alwaysFetchWarehouseCollectionViaPurchaseReturn) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _warehouseCollectionViaPurchaseReturn.ParticipatesInTransaction Then
					Transaction.Add(_warehouseCollectionViaPurchaseReturn)
				End If

				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))

				' A non-forced fetch keeps existing items, and a forced one clears first. The flag
				' is reset right after GetMulti.
				_warehouseCollectionViaPurchaseReturn.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaPurchaseReturn.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaPurchaseReturn.GetMulti(bucket, GetRelationsForField("WarehouseCollectionViaPurchaseReturn"))
				_warehouseCollectionViaPurchaseReturn.SuppressClearInGetMulti = False
				_alreadyFetchedWarehouseCollectionViaPurchaseReturn = True
			End If
			Return _warehouseCollectionViaPurchaseReturn
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaPurchaseReturn'. These settings will be taken into account
		''' when the property WarehouseCollectionViaPurchaseReturn is requested or GetMultiWarehouseCollectionViaPurchaseReturn is called. </summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaPurchaseReturn(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only stores the settings. They take effect on the next fetch of this collection.
			_warehouseCollectionViaPurchaseReturn.SortClauses = sortClauses
			_warehouseCollectionViaPurchaseReturn.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: WarehouseCollectionViaPurchase. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Function GetMultiWarehouseCollectionViaPurchase(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passes the collection's current factory, so the factory is left unchanged.
			Return GetMultiWarehouseCollectionViaPurchase(forceFetch, _warehouseCollectionViaPurchase.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: WarehouseCollectionViaPurchase. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory containing the logic to create a new instance of the object stored in the collection or requested entity</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Overridable Function GetMultiWarehouseCollectionViaPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Same rules as GetMultiManufacturerCollectionViaAsset. No query runs while
			' serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedWarehouseCollectionViaPurchase) Or forceFetch Or _alwaysFetchWarehouseCollectionViaPurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _warehouseCollectionViaPurchase.ParticipatesInTransaction Then
					Transaction.Add(_warehouseCollectionViaPurchase)
				End If

				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))

				' A non-forced fetch keeps existing items, and a forced one clears first. The flag
				' is reset right after GetMulti.
				_warehouseCollectionViaPurchase.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaPurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaPurchase.GetMulti(bucket, GetRelationsForField("WarehouseCollectionViaPurchase"))
				_warehouseCollectionViaPurchase.SuppressClearInGetMulti = False
				_alreadyFetchedWarehouseCollectionViaPurchase = True
			End If
			Return _warehouseCollectionViaPurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaPurchase'. These settings will be taken into account
		''' when the property WarehouseCollectionViaPurchase is requested or GetMultiWarehouseCollectionViaPurchase is called. </summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only stores the settings. They take effect on the next fetch of this collection.
			_warehouseCollectionViaPurchase.SortClauses = sortClauses
			_warehouseCollectionViaPurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: WarehouseCollectionViaAssetPurchase. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Function GetMultiWarehouseCollectionViaAssetPurchase(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passes the collection's current factory, so the factory is left unchanged.
			Return GetMultiWarehouseCollectionViaAssetPurchase(forceFetch, _warehouseCollectionViaAssetPurchase.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entities stored in the property: WarehouseCollectionViaAssetPurchase. </summary>
		''' <param name="forceFetch">Flag to indicate The encapsulated resultset should be requeried from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory containing the logic to create a new instance of the object stored in the collection or requested entity</param>
		''' <returns>Filled related entity property if necessary, and returns the contents of this property.</returns>
		Public Overridable Function GetMultiWarehouseCollectionViaAssetPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Same rules as GetMultiManufacturerCollectionViaAsset. No query runs while
			' serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedWarehouseCollectionViaAssetPurchase) Or forceFetch Or _alwaysFetchWarehouseCollectionViaAssetPurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _warehouseCollectionViaAssetPurchase.ParticipatesInTransaction Then
					Transaction.Add(_warehouseCollectionViaAssetPurchase)
				End If

				Dim bucket As IPredicateExpression = New PredicateExpression()
				bucket.Add(New FieldCompareValuePredicate(VendorFields.StrVendorId, ComparisonOperator.Equal, StrVendorId, "VendorEntity__"))

				' A non-forced fetch keeps existing items, and a forced one clears first. The flag
				' is reset right after GetMulti.
				_warehouseCollectionViaAssetPurchase.SuppressClearInGetMulti = Not forceFetch

				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaAssetPurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaAssetPurchase.GetMulti(bucket, GetRelationsForField("WarehouseCollectionViaAssetPurchase"))
				_warehouseCollectionViaAssetPurchase.SuppressClearInGetMulti = False
				_alreadyFetchedWarehouseCollectionViaAssetPurchase = True
			End If
			Return _warehouseCollectionViaAssetPurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaAssetPurchase'. These settings will be taken into account
		''' when the property WarehouseCollectionViaAssetPurchase is requested or GetMultiWarehouseCollectionViaAssetPurchase is called. </summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaAssetPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only stores the settings. They take effect on the next fetch of this collection.
			_warehouseCollectionViaAssetPurchase.SortClauses = sortClauses
			_warehouseCollectionViaAssetPurchase.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves in a lazy-loading manner the related entity stored in the property: Account. </summary>
		''' <returns>Filled related entity property if necessary or already filled, null otherwise.</returns>
		''' <remarks>If the property contains no NEW account or the related account isn't fetched yet, it will attempt to fetch it from the persistent storage.</remarks>
		Public Overridable Function GetSingleAccount() As AccountEntity
			' Same as GetSingleAccount(False). The fetch is still skipped once the account has
			' been fetched, unless always-fetch is set.
			Return GetSingleAccount(False)
		End Function

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entity stored in the property: Account. </summary>
		''' <remarks> If 1) forceFetch is set to true or the property doesn't contain a (NEW) entity yet or the related entity isn't fetched yet, it will
		''' attempt to fetch it from the persistent storage. </remarks>
		''' <param name="forceFetch">Flag to indicate if the related entity has to be refetched from the database, regardless of the fact if it's already
		''' fetched. </param>
		''' <returns>Filled related entity property if necessary or already filled, null otherwise.</returns>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			If ((Not _alreadyFetchedAccount) Or forceFetch Or _alwaysFetchAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				' When lazy loading may not occur for this relation, no query is sent and
				' fetchResult stays False.
				Dim shouldProcess As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				Dim newEntity As AccountEntity = New AccountEntity()
				' Enlisted before FetchUsingPK so that the read takes part in the transaction.
				If ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If

				fetchResult = False
				If shouldProcess Then
					' Looks the account up by this vendor's StrAccountId value.
					fetchResult = newEntity.FetchUsingPK(StrAccountId)
				End If
				If fetchResult Then
					If Not ActiveContext Is Nothing Then
						' With an active context, the instance the context already tracks for this
						' account replaces the fresh one, so one account row maps to one object
						' within that context. The removal below only runs when the fetch failed,
						' so this swap never affects which entity is removed.
						newEntity = CType(ActiveContext.Get(newEntity), AccountEntity)
					End If
					Account = newEntity
				Else
					If _accountReturnsNewIfNotFound Then
						' When lazy loading is not allowed for this relation, an account already
						' held is kept, and the blank entity is only used if nothing is set. When
						' a fetch was attempted and found no row, the blank entity replaces
						' whatever was there. The test reduces to shouldProcess OrElse _account Is
						' Nothing.
						If shouldProcess OrElse ((Not shouldProcess) AndAlso _account Is Nothing) Then
							Account = newEntity
						End If
					Else
						' Without the new-if-not-found option, a failed or skipped fetch sets
						' Account to Nothing, clearing any account that was set before.
						Account = Nothing
					End If
				End If
				' Only a successful fetch marks the account as fetched. A failed or skipped fetch
				' leaves the flag False, so the next call queries again.
				_alreadyFetchedAccount = fetchResult
				' The new entity was enlisted before the fetch. When no row was read it is taken
				' out again, so the transaction does not carry an entity it never loaded.
				If ParticipatesInTransaction AndAlso (Not fetchResult) Then
					Transaction.Remove(newEntity)
				End If
			End If
			Return _account
		End Function

		''' <summary> Retrieves in a lazy-loading manner the related entity stored in the property: Currency. </summary>
		''' <returns>Filled related entity property if necessary or already filled, null otherwise.</returns>
		''' <remarks>If the property contains no NEW currency or the related currency isn't fetched yet, it will attempt to fetch it from the persistent storage.</remarks>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			' Same as GetSingleCurrency(False).
			Return GetSingleCurrency(False)
		End Function

		''' <summary> Retrieves in a lazy-loading manner (if forceFetch is false) the related entity stored in the property: Currency. </summary>
		''' <remarks> If 1) forceFetch is set to true or the property doesn't contain a (NEW) entity yet or the related entity isn't fetched yet, it will
		''' attempt to fetch it from the persistent storage. </remarks>
		''' <param name="forceFetch">Flag to indicate if the related entity has to be refetched from the database, regardless of the fact if it's already
		''' fetched. </param>
		''' <returns>Filled related entity property if necessary or already filled, null otherwise.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			If ((Not _alreadyFetchedCurrency) Or forceFetch Or _alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				' Same rules as GetSingleAccount. When lazy loading may not occur for this
				' relation, no query is sent and fetchResult stays False.
				Dim shouldProcess As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim newEntity As CurrencyEntity = New CurrencyEntity()
				If ParticipatesInTransaction Then
					' Enlisted before FetchUsingPK so that the read takes part in the transaction.
					Transaction.Add(newEntity)
				End If

				fetchResult = False
				If shouldProcess Then
					fetchResult = newEntity.FetchUsingPK(StrCurrencyId)
				End If
				If fetchResult Then
					If Not ActiveContext Is Nothing Then
						' The context's tracked instance replaces the fresh one. Removal below
						' only happens when the fetch failed, so this swap never affects it.
						newEntity = CType(ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Currency = newEntity
				Else
					If _currencyReturnsNewIfNotFound Then
						' A held currency is kept when no fetch was allowed. After a failed fetch
						' the blank entity replaces it.
						If shouldProcess OrElse ((Not shouldProcess) AndAlso _currency Is Nothing) Then
							Currency = newEntity
						End If
					Else
						' A failed or skipped fetch clears any currency set before.
						Currency = Nothing
					End If
				End If
				' A failed or skipped fetch leaves the flag False, so the next call queries again.
				_alreadyFetchedCurrency = fetchResult
				' Takes the unloaded entity back out of the transaction.
				If ParticipatesInTransaction AndAlso (Not fetchResult) Then
					Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function

	End Class


End Namespace
