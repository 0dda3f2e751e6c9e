' Extends the stock waste line entity with constructors that forward every argument to the base,
' and with English and Arabic descriptions of the related InventoryItem. Null or empty
' descriptions are replaced by "Item NOT Found!", so the getters never return null or "".
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    <Serializable()>
    Public Class StockWasteDetailEntity
        Inherits StockWasteDetailEntityBase

#Region "Default Constructor"

        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Constructors"

        ''' <summary>
        ''' A waste line is identified by the waste document id and the line number together.
        ''' </summary>
        Public Sub New(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32)
            MyBase.New(strStockWasteId, intLineNo)
        End Sub

        ''' <LfRp>
        ''' Constructor which will fetch the Entity on creation, using the passed in PrefetchPath
        ''' </LfRp>
        Public Sub New(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New(strStockWasteId, intLineNo, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal strStockWasteId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator)
            MyBase.New(strStockWasteId, intLineNo, validator)
        End Sub

        ''' <summary>
        ''' Deserialization constructor for the Serializable type, handled by the base.
        ''' </summary>
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Fields"

        Public ReadOnly Property StrDescriptionEn() As String
            Get
                ' IsNullOrEmpty sends both null and "" to the sentinel. Any other description is
                ' returned unchanged and read fresh on each call.
                If (String.IsNullOrEmpty(Me.InventoryItem.StrDescriptionEn)) Then
                    Return "Item NOT Found!"
                Else
                    Return Me.InventoryItem.StrDescriptionEn
                End If
            End Get
        End Property

        Public ReadOnly Property StrDescriptionAr() As String
            Get
                ' The Arabic getter returns the same English sentinel when the Arabic description
                ' is missing.
                If (String.IsNullOrEmpty(Me.InventoryItem.StrDescriptionAr)) Then
                    Return "Item NOT Found!"
                Else
                    Return Me.InventoryItem.StrDescriptionAr
                End If
            End Get
        End Property


#End Region

    End Class
End Namespace
