' Extends the InventoryItem entity base with flags that govern how its single UnitOfMeasurement
' related entity is fetched and cached, read-only overrides that tell LLBLGen Pro how to classify
' this entity type, and a nested class of string constants naming its related members. The
' AlreadyFetched flag is the only property with state coupling: turning it off also discards the
' cached related entity.
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class InventoryItemEntityBase
		Inherits LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase

#Region "Class Member Declarations"
#End Region

#Region "Properties"

        ''' <summary>
        ''' Plain get/set over its backing field; changing it has no effect on the cached
        ''' UnitOfMeasurement or on the AlreadyFetched flag.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchUnitOfMeasurement() As Boolean
            Get
                Return Me._alwaysFetchUnitOfMeasurement
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchUnitOfMeasurement = value
            End Set
        End Property

        ''' <summary>
        ''' The setter doubles as a cache reset. Going from True to False sets the cached
        ''' UnitOfMeasurement to Nothing, so the stale object cannot be handed back. False to False,
        ''' False to True and True to True leave the cached value alone.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedUnitOfMeasurement As Boolean
            Get
                Return Me._alreadyFetchedUnitOfMeasurement
            End Get
            Set(ByVal value As Boolean)
                If _alreadyFetchedUnitOfMeasurement AndAlso Not value Then
                    Me._unitOfMeasurement = Nothing
                End If
                Me._alreadyFetchedUnitOfMeasurement = value
            End Set
        End Property

        ''' <summary>
        ''' Plain flag over its backing field with no side effects; it does not touch the cached
        ''' entity or the other two flags.
        ''' </summary>
        <Browsable(False)> _
        Public Property UnitOfMeasurementReturnsNewIfNotFound As Boolean
            Get
                Return Me._unitOfMeasurementReturnsNewIfNotFound
            End Get
            Set(ByVal value As Boolean)
                Me._unitOfMeasurementReturnsNewIfNotFound = value
            End Set
        End Property
#End Region

#Region "Custom Properties"
		''' <summary>Specialized override for the field mapping for custom triggers, load the yet unmapped fields. For internal use only.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
                ' Reports that this entity type belongs to no inheritance hierarchy, which agrees
                ' with LLBLGenProIsSubType returning False below.
                Return InheritanceHierarchyType.None
			End Get
		End Property


		''' <summary>Specialized override to determine if the entity is a subtype, or an independent type. For internal use only.</summary>
		<Browsable(False)>  _
		<XmlIgnore>  _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
                Return False
			End Get
		End Property


		''' <summary> The ENTITY_TYPE value for this type in the database</summary>
		<XmlIgnore()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
                ' The enum member is converted to its Integer value, so the result follows the
                ' position or explicit value of InventoryItemEntity in the EntityType enum.
                Return CInt(EntityType.InventoryItemEntity)
			End Get
		End Property

		''' <summary>
		''' Each constant's value equals its own field name, which gives callers a compile-checked
		''' way to refer to a related member by name instead of a string literal. The class is
		''' NotInheritable, and its constructor is private, so only the shared fields are ever used.
		''' </summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Category As String = "Category"
			Public Shared ReadOnly Manufacturer As String = "Manufacturer"
			Public Shared ReadOnly UnitOfMeasurement As String = "UnitOfMeasurement"
			Public Shared ReadOnly CustomerDeliveryNoteDetail As String = "CustomerDeliveryNoteDetail"
			Public Shared ReadOnly CustomerQuotationDetail As String = "CustomerQuotationDetail"
			Public Shared ReadOnly CustomerReturnDetail As String = "CustomerReturnDetail"
			Public Shared ReadOnly CustomerSaleDetail As String = "CustomerSaleDetail"
			Public Shared ReadOnly InventoryStock As String = "InventoryStock"
			Public Shared ReadOnly Posdetail As String = "Posdetail"
			Public Shared ReadOnly PurchaseDetail As String = "PurchaseDetail"
			Public Shared ReadOnly PurchaseOrderDetail As String = "PurchaseOrderDetail"
			Public Shared ReadOnly PurchaseReturnDetail As String = "PurchaseReturnDetail"
			Public Shared ReadOnly RequestForProposalDetail As String = "RequestForProposalDetail"
			Public Shared ReadOnly StockAdjustmentDetail As String = "StockAdjustmentDetail"
			Public Shared ReadOnly StockTransferDetail As String = "StockTransferDetail"
			Public Shared ReadOnly StockWasteDetail As String = "StockWasteDetail"
			''' <summary>
			''' From here on, each value joins a collection name to one of the detail member names
			''' above with "Via". For example, WarehouseCollectionViaInventoryStock ends with the
			''' InventoryStock name.
			''' </summary>
			Public Shared ReadOnly CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail As String = "CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail"
			Public Shared ReadOnly CustomerQuotationCollectionViaCustomerQuotationDetail As String = "CustomerQuotationCollectionViaCustomerQuotationDetail"
			Public Shared ReadOnly CustomerReturnCollectionViaCustomerReturnDetail As String = "CustomerReturnCollectionViaCustomerReturnDetail"
			Public Shared ReadOnly CustomerSaleCollectionViaCustomerSaleDetail As String = "CustomerSaleCollectionViaCustomerSaleDetail"
			Public Shared ReadOnly PosCollectionViaPosdetail As String = "PosCollectionViaPosdetail"
			Public Shared ReadOnly PurchaseCollectionViaPurchaseDetail As String = "PurchaseCollectionViaPurchaseDetail"
			Public Shared ReadOnly PurchaseOrderCollectionViaPurchaseOrderDetail As String = "PurchaseOrderCollectionViaPurchaseOrderDetail"
			Public Shared ReadOnly PurchaseReturnCollectionViaPurchaseReturnDetail As String = "PurchaseReturnCollectionViaPurchaseReturnDetail"
			Public Shared ReadOnly RequestForProposalCollectionViaRequestForProposalDetail As String = "RequestForProposalCollectionViaRequestForProposalDetail"
			Public Shared ReadOnly StockAdjustmentCollectionViaStockAdjustmentDetail As String = "StockAdjustmentCollectionViaStockAdjustmentDetail"
			Public Shared ReadOnly StockTransferCollectionViaStockTransferDetail As String = "StockTransferCollectionViaStockTransferDetail"
			Public Shared ReadOnly StockWasteCollectionViaStockWasteDetail As String = "StockWasteCollectionViaStockWasteDetail"
			Public Shared ReadOnly WarehouseCollectionViaInventoryStock As String = "WarehouseCollectionViaInventoryStock"

			''' <summary>
			''' The private, empty constructor stops code outside the class from creating instances.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region

	End Class
End Namespace
