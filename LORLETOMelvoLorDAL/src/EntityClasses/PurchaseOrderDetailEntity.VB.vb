' Concrete purchase-order-detail entity whose constructors only forward to the base class. The
' keyed constructors make the base fetch the row by purchase order id and line number, and the
' entity stays marked new if no row is found.
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	' __LLBLGENPRO_USER_CODE_REGION_START AdditionalNamespaces
	' __LLBLGENPRO_USER_CODE_REGION_END
	
	''' <summary>
	''' Entity class which represents the entity 'PurchaseOrderDetail'.<br/><br/>
	''' 
	''' </summary>
	<Serializable()> _
	Partial Public Class PurchaseOrderDetailEntity
		Inherits PurchaseOrderDetailEntityBase
		' __LLBLGENPRO_USER_CODE_REGION_START Constructors
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32)
			MyBase.New(strPurchaseOrderId, intLineNo)
		End Sub

		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator)
			MyBase.New(strPurchaseOrderId, intLineNo, validator)
		End Sub
		
		''' <summary>
		''' Used by serialization; the base restores the related inventory item and purchase order
		''' and re-attaches their AfterSave handlers.
		''' </summary>
		Protected Sub New(ByVal info as SerializationInfo, ByVal context as StreamingContext)
			MyBase.New(info, context)

		End Sub
		' __LLBLGENPRO_USER_CODE_REGION_END

	End Class
End Namespace
