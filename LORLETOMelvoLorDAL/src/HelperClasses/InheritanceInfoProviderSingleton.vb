Option Strict On
Option Explicit On

Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro

Namespace HelperClasses

	''' <summary>singleton implementation of the InheritanceInfoProvider.</summary>
	Public NotInheritable Class InheritanceInfoProviderSingleton
		''' <summary>
		''' Assigned only in the shared constructor and never replaced, so every caller shares one
		''' provider.
		''' </summary>
		Private Shared ReadOnly _providerInstance As IInheritanceInfoProvider

		#Region "Constructors"
		''' <summary>Static CTor for setting up all static members</summary>
		Shared Sub New()
			' Runs once, thread-safely, before first use of the class. If this throws, every later
			' use raises TypeInitializationException.
			_providerInstance = New InheritanceInfoProviderCore()
		End Sub
		''' <summary>Private CTor</summary>
		Private Sub New()
		End Sub
		#End Region

		#Region "Class Member Methods"
		''' <summary>Gets the singleton instance of the InheritanceInfoProvider</summary>
		''' <returns>Instance of the InheritanceInfoProvider.</returns>
		Public Shared Function GetInstance() As IInheritanceInfoProvider
			Return _providerInstance
		End Function
		#End Region
	End Class
End Namespace
