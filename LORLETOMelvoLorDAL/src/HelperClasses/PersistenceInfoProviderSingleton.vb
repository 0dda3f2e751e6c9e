Option Strict On
Option Explicit On

Imports System.Data.SqlTypes
Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

	''' <summary>singleton implementation of the PersistenceInfoProvider.</summary>
	Friend NotInheritable Class PersistenceInfoProviderSingleton
		''' <summary>
		''' The class is Friend, so although GetInstance is Public, only code in this assembly can
		''' reach the provider.
		''' </summary>
		Private Shared ReadOnly _providerInstance As IPersistenceInfoProvider

		#Region "Constructors"
		''' <summary>Static CTor for setting up all static members</summary>
		Shared Sub New()
			' Runs once, thread-safely, before first use. A failure here makes every later call
			' raise TypeInitializationException.
			_providerInstance = New PersistenceInfoProviderCore()
		End Sub

		''' <summary>Private CTor</summary>
		Private Sub New()
		End Sub
		#End Region

		#Region "Class Member Methods"
		''' <summary>Gets the singleton instance of the PersistenceInfoProvider</summary>
		''' <returns>Instance of the PersistenceInfoProvider.</returns>
		Public Shared Function GetInstance() As IPersistenceInfoProvider
			Return _providerInstance
		End Function
		#End Region
	End Class
End Namespace
