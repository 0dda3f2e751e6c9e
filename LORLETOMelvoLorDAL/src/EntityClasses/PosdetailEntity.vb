Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Posdetail'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PosdetailEntity
		Inherits PosdetailEntityBase
#Region "Class Member Declarations"
		#End Region

    ''' <summary>
    ''' The discount is taken off each unit before multiplying by quantity. For example, price 10,
    ''' discount 2 and quantity 3 give (10-2)*3 = 24, not 10*3-2 = 28.
    ''' </summary>
    Public ReadOnly Property DecLineTotal() As Double
      Get
      Return (Me.DecSalesPrice - Me.DecDiscount) * Me.DecQty
      End Get
    End Property


    Public ReadOnly Property StrDescriptionEn() As String
      Get
        ' Only an English description is exposed. A null or empty one becomes "Item NOT Found!".
        Return If(String.IsNullOrEmpty(Me.InventoryItem.StrDescriptionEn), "Item NOT Found!", Me.InventoryItem.StrDescriptionEn)
      End Get
    End Property

		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPosid">PK Value for Posdetail which data should be fetched into this Posdetail object</param>
		''' <param name="intLineNo">PK Value for Posdetail which data should be fetched into this Posdetail object</param>
		Public Sub New(ByVal strPosid As System.String, ByVal intLineNo As System.Int32)
			' The key is the sale id paired with a line number, so one sale can own many line
			' rows.
			MyBase.New(strPosid, intLineNo)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPosid">PK Value for Posdetail which data should be fetched into this Posdetail object</param>
		''' <param name="intLineNo">PK Value for Posdetail which data should be fetched into this Posdetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strPosid As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			MyBase.New(strPosid, intLineNo, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPosid">PK Value for Posdetail which data should be fetched into this Posdetail object</param>
		''' <param name="intLineNo">PK Value for Posdetail which data should be fetched into this Posdetail object</param>
		''' <param name="validator">The custom validator object for this PosdetailEntity</param>
		Public Sub New(ByVal strPosid As System.String, ByVal intLineNo As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strPosid, intLineNo, validator)
		End Sub

		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Deserialization constructor, found by its signature. Keep the signature as is.
			MyBase.New(info, context)


		End Sub


	End Class
End Namespace
