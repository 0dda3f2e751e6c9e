Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Namespace EntityClasses
	Partial Public MustInherit Class WarehouseEntityBase
		Inherits CommonEntityBase

		''' <summary>Gets / sets whether the related entities of type 'CurrencyEntity' fetched via AssetPurchase should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchCurrencyCollectionViaAssetPurchase() As Boolean
			Get
				return _alwaysFetchCurrencyCollectionViaAssetPurchase
			End Get
			Set
				' This only stores the flag. No fetch happens at the moment it is set.
				_alwaysFetchCurrencyCollectionViaAssetPurchase = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CurrencyEntity' fetched via AssetPurchase were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedCurrencyCollectionViaAssetPurchase() As Boolean
			Get
				return _alreadyFetchedCurrencyCollectionViaAssetPurchase
			End Get
			Set
				' The collection is cleared only on a change from True to False, and only if it
				' has been created. Clear empties the existing instance rather than replacing it,
				' so a caller still holding the collection sees it empty, not stale. Setting True
				' neither fetches nor fills anything.
				If _alreadyFetchedCurrencyCollectionViaAssetPurchase AndAlso Not value AndAlso Not _currencyCollectionViaAssetPurchase Is Nothing
					_currencyCollectionViaAssetPurchase.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaAssetPurchase = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'CurrencyEntity' fetched via PurchaseReturn.</summary>
 		Public Overridable ReadOnly Property CurrencyCollectionViaPurchaseReturn() As CurrencyCollection
			Get
				' The collection is read-only and filled by fetching, not by assignment. Passing
				' False does not force a fetch, so an already fetched collection is returned as it
				' is.
				Return GetMultiCurrencyCollectionViaPurchaseReturn(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CurrencyEntity' fetched via PurchaseReturn should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchCurrencyCollectionViaPurchaseReturn() As Boolean
			Get
				return _alwaysFetchCurrencyCollectionViaPurchaseReturn
			End Get
			Set
				_alwaysFetchCurrencyCollectionViaPurchaseReturn = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CurrencyEntity' fetched via PurchaseReturn were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedCurrencyCollectionViaPurchaseReturn() As Boolean
			Get
				return _alreadyFetchedCurrencyCollectionViaPurchaseReturn
			End Get
			Set
				' As for the asset purchase currencies, this clears only on a change from True to
				' False and only if the collection exists. The instance is kept and emptied.
				If _alreadyFetchedCurrencyCollectionViaPurchaseReturn AndAlso Not value AndAlso Not _currencyCollectionViaPurchaseReturn Is Nothing
					_currencyCollectionViaPurchaseReturn.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaPurchaseReturn = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'CurrencyEntity' fetched via PurchaseOrder.</summary>
 		Public Overridable ReadOnly Property CurrencyCollectionViaPurchaseOrder() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaPurchaseOrder(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CurrencyEntity' fetched via PurchaseOrder should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchCurrencyCollectionViaPurchaseOrder() As Boolean
			Get
				return _alwaysFetchCurrencyCollectionViaPurchaseOrder
			End Get
			Set
				_alwaysFetchCurrencyCollectionViaPurchaseOrder = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CurrencyEntity' fetched via PurchaseOrder were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedCurrencyCollectionViaPurchaseOrder() As Boolean
			Get
				return _alreadyFetchedCurrencyCollectionViaPurchaseOrder
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedCurrencyCollectionViaPurchaseOrder AndAlso Not value AndAlso Not _currencyCollectionViaPurchaseOrder Is Nothing
					_currencyCollectionViaPurchaseOrder.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaPurchaseOrder = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'CustomerEntity' fetched via CustomerSale.</summary>
 		Public Overridable ReadOnly Property CustomerCollectionViaCustomerSale() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerSale(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via CustomerSale should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchCustomerCollectionViaCustomerSale() As Boolean
			Get
				return _alwaysFetchCustomerCollectionViaCustomerSale
			End Get
			Set
				_alwaysFetchCustomerCollectionViaCustomerSale = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via CustomerSale were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedCustomerCollectionViaCustomerSale() As Boolean
			Get
				return _alreadyFetchedCustomerCollectionViaCustomerSale
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. Callers holding the collection see it emptied.
				If _alreadyFetchedCustomerCollectionViaCustomerSale AndAlso Not value AndAlso Not _customerCollectionViaCustomerSale Is Nothing
					_customerCollectionViaCustomerSale.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerSale = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'CustomerEntity' fetched via CustomerAssetSale.</summary>
 		Public Overridable ReadOnly Property CustomerCollectionViaCustomerAssetSale() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerAssetSale(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via CustomerAssetSale should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchCustomerCollectionViaCustomerAssetSale() As Boolean
			Get
				return _alwaysFetchCustomerCollectionViaCustomerAssetSale
			End Get
			Set
				_alwaysFetchCustomerCollectionViaCustomerAssetSale = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via CustomerAssetSale were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedCustomerCollectionViaCustomerAssetSale() As Boolean
			Get
				return _alreadyFetchedCustomerCollectionViaCustomerAssetSale
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedCustomerCollectionViaCustomerAssetSale AndAlso Not value AndAlso Not _customerCollectionViaCustomerAssetSale Is Nothing
					_customerCollectionViaCustomerAssetSale.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerAssetSale = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'CustomerEntity' fetched via Pos.</summary>
 		Public Overridable ReadOnly Property CustomerCollectionViaPos() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaPos(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via Pos should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchCustomerCollectionViaPos() As Boolean
			Get
				return _alwaysFetchCustomerCollectionViaPos
			End Get
			Set
				_alwaysFetchCustomerCollectionViaPos = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via Pos were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedCustomerCollectionViaPos() As Boolean
			Get
				return _alreadyFetchedCustomerCollectionViaPos
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedCustomerCollectionViaPos AndAlso Not value AndAlso Not _customerCollectionViaPos Is Nothing
					_customerCollectionViaPos.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaPos = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'CustomerEntity' fetched via CustomerDeliveryNote.</summary>
 		Public Overridable ReadOnly Property CustomerCollectionViaCustomerDeliveryNote() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerDeliveryNote(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via CustomerDeliveryNote should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchCustomerCollectionViaCustomerDeliveryNote() As Boolean
			Get
				return _alwaysFetchCustomerCollectionViaCustomerDeliveryNote
			End Get
			Set
				_alwaysFetchCustomerCollectionViaCustomerDeliveryNote = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via CustomerDeliveryNote were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedCustomerCollectionViaCustomerDeliveryNote() As Boolean
			Get
				return _alreadyFetchedCustomerCollectionViaCustomerDeliveryNote
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedCustomerCollectionViaCustomerDeliveryNote AndAlso Not value AndAlso Not _customerCollectionViaCustomerDeliveryNote Is Nothing
					_customerCollectionViaCustomerDeliveryNote.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerDeliveryNote = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'CustomerEntity' fetched via CustomerQuotation.</summary>
 		Public Overridable ReadOnly Property CustomerCollectionViaCustomerQuotation() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerQuotation(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via CustomerQuotation should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchCustomerCollectionViaCustomerQuotation() As Boolean
			Get
				return _alwaysFetchCustomerCollectionViaCustomerQuotation
			End Get
			Set
				_alwaysFetchCustomerCollectionViaCustomerQuotation = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via CustomerQuotation were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedCustomerCollectionViaCustomerQuotation() As Boolean
			Get
				return _alreadyFetchedCustomerCollectionViaCustomerQuotation
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedCustomerCollectionViaCustomerQuotation AndAlso Not value AndAlso Not _customerCollectionViaCustomerQuotation Is Nothing
					_customerCollectionViaCustomerQuotation.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerQuotation = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'CustomerEntity' fetched via CustomerReturn.</summary>
 		Public Overridable ReadOnly Property CustomerCollectionViaCustomerReturn() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerReturn(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via CustomerReturn should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchCustomerCollectionViaCustomerReturn() As Boolean
			Get
				return _alwaysFetchCustomerCollectionViaCustomerReturn
			End Get
			Set
				_alwaysFetchCustomerCollectionViaCustomerReturn = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'CustomerEntity' fetched via CustomerReturn were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedCustomerCollectionViaCustomerReturn() As Boolean
			Get
				return _alreadyFetchedCustomerCollectionViaCustomerReturn
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedCustomerCollectionViaCustomerReturn AndAlso Not value AndAlso Not _customerCollectionViaCustomerReturn Is Nothing
					_customerCollectionViaCustomerReturn.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerReturn = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'EmployeeEntity' fetched via CustomerAssetSale.</summary>
 		Public Overridable ReadOnly Property EmployeeCollectionViaCustomerAssetSale() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaCustomerAssetSale(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'EmployeeEntity' fetched via CustomerAssetSale should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchEmployeeCollectionViaCustomerAssetSale() As Boolean
			Get
				return _alwaysFetchEmployeeCollectionViaCustomerAssetSale
			End Get
			Set
				_alwaysFetchEmployeeCollectionViaCustomerAssetSale = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'EmployeeEntity' fetched via CustomerAssetSale were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedEmployeeCollectionViaCustomerAssetSale() As Boolean
			Get
				return _alreadyFetchedEmployeeCollectionViaCustomerAssetSale
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedEmployeeCollectionViaCustomerAssetSale AndAlso Not value AndAlso Not _employeeCollectionViaCustomerAssetSale Is Nothing
					_employeeCollectionViaCustomerAssetSale.Clear()
				End If
				_alreadyFetchedEmployeeCollectionViaCustomerAssetSale = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'EmployeeEntity' fetched via CustomerSale.</summary>
 		Public Overridable ReadOnly Property EmployeeCollectionViaCustomerSale() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaCustomerSale(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'EmployeeEntity' fetched via CustomerSale should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchEmployeeCollectionViaCustomerSale() As Boolean
			Get
				return _alwaysFetchEmployeeCollectionViaCustomerSale
			End Get
			Set
				_alwaysFetchEmployeeCollectionViaCustomerSale = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'EmployeeEntity' fetched via CustomerSale were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedEmployeeCollectionViaCustomerSale() As Boolean
			Get
				return _alreadyFetchedEmployeeCollectionViaCustomerSale
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedEmployeeCollectionViaCustomerSale AndAlso Not value AndAlso Not _employeeCollectionViaCustomerSale Is Nothing
					_employeeCollectionViaCustomerSale.Clear()
				End If
				_alreadyFetchedEmployeeCollectionViaCustomerSale = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'EmployeeEntity' fetched via CustomerQuotation.</summary>
 		Public Overridable ReadOnly Property EmployeeCollectionViaCustomerQuotation() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaCustomerQuotation(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'EmployeeEntity' fetched via CustomerQuotation should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchEmployeeCollectionViaCustomerQuotation() As Boolean
			Get
				return _alwaysFetchEmployeeCollectionViaCustomerQuotation
			End Get
			Set
				_alwaysFetchEmployeeCollectionViaCustomerQuotation = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'EmployeeEntity' fetched via CustomerQuotation were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedEmployeeCollectionViaCustomerQuotation() As Boolean
			Get
				return _alreadyFetchedEmployeeCollectionViaCustomerQuotation
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedEmployeeCollectionViaCustomerQuotation AndAlso Not value AndAlso Not _employeeCollectionViaCustomerQuotation Is Nothing
					_employeeCollectionViaCustomerQuotation.Clear()
				End If
				_alreadyFetchedEmployeeCollectionViaCustomerQuotation = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'InventoryItemEntity' fetched via InventoryStock.</summary>
 		Public Overridable ReadOnly Property InventoryItemCollectionViaInventoryStock() As InventoryItemCollection
			Get
				Return GetMultiInventoryItemCollectionViaInventoryStock(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'InventoryItemEntity' fetched via InventoryStock should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchInventoryItemCollectionViaInventoryStock() As Boolean
			Get
				return _alwaysFetchInventoryItemCollectionViaInventoryStock
			End Get
			Set
				_alwaysFetchInventoryItemCollectionViaInventoryStock = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'InventoryItemEntity' fetched via InventoryStock were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedInventoryItemCollectionViaInventoryStock() As Boolean
			Get
				return _alreadyFetchedInventoryItemCollectionViaInventoryStock
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedInventoryItemCollectionViaInventoryStock AndAlso Not value AndAlso Not _inventoryItemCollectionViaInventoryStock Is Nothing
					_inventoryItemCollectionViaInventoryStock.Clear()
				End If
				_alreadyFetchedInventoryItemCollectionViaInventoryStock = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'VendorEntity' fetched via AssetPurchase.</summary>
 		Public Overridable ReadOnly Property VendorCollectionViaAssetPurchase() As VendorCollection
			Get
				Return GetMultiVendorCollectionViaAssetPurchase(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'VendorEntity' fetched via AssetPurchase should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchVendorCollectionViaAssetPurchase() As Boolean
			Get
				return _alwaysFetchVendorCollectionViaAssetPurchase
			End Get
			Set
				_alwaysFetchVendorCollectionViaAssetPurchase = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'VendorEntity' fetched via AssetPurchase were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedVendorCollectionViaAssetPurchase() As Boolean
			Get
				return _alreadyFetchedVendorCollectionViaAssetPurchase
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedVendorCollectionViaAssetPurchase AndAlso Not value AndAlso Not _vendorCollectionViaAssetPurchase Is Nothing
					_vendorCollectionViaAssetPurchase.Clear()
				End If
				_alreadyFetchedVendorCollectionViaAssetPurchase = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'VendorEntity' fetched via PurchaseReturn.</summary>
 		Public Overridable ReadOnly Property VendorCollectionViaPurchaseReturn() As VendorCollection
			Get
				Return GetMultiVendorCollectionViaPurchaseReturn(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'VendorEntity' fetched via PurchaseReturn should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchVendorCollectionViaPurchaseReturn() As Boolean
			Get
				return _alwaysFetchVendorCollectionViaPurchaseReturn
			End Get
			Set
				_alwaysFetchVendorCollectionViaPurchaseReturn = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'VendorEntity' fetched via PurchaseReturn were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedVendorCollectionViaPurchaseReturn() As Boolean
			Get
				return _alreadyFetchedVendorCollectionViaPurchaseReturn
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedVendorCollectionViaPurchaseReturn AndAlso Not value AndAlso Not _vendorCollectionViaPurchaseReturn Is Nothing
					_vendorCollectionViaPurchaseReturn.Clear()
				End If
				_alreadyFetchedVendorCollectionViaPurchaseReturn = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'VendorEntity' fetched via Purchase.</summary>
 		Public Overridable ReadOnly Property VendorCollectionViaPurchase() As VendorCollection
			Get
				Return GetMultiVendorCollectionViaPurchase(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'VendorEntity' fetched via Purchase should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchVendorCollectionViaPurchase() As Boolean
			Get
				return _alwaysFetchVendorCollectionViaPurchase
			End Get
			Set
				_alwaysFetchVendorCollectionViaPurchase = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'VendorEntity' fetched via Purchase were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedVendorCollectionViaPurchase() As Boolean
			Get
				return _alreadyFetchedVendorCollectionViaPurchase
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedVendorCollectionViaPurchase AndAlso Not value AndAlso Not _vendorCollectionViaPurchase Is Nothing
					_vendorCollectionViaPurchase.Clear()
				End If
				_alreadyFetchedVendorCollectionViaPurchase = value
			End Set
		End Property


		''' <summary>Gets the related entities of type 'VendorEntity' fetched via PurchaseOrder.</summary>
 		Public Overridable ReadOnly Property VendorCollectionViaPurchaseOrder() As VendorCollection
			Get
				Return GetMultiVendorCollectionViaPurchaseOrder(False)
			End Get
		End Property

		''' <summary>Gets / sets whether the related entities of type 'VendorEntity' fetched via PurchaseOrder should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlwaysFetchVendorCollectionViaPurchaseOrder() As Boolean
			Get
				return _alwaysFetchVendorCollectionViaPurchaseOrder
			End Get
			Set
				_alwaysFetchVendorCollectionViaPurchaseOrder = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entities of type 'VendorEntity' fetched via PurchaseOrder were already fetched. Setting it to false, when it is true, clears the collection so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
 		Public Property AlreadyFetchedVendorCollectionViaPurchaseOrder() As Boolean
			Get
				return _alreadyFetchedVendorCollectionViaPurchaseOrder
			End Get
			Set
				' This clears only on a change from True to False and only if the collection
				' exists. The instance is kept and emptied.
				If _alreadyFetchedVendorCollectionViaPurchaseOrder AndAlso Not value AndAlso Not _vendorCollectionViaPurchaseOrder Is Nothing
					_vendorCollectionViaPurchaseOrder.Clear()
				End If
				_alreadyFetchedVendorCollectionViaPurchaseOrder = value
			End Set
		End Property


		''' <summary>Gets / sets the related sales income entity of type 'AccountEntity'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property AccountSalesIncome() As AccountEntity
			Get
				' The getter passes False and so does not force a fetch. To read the account
				' again, set AlreadyFetchedAccountSalesIncome to False or
				' AlwaysFetchAccountSalesIncome to True.
				Return GetSingleAccountSalesIncome(False)
			End Get
			Set
				' While deserializing, the relation is rebuilt with SetupSyncAccountSalesIncome
				' instead of SetRelatedEntity or UnsetRelatedEntity, so no link calls are made on
				' the object graph while it is still being rebuilt.
				If Me.IsDeserializing Then
					SetupSyncAccountSalesIncome(value)
				Else
					' Unlinking is done from the account currently held, so assigning Nothing when
					' no account is held does nothing.
					If value Is Nothing Then
						If Not _accountSalesIncome Is Nothing Then
							' "Warehouse__" names this relation on the account side. The four
							' account relations pass "Warehouse", "Warehouse_", "Warehouse__" and
							' "Warehouse___". They differ only in trailing underscores, so
							' trimming or swapping them links the account through the wrong
							' relation.
							_accountSalesIncome.UnsetRelatedEntity(Me, "Warehouse__")
						End If
					Else
						' The comparison is by reference. Assigning the instance already held is a
						' no-op, while an equal but different instance is linked again.
						If _accountSalesIncome IsNot value Then
							' The field _accountSalesIncome is not written in this setter. It
							' changes only through the relation calls made on the account, so
							' assigning here and reading the field straight after depends on those
							' calls.
							CType(value, IEntity).SetRelatedEntity(Me, "Warehouse__" )
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets whether the related sales income entity should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountSalesIncome() As Boolean
			Get
				return _alwaysFetchAccountSalesIncome
			End Get
			Set
				' This only stores the flag. The account is not fetched at the moment it is set.
				_alwaysFetchAccountSalesIncome = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related sales income entity was already fetched. Setting it to false, when it is true, drops the instance so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountSalesIncome() As Boolean
			Get
				return _alreadyFetchedAccountSalesIncome
			End Get
			Set
				' Only a change from True to False drops the held account. The field is set to
				' Nothing directly, without UnsetRelatedEntity, so the account is not told and no
				' unlink happens. Setting True fetches nothing.
				if _alreadyFetchedAccountSalesIncome AndAlso Not value Then
					_accountSalesIncome = Nothing
				End If
				_alreadyFetchedAccountSalesIncome = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related sales income entity will return a new, empty instance if it was fetched with no related entity available.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AccountSalesIncomeReturnsNewIfNotFound() As Boolean
			Get
				return _accountSalesIncomeReturnsNewIfNotFound
			End Get
			Set
				' This only stores the flag. It has an effect only when the account is next
				' fetched with no related row.
				_accountSalesIncomeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets the related entity of type 'AccountEntity'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				' The getter does not force a fetch. Use AlreadyFetchedAccount or
				' AlwaysFetchAccount to get a new read.
				Return GetSingleAccount(False)
			End Get
			Set
				' While deserializing, SetupSyncAccount is used instead of the link calls, as for
				' the other account relations.
				If Me.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					If value Is Nothing Then
						If Not _account Is Nothing Then
							' This follows the same pattern as AccountSalesIncome with relation
							' name "Warehouse___". Unlinking goes through the held account and
							' does nothing when none is held.
							_account.UnsetRelatedEntity(Me, "Warehouse___")
						End If
					Else
						If _account IsNot value Then
							' Only a different instance is linked, by reference. The field
							' _account changes only through the relation calls, not in this
							' setter.
							CType(value, IEntity).SetRelatedEntity(Me, "Warehouse___" )
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets whether the related account entity should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccount() As Boolean
			Get
				return _alwaysFetchAccount
			End Get
			Set
				_alwaysFetchAccount = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related account entity was already fetched. Setting it to false, when it is true, drops the instance so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				return _alreadyFetchedAccount
			End Get
			Set
				' Only a change from True to False drops the held account. No UnsetRelatedEntity
				' call is made, so the account side is not told.
				if _alreadyFetchedAccount AndAlso Not value Then
					_account = Nothing
				End If
				_alreadyFetchedAccount = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related account entity will return a new, empty instance if it was fetched with no related entity available.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				return _accountReturnsNewIfNotFound
			End Get
			Set
				_accountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets the related cost of sales entity of type 'AccountEntity'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property AccountCostOfSales() As AccountEntity
			Get
				' The getter does not force a fetch. Use AlreadyFetchedAccountCostOfSales or
				' AlwaysFetchAccountCostOfSales to get a new read.
				Return GetSingleAccountCostOfSales(False)
			End Get
			Set
				' While deserializing, SetupSyncAccountCostOfSales replaces the link calls.
				If Me.IsDeserializing Then
					SetupSyncAccountCostOfSales(value)
				Else
					If value Is Nothing Then
						If Not _accountCostOfSales Is Nothing Then
							' This follows the same pattern as AccountSalesIncome with relation
							' name "Warehouse", the only one of the four without an underscore.
							_accountCostOfSales.UnsetRelatedEntity(Me, "Warehouse")
						End If
					Else
						If _accountCostOfSales IsNot value Then
							' Only a different instance is linked. _accountCostOfSales is not
							' assigned here.
							CType(value, IEntity).SetRelatedEntity(Me, "Warehouse" )
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets whether the related cost of sales entity should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountCostOfSales() As Boolean
			Get
				return _alwaysFetchAccountCostOfSales
			End Get
			Set
				_alwaysFetchAccountCostOfSales = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related cost of sales entity was already fetched. Setting it to false, when it is true, drops the instance so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountCostOfSales() As Boolean
			Get
				return _alreadyFetchedAccountCostOfSales
			End Get
			Set
				' Only a change from True to False drops the held cost of sales account, without
				' unlinking it.
				if _alreadyFetchedAccountCostOfSales AndAlso Not value Then
					_accountCostOfSales = Nothing
				End If
				_alreadyFetchedAccountCostOfSales = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related cost of sales entity will return a new, empty instance if it was fetched with no related entity available.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AccountCostOfSalesReturnsNewIfNotFound() As Boolean
			Get
				return _accountCostOfSalesReturnsNewIfNotFound
			End Get
			Set
				_accountCostOfSalesReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets the related inventory assets entity of type 'AccountEntity'.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property AccountInventoryAssets() As AccountEntity
			Get
				' The getter does not force a fetch. Use AlreadyFetchedAccountInventoryAssets or
				' AlwaysFetchAccountInventoryAssets to get a new read.
				Return GetSingleAccountInventoryAssets(False)
			End Get
			Set
				' While deserializing, SetupSyncAccountInventoryAssets replaces the link calls.
				If Me.IsDeserializing Then
					SetupSyncAccountInventoryAssets(value)
				Else
					If value Is Nothing Then
						If Not _accountInventoryAssets Is Nothing Then
							' This follows the same pattern as AccountSalesIncome with relation
							' name "Warehouse_". Unlinking does nothing when no account is held.
							_accountInventoryAssets.UnsetRelatedEntity(Me, "Warehouse_")
						End If
					Else
						If _accountInventoryAssets IsNot value Then
							' Only a different instance is linked. _accountInventoryAssets is not
							' assigned here.
							CType(value, IEntity).SetRelatedEntity(Me, "Warehouse_" )
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets whether the related inventory assets entity should always be fetched or always re-fetched</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountInventoryAssets() As Boolean
			Get
				return _alwaysFetchAccountInventoryAssets
			End Get
			Set
				_alwaysFetchAccountInventoryAssets = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related inventory assets entity was already fetched. Setting it to false, when it is true, drops the instance so that a new fetch is done.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountInventoryAssets() As Boolean
			Get
				return _alreadyFetchedAccountInventoryAssets
			End Get
			Set
				' Only a change from True to False drops the held inventory assets account,
				' without unlinking it.
				if _alreadyFetchedAccountInventoryAssets AndAlso Not value Then
					_accountInventoryAssets = Nothing
				End If
				_alreadyFetchedAccountInventoryAssets = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related inventory assets entity will return a new, empty instance if it was fetched with no related entity available.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AccountInventoryAssetsReturnsNewIfNotFound() As Boolean
			Get
				return _accountInventoryAssetsReturnsNewIfNotFound
			End Get
			Set
				_accountInventoryAssetsReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>
		''' This is hidden from designers and left out of XML serialization because it describes the
		''' type, not the warehouse data.
		''' </summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' None must stay consistent with LLBLGenProIsSubType returning False, since the
				' warehouse is not part of an inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This is a fixed type value, the same for every warehouse instance. It is not
				' stored data and does not change at run time.
				Return CInt(EntityType.WarehouseEntity)
			End Get
		End Property

		''' <summary>Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Each value equals its field name, so renaming a related member means renaming the
			''' matching entry here as well.
			''' </summary>
			Public Shared ReadOnly AccountSalesIncome As String = "AccountSalesIncome"
			Public Shared ReadOnly Account As String = "Account"
			Public Shared ReadOnly AccountCostOfSales As String = "AccountCostOfSales"
			Public Shared ReadOnly AccountInventoryAssets As String = "AccountInventoryAssets"
			Public Shared ReadOnly AssetPurchase As String = "AssetPurchase"
			Public Shared ReadOnly AssetWaste As String = "AssetWaste"
			Public Shared ReadOnly CustomerAssetSale As String = "CustomerAssetSale"
			Public Shared ReadOnly CustomerDeliveryNote As String = "CustomerDeliveryNote"
			Public Shared ReadOnly CustomerQuotation As String = "CustomerQuotation"
			Public Shared ReadOnly CustomerReturn As String = "CustomerReturn"
			Public Shared ReadOnly CustomerSale As String = "CustomerSale"
			Public Shared ReadOnly InventoryStock As String = "InventoryStock"
			Public Shared ReadOnly Pos As String = "Pos"
			Public Shared ReadOnly Purchase As String = "Purchase"
			Public Shared ReadOnly PurchaseOrder As String = "PurchaseOrder"
			Public Shared ReadOnly PurchaseReturn As String = "PurchaseReturn"
			Public Shared ReadOnly StockAdjustment As String = "StockAdjustment"
			Public Shared ReadOnly StockTransferWarehouseTo As String = "StockTransferWarehouseTo"
			Public Shared ReadOnly StockTransferWarehouseFrom As String = "StockTransferWarehouseFrom"
			Public Shared ReadOnly StockWaste As String = "StockWaste"
			Public Shared ReadOnly CashAccountCollectionViaCustomerAssetSale As String = "CashAccountCollectionViaCustomerAssetSale"
			Public Shared ReadOnly CashAccountCollectionViaCustomerSale As String = "CashAccountCollectionViaCustomerSale"
			Public Shared ReadOnly CurrencyCollectionViaPurchase As String = "CurrencyCollectionViaPurchase"
			Public Shared ReadOnly CurrencyCollectionViaAssetPurchase As String = "CurrencyCollectionViaAssetPurchase"
			Public Shared ReadOnly CurrencyCollectionViaPurchaseReturn As String = "CurrencyCollectionViaPurchaseReturn"
			Public Shared ReadOnly CurrencyCollectionViaPurchaseOrder As String = "CurrencyCollectionViaPurchaseOrder"
			Public Shared ReadOnly CustomerCollectionViaCustomerSale As String = "CustomerCollectionViaCustomerSale"
			Public Shared ReadOnly CustomerCollectionViaCustomerAssetSale As String = "CustomerCollectionViaCustomerAssetSale"
			Public Shared ReadOnly CustomerCollectionViaPos As String = "CustomerCollectionViaPos"
			Public Shared ReadOnly CustomerCollectionViaCustomerDeliveryNote As String = "CustomerCollectionViaCustomerDeliveryNote"
			Public Shared ReadOnly CustomerCollectionViaCustomerQuotation As String = "CustomerCollectionViaCustomerQuotation"
			Public Shared ReadOnly CustomerCollectionViaCustomerReturn As String = "CustomerCollectionViaCustomerReturn"
			Public Shared ReadOnly EmployeeCollectionViaCustomerAssetSale As String = "EmployeeCollectionViaCustomerAssetSale"
			Public Shared ReadOnly EmployeeCollectionViaCustomerSale As String = "EmployeeCollectionViaCustomerSale"
			Public Shared ReadOnly EmployeeCollectionViaCustomerQuotation As String = "EmployeeCollectionViaCustomerQuotation"
			Public Shared ReadOnly InventoryItemCollectionViaInventoryStock As String = "InventoryItemCollectionViaInventoryStock"
			Public Shared ReadOnly VendorCollectionViaAssetPurchase As String = "VendorCollectionViaAssetPurchase"
			Public Shared ReadOnly VendorCollectionViaPurchaseReturn As String = "VendorCollectionViaPurchaseReturn"
			Public Shared ReadOnly VendorCollectionViaPurchase As String = "VendorCollectionViaPurchase"
			Public Shared ReadOnly VendorCollectionViaPurchaseOrder As String = "VendorCollectionViaPurchaseOrder"

			''' <summary>
			''' The private constructor means the class only holds shared names and cannot be
			''' created.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
