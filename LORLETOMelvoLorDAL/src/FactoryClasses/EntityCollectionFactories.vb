Option Strict On
Option Explicit On
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.LinqMetaData


Namespace FactoryClasses

	''' <summary>Factory to create new, empty PaymentVoucherEntity objects.</summary>
	<Serializable()> _
	Public Class PaymentVoucherEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' Both arguments name PaymentVoucherEntity, the same type Create returns. Keep the
			' string, the EntityType value and the type built in Create in step when renaming or
			' copying this class.
			MyBase.New("PaymentVoucherEntity", EntityType.PaymentVoucherEntity)
		End Sub

		''' <summary>Creates a new, empty PaymentVoucherEntity object.</summary>
		''' <returns>A new, empty PaymentVoucherEntity object.</returns>
		Public Overrides Function Create() As IEntity
			' The result is typed as IEntity to match the base signature. Under Option Strict On,
			' callers that need the concrete type must cast explicitly.
			Dim toReturn As IEntity = new PaymentVoucherEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PaymentVoucherEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PaymentVoucherEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			' This goes through the overridable Create rather than New, so a subclass that
			' overrides Create also changes what this overload returns.
			Dim toReturn As IEntity = Me.Create()
			' Fields is assigned only after the entity's constructor has run, so the passed set is
			' written over whatever that constructor prepared. The argument is not checked for
			' null here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PaymentVoucherDetailEntity objects.</summary>
	<Serializable()> _
	Public Class PaymentVoucherDetailEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PaymentVoucherDetailEntity, matching Create;
			' change them together.
			MyBase.New("PaymentVoucherDetailEntity", EntityType.PaymentVoucherDetailEntity)
		End Sub

		''' <summary>Creates a new, empty PaymentVoucherDetailEntity object.</summary>
		''' <returns>A new, empty PaymentVoucherDetailEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PaymentVoucherDetailEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PaymentVoucherDetailEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PaymentVoucherDetailEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PosEntity objects.</summary>
	<Serializable()> _
	Public Class PosEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PosEntity, matching the type Create builds;
			' change them together.
			MyBase.New("PosEntity", EntityType.PosEntity)
		End Sub

		''' <summary>Creates a new, empty PosEntity object.</summary>
		''' <returns>A new, empty PosEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PosEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PosEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PosEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PosdetailEntity objects.</summary>
	<Serializable()> _
	Public Class PosdetailEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PosdetailEntity, matching Create; change them
			' together.
			MyBase.New("PosdetailEntity", EntityType.PosdetailEntity)
		End Sub

		''' <summary>Creates a new, empty PosdetailEntity object.</summary>
		''' <returns>A new, empty PosdetailEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PosdetailEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PosdetailEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PosdetailEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PospaymentDetailEntity objects.</summary>
	<Serializable()> _
	Public Class PospaymentDetailEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PospaymentDetailEntity, matching Create;
			' change them together.
			MyBase.New("PospaymentDetailEntity", EntityType.PospaymentDetailEntity)
		End Sub

		''' <summary>Creates a new, empty PospaymentDetailEntity object.</summary>
		''' <returns>A new, empty PospaymentDetailEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PospaymentDetailEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PospaymentDetailEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PospaymentDetailEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PurchaseEntity objects.</summary>
	<Serializable()> _
	Public Class PurchaseEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PurchaseEntity, matching the type Create
			' builds; change them together.
			MyBase.New("PurchaseEntity", EntityType.PurchaseEntity)
		End Sub

		''' <summary>Creates a new, empty PurchaseEntity object.</summary>
		''' <returns>A new, empty PurchaseEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PurchaseEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PurchaseEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PurchaseEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PurchaseCostEntity objects.</summary>
	<Serializable()> _
	Public Class PurchaseCostEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PurchaseCostEntity, matching Create; change
			' them together.
			MyBase.New("PurchaseCostEntity", EntityType.PurchaseCostEntity)
		End Sub

		''' <summary>Creates a new, empty PurchaseCostEntity object.</summary>
		''' <returns>A new, empty PurchaseCostEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PurchaseCostEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PurchaseCostEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PurchaseCostEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PurchaseCostTypeEntity objects.</summary>
	<Serializable()> _
	Public Class PurchaseCostTypeEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PurchaseCostTypeEntity, matching Create;
			' change them together.
			MyBase.New("PurchaseCostTypeEntity", EntityType.PurchaseCostTypeEntity)
		End Sub

		''' <summary>Creates a new, empty PurchaseCostTypeEntity object.</summary>
		''' <returns>A new, empty PurchaseCostTypeEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PurchaseCostTypeEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PurchaseCostTypeEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PurchaseCostTypeEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PurchaseDetailEntity objects.</summary>
	<Serializable()> _
	Public Class PurchaseDetailEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PurchaseDetailEntity, matching Create; change
			' them together.
			MyBase.New("PurchaseDetailEntity", EntityType.PurchaseDetailEntity)
		End Sub

		''' <summary>Creates a new, empty PurchaseDetailEntity object.</summary>
		''' <returns>A new, empty PurchaseDetailEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PurchaseDetailEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PurchaseDetailEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PurchaseDetailEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PurchaseOrderEntity objects.</summary>
	<Serializable()> _
	Public Class PurchaseOrderEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PurchaseOrderEntity, matching Create; change
			' them together.
			MyBase.New("PurchaseOrderEntity", EntityType.PurchaseOrderEntity)
		End Sub

		''' <summary>Creates a new, empty PurchaseOrderEntity object.</summary>
		''' <returns>A new, empty PurchaseOrderEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PurchaseOrderEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PurchaseOrderEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PurchaseOrderEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PurchaseOrderDetailEntity objects.</summary>
	<Serializable()> _
	Public Class PurchaseOrderDetailEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PurchaseOrderDetailEntity, matching Create;
			' change them together.
			MyBase.New("PurchaseOrderDetailEntity", EntityType.PurchaseOrderDetailEntity)
		End Sub

		''' <summary>Creates a new, empty PurchaseOrderDetailEntity object.</summary>
		''' <returns>A new, empty PurchaseOrderDetailEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PurchaseOrderDetailEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PurchaseOrderDetailEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PurchaseOrderDetailEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PurchaseReturnEntity objects.</summary>
	<Serializable()> _
	Public Class PurchaseReturnEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PurchaseReturnEntity, matching Create; change
			' them together.
			MyBase.New("PurchaseReturnEntity", EntityType.PurchaseReturnEntity)
		End Sub

		''' <summary>Creates a new, empty PurchaseReturnEntity object.</summary>
		''' <returns>A new, empty PurchaseReturnEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PurchaseReturnEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PurchaseReturnEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PurchaseReturnEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty PurchaseReturnDetailEntity objects.</summary>
	<Serializable()> _
	Public Class PurchaseReturnDetailEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to PurchaseReturnDetailEntity, matching Create;
			' change them together.
			MyBase.New("PurchaseReturnDetailEntity", EntityType.PurchaseReturnDetailEntity)
		End Sub

		''' <summary>Creates a new, empty PurchaseReturnDetailEntity object.</summary>
		''' <returns>A new, empty PurchaseReturnDetailEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new PurchaseReturnDetailEntity()
			return toReturn
		End Function

		''' <summary>Creates a new PurchaseReturnDetailEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new PurchaseReturnDetailEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty ReceiptVoucherEntity objects.</summary>
	<Serializable()> _
	Public Class ReceiptVoucherEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to ReceiptVoucherEntity, matching Create; change
			' them together.
			MyBase.New("ReceiptVoucherEntity", EntityType.ReceiptVoucherEntity)
		End Sub

		''' <summary>Creates a new, empty ReceiptVoucherEntity object.</summary>
		''' <returns>A new, empty ReceiptVoucherEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new ReceiptVoucherEntity()
			return toReturn
		End Function

		''' <summary>Creates a new ReceiptVoucherEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new ReceiptVoucherEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty ReceiptVoucherDetailEntity objects.</summary>
	<Serializable()> _
	Public Class ReceiptVoucherDetailEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to ReceiptVoucherDetailEntity, matching Create;
			' change them together.
			MyBase.New("ReceiptVoucherDetailEntity", EntityType.ReceiptVoucherDetailEntity)
		End Sub

		''' <summary>Creates a new, empty ReceiptVoucherDetailEntity object.</summary>
		''' <returns>A new, empty ReceiptVoucherDetailEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new ReceiptVoucherDetailEntity()
			return toReturn
		End Function

		''' <summary>Creates a new ReceiptVoucherDetailEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new ReceiptVoucherDetailEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty RegisterEntity objects.</summary>
	<Serializable()> _
	Public Class RegisterEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to RegisterEntity, matching the type Create
			' builds; change them together.
			MyBase.New("RegisterEntity", EntityType.RegisterEntity)
		End Sub

		''' <summary>Creates a new, empty RegisterEntity object.</summary>
		''' <returns>A new, empty RegisterEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new RegisterEntity()
			return toReturn
		End Function

		''' <summary>Creates a new RegisterEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new RegisterEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty RequestForProposalEntity objects.</summary>
	<Serializable()> _
	Public Class RequestForProposalEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to RequestForProposalEntity, matching Create;
			' change them together.
			MyBase.New("RequestForProposalEntity", EntityType.RequestForProposalEntity)
		End Sub

		''' <summary>Creates a new, empty RequestForProposalEntity object.</summary>
		''' <returns>A new, empty RequestForProposalEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new RequestForProposalEntity()
			return toReturn
		End Function

		''' <summary>Creates a new RequestForProposalEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new RequestForProposalEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty RequestForProposalDetailEntity objects.</summary>
	<Serializable()> _
	Public Class RequestForProposalDetailEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to RequestForProposalDetailEntity, matching
			' Create; change them together.
			MyBase.New("RequestForProposalDetailEntity", EntityType.RequestForProposalDetailEntity)
		End Sub

		''' <summary>Creates a new, empty RequestForProposalDetailEntity object.</summary>
		''' <returns>A new, empty RequestForProposalDetailEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new RequestForProposalDetailEntity()
			return toReturn
		End Function

		''' <summary>Creates a new RequestForProposalDetailEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new RequestForProposalDetailEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty ScreenEntity objects.</summary>
	<Serializable()> _
	Public Class ScreenEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to ScreenEntity, matching the type Create builds;
			' change them together.
			MyBase.New("ScreenEntity", EntityType.ScreenEntity)
		End Sub

		''' <summary>Creates a new, empty ScreenEntity object.</summary>
		''' <returns>A new, empty ScreenEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new ScreenEntity()
			return toReturn
		End Function

		''' <summary>Creates a new ScreenEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new ScreenEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty ServicePurchaseEntity objects.</summary>
	<Serializable()> _
	Public Class ServicePurchaseEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to ServicePurchaseEntity, matching Create; change
			' them together.
			MyBase.New("ServicePurchaseEntity", EntityType.ServicePurchaseEntity)
		End Sub

		''' <summary>Creates a new, empty ServicePurchaseEntity object.</summary>
		''' <returns>A new, empty ServicePurchaseEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new ServicePurchaseEntity()
			return toReturn
		End Function

		''' <summary>Creates a new ServicePurchaseEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new ServicePurchaseEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty StockAdjustmentEntity objects.</summary>
	<Serializable()> _
	Public Class StockAdjustmentEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to StockAdjustmentEntity, matching Create; change
			' them together.
			MyBase.New("StockAdjustmentEntity", EntityType.StockAdjustmentEntity)
		End Sub

		''' <summary>Creates a new, empty StockAdjustmentEntity object.</summary>
		''' <returns>A new, empty StockAdjustmentEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new StockAdjustmentEntity()
			return toReturn
		End Function

		''' <summary>Creates a new StockAdjustmentEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new StockAdjustmentEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty StockAdjustmentDetailEntity objects.</summary>
	<Serializable()> _
	Public Class StockAdjustmentDetailEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to StockAdjustmentDetailEntity, matching Create;
			' change them together.
			MyBase.New("StockAdjustmentDetailEntity", EntityType.StockAdjustmentDetailEntity)
		End Sub

		''' <summary>Creates a new, empty StockAdjustmentDetailEntity object.</summary>
		''' <returns>A new, empty StockAdjustmentDetailEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new StockAdjustmentDetailEntity()
			return toReturn
		End Function

		''' <summary>Creates a new StockAdjustmentDetailEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new StockAdjustmentDetailEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty StockTransferEntity objects.</summary>
	<Serializable()> _
	Public Class StockTransferEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to StockTransferEntity, matching Create; change
			' them together.
			MyBase.New("StockTransferEntity", EntityType.StockTransferEntity)
		End Sub

		''' <summary>Creates a new, empty StockTransferEntity object.</summary>
		''' <returns>A new, empty StockTransferEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new StockTransferEntity()
			return toReturn
		End Function

		''' <summary>Creates a new StockTransferEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new StockTransferEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty StockTransferDetailEntity objects.</summary>
	<Serializable()> _
	Public Class StockTransferDetailEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to StockTransferDetailEntity, matching Create;
			' change them together.
			MyBase.New("StockTransferDetailEntity", EntityType.StockTransferDetailEntity)
		End Sub

		''' <summary>Creates a new, empty StockTransferDetailEntity object.</summary>
		''' <returns>A new, empty StockTransferDetailEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new StockTransferDetailEntity()
			return toReturn
		End Function

		''' <summary>Creates a new StockTransferDetailEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new StockTransferDetailEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty StockWasteEntity objects.</summary>
	<Serializable()> _
	Public Class StockWasteEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to StockWasteEntity, matching the type Create
			' builds; change them together.
			MyBase.New("StockWasteEntity", EntityType.StockWasteEntity)
		End Sub

		''' <summary>Creates a new, empty StockWasteEntity object.</summary>
		''' <returns>A new, empty StockWasteEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new StockWasteEntity()
			return toReturn
		End Function

		''' <summary>Creates a new StockWasteEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new StockWasteEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty StockWasteDetailEntity objects.</summary>
	<Serializable()> _
	Public Class StockWasteDetailEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to StockWasteDetailEntity, matching Create;
			' change them together.
			MyBase.New("StockWasteDetailEntity", EntityType.StockWasteDetailEntity)
		End Sub

		''' <summary>Creates a new, empty StockWasteDetailEntity object.</summary>
		''' <returns>A new, empty StockWasteDetailEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new StockWasteDetailEntity()
			return toReturn
		End Function

		''' <summary>Creates a new StockWasteDetailEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new StockWasteDetailEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty SysCounterEntity objects.</summary>
	<Serializable()> _
	Public Class SysCounterEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to SysCounterEntity, matching Create; change them
			' together.
			MyBase.New("SysCounterEntity", EntityType.SysCounterEntity)
		End Sub

		''' <summary>Creates a new, empty SysCounterEntity object.</summary>
		''' <returns>A new, empty SysCounterEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new SysCounterEntity()
			return toReturn
		End Function

		''' <summary>Creates a new SysCounterEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new SysCounterEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty SysMessageEntity objects.</summary>
	<Serializable()> _
	Public Class SysMessageEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to SysMessageEntity, matching Create; change them
			' together.
			MyBase.New("SysMessageEntity", EntityType.SysMessageEntity)
		End Sub

		''' <summary>Creates a new, empty SysMessageEntity object.</summary>
		''' <returns>A new, empty SysMessageEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new SysMessageEntity()
			return toReturn
		End Function

		''' <summary>Creates a new SysMessageEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new SysMessageEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty SysOptionEntity objects.</summary>
	<Serializable()> _
	Public Class SysOptionEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to SysOptionEntity, matching Create; change them
			' together.
			MyBase.New("SysOptionEntity", EntityType.SysOptionEntity)
		End Sub

		''' <summary>Creates a new, empty SysOptionEntity object.</summary>
		''' <returns>A new, empty SysOptionEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new SysOptionEntity()
			return toReturn
		End Function

		''' <summary>Creates a new SysOptionEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new SysOptionEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty SysReportEntity objects.</summary>
	<Serializable()> _
	Public Class SysReportEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to SysReportEntity, matching Create; change them
			' together.
			MyBase.New("SysReportEntity", EntityType.SysReportEntity)
		End Sub

		''' <summary>Creates a new, empty SysReportEntity object.</summary>
		''' <returns>A new, empty SysReportEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new SysReportEntity()
			return toReturn
		End Function

		''' <summary>Creates a new SysReportEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new SysReportEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty SysTableLockEntity objects.</summary>
	<Serializable()> _
	Public Class SysTableLockEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to SysTableLockEntity, matching Create; change
			' them together.
			MyBase.New("SysTableLockEntity", EntityType.SysTableLockEntity)
		End Sub

		''' <summary>Creates a new, empty SysTableLockEntity object.</summary>
		''' <returns>A new, empty SysTableLockEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new SysTableLockEntity()
			return toReturn
		End Function

		''' <summary>Creates a new SysTableLockEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new SysTableLockEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty SystemOptionsEntity objects.</summary>
	<Serializable()> _
	Public Class SystemOptionsEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to SystemOptionsEntity, matching Create; change
			' them together.
			MyBase.New("SystemOptionsEntity", EntityType.SystemOptionsEntity)
		End Sub

		''' <summary>Creates a new, empty SystemOptionsEntity object.</summary>
		''' <returns>A new, empty SystemOptionsEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new SystemOptionsEntity()
			return toReturn
		End Function

		''' <summary>Creates a new SystemOptionsEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new SystemOptionsEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty TransactionEntity objects.</summary>
	<Serializable()> _
	Public Class TransactionEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to TransactionEntity, matching Create; change
			' them together.
			MyBase.New("TransactionEntity", EntityType.TransactionEntity)
		End Sub

		''' <summary>Creates a new, empty TransactionEntity object.</summary>
		''' <returns>A new, empty TransactionEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new TransactionEntity()
			return toReturn
		End Function

		''' <summary>Creates a new TransactionEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new TransactionEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty TransactionTypeEntity objects.</summary>
	<Serializable()> _
	Public Class TransactionTypeEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to TransactionTypeEntity, matching Create; change
			' them together.
			MyBase.New("TransactionTypeEntity", EntityType.TransactionTypeEntity)
		End Sub

		''' <summary>Creates a new, empty TransactionTypeEntity object.</summary>
		''' <returns>A new, empty TransactionTypeEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new TransactionTypeEntity()
			return toReturn
		End Function

		''' <summary>Creates a new TransactionTypeEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new TransactionTypeEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty UnitOfMeasurementEntity objects.</summary>
	<Serializable()> _
	Public Class UnitOfMeasurementEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to UnitOfMeasurementEntity, matching Create;
			' change them together.
			MyBase.New("UnitOfMeasurementEntity", EntityType.UnitOfMeasurementEntity)
		End Sub

		''' <summary>Creates a new, empty UnitOfMeasurementEntity object.</summary>
		''' <returns>A new, empty UnitOfMeasurementEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new UnitOfMeasurementEntity()
			return toReturn
		End Function

		''' <summary>Creates a new UnitOfMeasurementEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new UnitOfMeasurementEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty UserEntity objects.</summary>
	<Serializable()> _
	Public Class UserEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to UserEntity, matching the type Create builds;
			' change them together.
			MyBase.New("UserEntity", EntityType.UserEntity)
		End Sub

		''' <summary>Creates a new, empty UserEntity object.</summary>
		''' <returns>A new, empty UserEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new UserEntity()
			return toReturn
		End Function

		''' <summary>Creates a new UserEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new UserEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty VendorEntity objects.</summary>
	<Serializable()> _
	Public Class VendorEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to VendorEntity, matching the type Create builds;
			' change them together.
			MyBase.New("VendorEntity", EntityType.VendorEntity)
		End Sub

		''' <summary>Creates a new, empty VendorEntity object.</summary>
		''' <returns>A new, empty VendorEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new VendorEntity()
			return toReturn
		End Function

		''' <summary>Creates a new VendorEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new VendorEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty VendorCreditMemoEntity objects.</summary>
	<Serializable()> _
	Public Class VendorCreditMemoEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to VendorCreditMemoEntity, matching Create;
			' change them together.
			MyBase.New("VendorCreditMemoEntity", EntityType.VendorCreditMemoEntity)
		End Sub

		''' <summary>Creates a new, empty VendorCreditMemoEntity object.</summary>
		''' <returns>A new, empty VendorCreditMemoEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new VendorCreditMemoEntity()
			return toReturn
		End Function

		''' <summary>Creates a new VendorCreditMemoEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new VendorCreditMemoEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty VendorDebitMemoEntity objects.</summary>
	<Serializable()> _
	Public Class VendorDebitMemoEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to VendorDebitMemoEntity, matching Create; change
			' them together.
			MyBase.New("VendorDebitMemoEntity", EntityType.VendorDebitMemoEntity)
		End Sub

		''' <summary>Creates a new, empty VendorDebitMemoEntity object.</summary>
		''' <returns>A new, empty VendorDebitMemoEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new VendorDebitMemoEntity()
			return toReturn
		End Function

		''' <summary>Creates a new VendorDebitMemoEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new VendorDebitMemoEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after construction and overwrites the default fields. A null
			' argument is passed through unchecked.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

	''' <summary>Factory to create new, empty VendorPaymentVoucherEntity objects.</summary>
	<Serializable()> _
	Public Class VendorPaymentVoucherEntityFactory
		Inherits EntityFactoryBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The name and EntityType both refer to VendorPaymentVoucherEntity, matching Create;
			' change them together.
			MyBase.New("VendorPaymentVoucherEntity", EntityType.VendorPaymentVoucherEntity)
		End Sub

		''' <summary>Creates a new, empty VendorPaymentVoucherEntity object.</summary>
		''' <returns>A new, empty VendorPaymentVoucherEntity object.</returns>
		Public Overrides Function Create() As IEntity
			Dim toReturn As IEntity = new VendorPaymentVoucherEntity()
			return toReturn
		End Function

		''' <summary>Creates a new VendorPaymentVoucherEntity object and sets its fields to the fields passed in.</summary>
		''' <param name="fields">The fields.</param>
		''' <returns>A new VendorPaymentVoucherEntity object with the fields object specified as its fields.</returns>
		Public Overloads Overrides Function Create(fields As IEntityFields) As IEntity
			Dim toReturn As IEntity = Me.Create()
			' This is assigned after the constructor runs and overwrites its fields. Null is not
			' checked here.
			toReturn.Fields = fields
			return toReturn
		End Function
	End Class

End namespace
