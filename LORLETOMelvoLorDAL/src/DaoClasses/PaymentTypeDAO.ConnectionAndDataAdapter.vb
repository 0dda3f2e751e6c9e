' Fetches the payment types linked to one vendor by joining through vendor receipt vouchers, and
' supplies the connection and data adapter that the DaoBase machinery requests from this DAO.
Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	Partial Public Class PaymentTypeDAO
		Inherits DaoBase
		Public Function GetMultiUsingVendorCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturnObject As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The intermediate vendor receipt voucher entity gets the alias
			' "VendorReceiptVoucher_" so the next relation can start from that same joined
			' instance.
			relations.Add(EntityClasses.PaymentTypeEntityBase.Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_")
			' The vendor end of the join takes an empty alias. JoinHint.None leaves the join type
			' to the relation's own definition.
			relations.Add(EntityClasses.VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The predicate is built from field 1 of the vendor entity itself, so vendorInstance
			' must not be Nothing or a NullReferenceException is raised here.
			selectFilter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' The join collection and filter go to the base GetMulti overload that takes a
			' prefetch path, and its Boolean result is returned unchanged.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		''' <summary>
		''' Connection selection is delegated to the shared DBUtils helper rather than decided per
		''' DAO.
		''' </summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DBUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>
		''' VB is case-insensitive, so DbUtils here names the same helper type as DBUtils above.
		''' </summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

	End Class

End Namespace
