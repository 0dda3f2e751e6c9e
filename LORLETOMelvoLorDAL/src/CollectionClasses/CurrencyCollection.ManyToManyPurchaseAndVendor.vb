' Fills this currency collection from the database with the currencies that a CurrencyDAO selects
' for one related entity: a payment type, purchase, purchase cost type or vendor, linked through
' the entity named after "Via" in each method name. For each such route, short overloads fill in
' defaults and pass on to one of two working overloads. One is paged and takes a page number and
' size. The other is Overridable and takes a prefetch path. Both working overloads clear the
' collection unless SuppressClearInGetMulti is set, create a new DAO and hand it this collection,
' the current Transaction and EntityFactoryToUse, then return the DAO's Boolean result unchanged.
Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.Validation

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace CollectionClasses
	Partial Public Class CurrencyCollection 
		Inherits EntityCollectionBase(Of CurrencyEntity)
		
		''' <summary>
		''' This overload keeps the caller's limit and sort and appends the literals 0, 0. Those are
		''' two Integers, so overload resolution binds the call to the paged overload below, not the
		''' prefetch one, and this route never uses a prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression) as Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		''' <summary>
		''' This is the paged working overload for the MiscellaneousRevenue route. It sends
		''' pageNumber and pageSize to the DAO unchanged, so any call that arrives through a shorter
		''' overload reaches the DAO with page 0 and size 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, pageNumber as Integer, pageSize as Integer) as Boolean
			' Clearing first makes the fetch replace the current contents. When
			' SuppressClearInGetMulti is set, entities already in the collection stay in place
			' while the DAO fills it, which lets a caller gather results from several routes into
			' one collection.
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			' A new DAO comes from DAOFactory on every call, and no DAO is kept between fetches.
			' Only the collection itself carries state across calls: its Transaction,
			' EntityFactoryToUse, limit and sort.
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Me is the target, so the DAO fills this instance rather than building a new
			' collection. Passing Transaction lets the read take part in whatever transaction the
			' collection belongs to. EntityFactoryToUse decides which entity objects are created
			' for the rows.
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' This two-argument prefetch overload takes the collection's own MaxNumberOfItemsToReturn
		''' and SortClauses. It then calls the four-argument overload whose last parameter is an
		''' IPrefetchPath. That target is Overridable, so a derived class that overrides it also
		''' changes what this overload does.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance as IEntity, prefetchPathToUse as IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the prefetch working overload for MiscellaneousRevenue. It has no paging
		''' parameters, and the paged overload has no prefetch path, so a caller must pick either
		''' paging or prefetching for one fetch.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, prefetchPathToUse as IPrefetchPath) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The prefetch path goes to the DAO together with the payment type instance, which the
			' DAO uses to choose which currencies to load.
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the one-argument entry for the MiscellaneousPayment route. Example: a call with
		''' a payment type becomes (paymentType, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0).
		''' That call lands in the paged overload below with page 0 and size 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance as IEntity) as Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression) as Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, pageNumber as Integer, pageSize as Integer) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The steps are the same as in the MiscellaneousRevenue paged overload, but the call
			' goes to the DAO's MiscellaneousPayment method. paymentTypeInstance is typed only as
			' IEntity, so nothing here checks its concrete type before it reaches the DAO.
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance as IEntity, prefetchPathToUse as IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' A derived collection that overrides this prefetch overload also changes the two-argument
		''' prefetch overload just above, because that overload calls through here.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, prefetchPathToUse as IPrefetchPath) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The CustomerPaymentVoucher route starts here. Defaults are read from the collection's
		''' properties at the moment of the call, so changing MaxNumberOfItemsToReturn or
		''' SortClauses beforehand changes what this overload fetches.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance as IEntity) as Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression) as Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, pageNumber as Integer, pageSize as Integer) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This calls the DAO's CustomerPaymentVoucher method with the payment type and paging
			' values, after the same optional clear.
			Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance as IEntity, prefetchPathToUse as IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the prefetch working overload for CustomerPaymentVoucher. Its clear-then-fetch
		''' order matches the other routes, so prefetched related data is loaded into a collection
		''' that starts empty unless clearing is suppressed.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, prefetchPathToUse as IPrefetchPath) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The EmployeeSalaryDetail route is keyed by a payment type instance, like the three
		''' routes above, but it is linked through a different entity.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance as IEntity) as Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression) as Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, pageNumber as Integer, pageSize as Integer) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The results depend on the DAO's EmployeeSalaryDetail method. This overload only
			' passes the key entity, limit, sort and paging values through.
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance as IEntity, prefetchPathToUse as IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the Overridable prefetch overload for EmployeeSalaryDetail, and the two-argument
		''' prefetch shortcut above relies on it.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, prefetchPathToUse as IPrefetchPath) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' In the PurchaseCost route the key is a purchase, not a payment type. The overload chain
		''' is unchanged: one argument becomes five, with the collection's defaults and 0, 0 for
		''' paging.
		''' </summary>
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance as IEntity) as Boolean
			Return GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression) as Boolean
			Return GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, pageNumber as Integer, pageSize as Integer) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' purchaseInstance goes to the DAO's PurchaseCost method as the entity that picks the
			' currencies.
			Return dao.GetMultiUsingPurchaseCollectionViaPurchaseCost(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, purchaseInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance as IEntity, prefetchPathToUse as IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the prefetch working overload for the purchase route, cleared and fetched in the
		''' same order as the paged overload.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPurchaseCollectionViaPurchaseCost(purchaseInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, prefetchPathToUse as IPrefetchPath) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			Return dao.GetMultiUsingPurchaseCollectionViaPurchaseCost(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, purchaseInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This route is also linked through PurchaseCost, but it selects currencies by a purchase
		''' cost type instead of a purchase. The two routes call different DAO methods and do not
		''' share results.
		''' </summary>
		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance as IEntity) as Boolean
			Return GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression) as Boolean
			Return GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, pageNumber as Integer, pageSize as Integer) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The purchase cost type instance and the paging values go to the DAO's
			' PurchaseCostType method.
			Return dao.GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, purchaseCostTypeInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance as IEntity, prefetchPathToUse as IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		Public Overridable Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, prefetchPathToUse as IPrefetchPath) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This is the prefetch variant for the purchase cost type route, sending the prefetch
			' path with the key entity.
			Return dao.GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, purchaseCostTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The AssetPurchase route takes a vendor as its key. This is the first of three vendor
		''' routes, each linked through a different entity.
		''' </summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(vendorInstance as IEntity) as Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(vendorInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression) as Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		Public Function GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(vendorInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, pageNumber as Integer, pageSize as Integer) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This calls the DAO's AssetPurchase method with the vendor and the paging values.
			Return dao.GetMultiUsingVendorCollectionViaAssetPurchase(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(vendorInstance as IEntity, prefetchPathToUse as IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaAssetPurchase(vendorInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, prefetchPathToUse as IPrefetchPath) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This is the prefetch fetch for the AssetPurchase route. Overriding the enclosing
			' method changes the two-argument shortcut as well.
			Return dao.GetMultiUsingVendorCollectionViaAssetPurchase(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The vendor route through Purchase starts here. The collection's current limit and sort
		''' become the defaults.
		''' </summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchase(vendorInstance as IEntity) as Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaPurchase(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchase(vendorInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression) as Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaPurchase(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchase(vendorInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, pageNumber as Integer, pageSize as Integer) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This is the paged DAO call for the vendor route through Purchase. With the defaults
			' from the shorter overloads, page and size are both 0.
			Return dao.GetMultiUsingVendorCollectionViaPurchase(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchase(vendorInstance as IEntity, prefetchPathToUse as IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaPurchase(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaPurchase(vendorInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, prefetchPathToUse as IPrefetchPath) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This is the prefetch DAO call for the vendor route through Purchase.
			Return dao.GetMultiUsingVendorCollectionViaPurchase(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The ServicePurchase route starts here. Its one-argument entry, like every other route's,
		''' sends 0, 0 so that it resolves to the paged overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaServicePurchase(vendorInstance as IEntity) as Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaServicePurchase(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingVendorCollectionViaServicePurchase(vendorInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression) as Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaServicePurchase(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		Public Function GetMultiManyToManyUsingVendorCollectionViaServicePurchase(vendorInstance as IEntity, maxNumberOfItemsToReturn as Int64, sortClauses as ISortExpression, pageNumber as Integer, pageSize as Integer) as Boolean
			If not SuppressClearInGetMulti Then
			   Me.Clear()
			End If
			Dim dao as CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This calls the DAO's ServicePurchase method. The optional clear before it follows
			' the same rule as the other routes.
			Return dao.GetMultiUsingVendorCollectionViaServicePurchase(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' This passes the collection's own limit and sort along with the prefetch path. Because
		''' the fourth argument is an IPrefetchPath, the call binds to the four-argument prefetch
		''' overload, not to the paged one.
		''' </summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaServicePurchase(vendorInstance as IEntity, prefetchPathToUse as IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaServicePurchase(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

	End Class
End Namespace
