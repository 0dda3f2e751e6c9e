' Stands in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' reading settings from the running program's .config file.
Imports System.Configuration

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	''' <summary>Reads values from the appSettings section of the running program's configuration file.</summary>
	Public NotInheritable Class ConfigFileHelper

		Private Sub New()
		End Sub

		''' <summary>Returns the appSettings value stored under keyName, or an empty string when there is none.</summary>
		Public Shared Function ReadConnectionStringFromConfig(keyName As String) As String
			Dim value As String = ConfigurationManager.AppSettings(keyName)
			If value Is Nothing Then
				Return String.Empty
			End If
			Return value
		End Function

	End Class

End Namespace
