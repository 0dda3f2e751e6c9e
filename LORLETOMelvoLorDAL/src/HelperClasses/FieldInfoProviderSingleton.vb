' Creates one shared field info provider in the shared constructor, and GetInstance hands that
' same object to every caller.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	Friend NotInheritable Class FieldInfoProviderSingleton

		Private Shared ReadOnly _providerInstance As IFieldInfoProvider

		Private Sub New()
			' singleton private ctor
		End Sub

		Shared Sub New()
			' Runs once, before first use of the class, so GetInstance returns this object.
			_providerInstance = New FieldInfoProviderCore()
		End Sub

		Public Shared Function GetInstance() As IFieldInfoProvider
			Return _providerInstance
		End Function

	End Class
End Namespace
