Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'PurchaseCostType'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PurchaseCostTypeEntity
		Inherits PurchaseCostTypeEntityBase
#Region "Class Member Declarations"
		#End Region

    ''' <summary>
    ''' Returns "Account NOT Found!" when the English description is null or empty, or when the
    ''' account is main or inactive. Only a non-main, active account shows its name.
    ''' </summary>
    Public ReadOnly Property StrAccountDescriptionEn() As String
      Get
        If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then
          Return "Account NOT Found!"
        Else
          If Me.Account.BlnMain = True OrElse Me.Account.BlnActive = False Then
            Return "Account NOT Found!"
          End If

          Return Me.Account.StrDescriptionEn
        End If
      End Get
    End Property

    ''' <summary>
    ''' The emptiness check here tests the Arabic text. An account with an English description but
    ''' no Arabic one shows in StrAccountDescriptionEn yet reports as missing here.
    ''' </summary>
    Public ReadOnly Property StrAccountDescriptionAr() As String
      Get
        If String.IsNullOrEmpty(Me.Account.StrDescriptionAr) Then
          Return "Account NOT Found!"
        Else
          ' Same main and inactive rule as the English property, so both languages hide the same
          ' accounts.
          If Me.Account.BlnMain = True OrElse Me.Account.BlnActive = False Then
            Return "Account NOT Found!"
          End If

          Return Me.Account.StrDescriptionAr
        End If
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
		''' <param name="strPurchaseCostTypeId">PK Value for PurchaseCostType which data should be fetched into this PurchaseCostType object</param>
		Public Sub New(ByVal strPurchaseCostTypeId As System.String)
			' The key is a string id and is passed to the base unchanged.
			MyBase.New(strPurchaseCostTypeId)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseCostTypeId">PK Value for PurchaseCostType which data should be fetched into this PurchaseCostType object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strPurchaseCostTypeId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			MyBase.New(strPurchaseCostTypeId, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseCostTypeId">PK Value for PurchaseCostType which data should be fetched into this PurchaseCostType object</param>
		''' <param name="validator">The custom validator object for this PurchaseCostTypeEntity</param>
		Public Sub New(ByVal strPurchaseCostTypeId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strPurchaseCostTypeId, validator)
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
