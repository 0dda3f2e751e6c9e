Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase
		
#Region "Class Member Declarations"
		''' <summary>
		''' Declared WithEvents so members of this class can handle the collections' events with
		''' Handles clauses.
		''' </summary>
		Private WithEvents _paymentTypeCollectionViaCustomerPaymentVoucher As PaymentTypeCollection
		Private WithEvents _paymentTypeCollectionViaEmployeeSalaryDetail As PaymentTypeCollection
		Private WithEvents _purchaseCollectionViaPurchaseCost As PurchaseCollection
		Private WithEvents _purchaseCostTypeCollectionViaPurchaseCost As PurchaseCostTypeCollection
		''' <summary>
		''' There is one list per linking record type, so a vendor reached through purchases and one
		''' reached through purchase orders are kept in separate lists.
		''' </summary>
		Private WithEvents _vendorCollectionViaAssetPurchase As VendorCollection
		Private WithEvents _vendorCollectionViaPurchase As VendorCollection
		Private WithEvents _vendorCollectionViaServicePurchase As VendorCollection
		Private WithEvents _vendorCollectionViaPurchaseReturn As VendorCollection
		Private WithEvents _vendorCollectionViaPurchaseOrder As VendorCollection
		Private WithEvents _vendorCollectionViaPurchaseCost As VendorCollection
		Private WithEvents _warehouseCollectionViaPurchase As WarehouseCollection
		Private WithEvents _warehouseCollectionViaAssetPurchase As WarehouseCollection
		Private WithEvents _warehouseCollectionViaPurchaseReturn As WarehouseCollection
		Private WithEvents _warehouseCollectionViaPurchaseOrder As WarehouseCollection

#End Region
		
#Region "Class Property Declarations"
#End Region
	
		''' <summary>
		''' The shared constructor runs once per type, before the first instance is made or a shared
		''' member is used, so the custom property tables are set up before any of the constructors
		''' below run.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
	
		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			InitClassEmpty(Nothing)
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="strCurrencyId">PK value for Currency which data should be fetched into this Currency object</param>
		Public Sub New(strCurrencyId As String)
			MyBase.New()
			' With no prefetch path, related data is not prefetched by this fetch.
			InitClassFetch(strCurrencyId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCurrencyId">PK value for Currency which data should be fetched into this Currency object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(strCurrencyId As String, prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			InitClassFetch(strCurrencyId, Nothing, prefetchPathToUse)
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="strCurrencyId">PK value for Currency which data should be fetched into this Currency object</param>
		''' <param name="validator">The custom validator object for this CurrencyEntity</param>
		Public Sub New(strCurrencyId As String, validator As IValidator)
			MyBase.New()
			InitClassFetch(strCurrencyId, validator, Nothing)
		End Sub

	End Class
End Namespace
