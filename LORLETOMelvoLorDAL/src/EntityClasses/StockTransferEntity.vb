' Extends the stock transfer header with forwarding constructors and four description properties.
' They cover the two warehouses it relates to, WarehouseFrom and WarehouseTo, each in English and
' Arabic. Every property follows one rule: read the description from its warehouse and return
' String.Empty instead of null or "". The From and To pairs read different related entities, so
' mixing them up would show the wrong warehouse.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class StockTransferEntity
        Inherits StockTransferEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' Only the transfer id is passed to the base as the key.
        ''' </summary>
        Public Sub New(ByVal strStockTransferId As System.String)
            MyBase.New(strStockTransferId)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strStockTransferId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strStockTransferId, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strStockTransferId As System.String, ByVal validator As IValidator)
            MyBase.New(strStockTransferId, validator)
        End Sub

        ''' <summary>
        ''' Lets the Serializable entity be rebuilt from info by the base.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Fields"

        Public ReadOnly Property StrWarehouseFromDescriptionEn() As String
            Get
                ' Reads the source warehouse only.
                If (String.IsNullOrEmpty(Me.WarehouseFrom.StrDescriptionEn)) Then
                    Return String.Empty
                Else
                    Return Me.WarehouseFrom.StrDescriptionEn
                End If
            End Get
        End Property

        Public ReadOnly Property StrWarehouseFromDescriptionAr() As String
            Get
                ' Arabic text of the source warehouse, with the same empty fallback.
                If (String.IsNullOrEmpty(Me.WarehouseFrom.StrDescriptionAr)) Then
                    Return String.Empty
                Else
                    Return Me.WarehouseFrom.StrDescriptionAr
                End If
            End Get
        End Property

        Public ReadOnly Property StrWarehouseToDescriptionEn() As String
            Get
                ' Reads the destination warehouse, a separate related entity from the one used
                ' above.
                If (String.IsNullOrEmpty(Me.WarehouseTo.StrDescriptionEn)) Then
                    Return String.Empty
                Else
                    Return Me.WarehouseTo.StrDescriptionEn
                End If
            End Get
        End Property

        Public ReadOnly Property StrWarehouseToDescriptionAr() As String
            Get
                ' Arabic text of the destination warehouse, with the same empty fallback.
                If (String.IsNullOrEmpty(Me.WarehouseTo.StrDescriptionAr)) Then
                    Return String.Empty
                Else
                    Return Me.WarehouseTo.StrDescriptionAr
                End If
            End Get
        End Property

#End Region

    End Class
End Namespace
