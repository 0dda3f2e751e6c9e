Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' A shared constructor runs once per type, before the first instance is created or any
			' shared member is used. The custom property hashtables therefore already exist when
			' any instance constructor below runs.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			' The empty form attaches no custom validator. It takes no identifier, so it has
			' nothing to look up.
			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="strBankAccountId"></param>
		''' <remarks>Will fetch itself from the persistent storage.</remarks>
		Public Sub New(ByVal strBankAccountId As System.String)
			' Passing Nothing for the prefetch path means no related entities are loaded together
			' with this fetch. Passing Nothing for the validator leaves no custom validation
			' attached.
			Me.InitClassFetch(strBankAccountId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strBankAccountId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <remarks>Will fetch itself from the persistent storage.</remarks>
		Public Sub New(ByVal strBankAccountId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' InitClassFetch takes the identifier, then the validator, then the prefetch path.
			' This overload supplies only the third argument, so the validator slot stays Nothing.
			Me.InitClassFetch(strBankAccountId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strBankAccountId"></param>
		''' <param name="validator">The custom validator object for this entity instance. If test is needed to validate before an actual save is performed, it will be called. </param>
		''' <remarks>Will fetch itself from the persistent storage.</remarks>
		Public Sub New(ByVal strBankAccountId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			' This overload and the prefetch-path overload differ only in the type of their second
			' parameter, so a call written as New(id, Nothing) matches both equally and fails to
			' compile. Pass a variable typed as IValidator or IPrefetchPath, or use the
			' single-argument form.
			Me.InitClassFetch(strBankAccountId, validator, Nothing)
		End Sub

	End Class
End Namespace
