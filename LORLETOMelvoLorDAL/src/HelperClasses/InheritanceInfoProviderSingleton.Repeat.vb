Imports System.Threading
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

	''' <summary>
	''' Singleton implementation of the InheritanceInfoProvider. This class is thread-safe.
	''' </summary>
	Partial Public Class InheritanceInfoProviderSingleton
		Implements IInheritanceInfoProvider
	
		#Region "Class Member Declarations"
		Private _providerImpl as IInheritanceInfoProvider
		Private Shared _instance As InheritanceInfoProviderSingleton
		Private Shared _lockObject as New Object()
		#End Region
		
		#Region "Constructors"
		''' <summary>
		''' Private CTor for Singleton construction. Use the singleton by calling InheritanceInfoProviderSingleton.GetInstance()
		''' </summary>
		Private Sub New()
		End Sub
	
		#End Region
	
		#Region "Singleton initialization"
		''' <summary>
		''' The CLR runs a shared constructor once, before any shared member is first used. This
		''' makes the instance exist before GetInstance can return it, without any locking.
		''' </summary>
		Shared Sub New()
			_instance = new InheritanceInfoProviderSingleton()
		End Sub
		#End Region

		''' <summary>
		''' Factory method to produce this singleton. This method is thread-safe.
		''' </summary>
		''' <returns>the singleton</returns>
		Public Shared function GetInstance() As InheritanceInfoProviderSingleton
			' Every call returns the same instance, the one built in the shared constructor.
			return _instance
		end function
		
		#Region "GetInheritanceInfo"
		''' <summary>Gets the inheritance information for the specified entity.</summary>
		''' <param name="forEntityName">Name of the entity to get the info for.</param>
		''' <returns>InheritanceInfo object or nothing if not available</returns>
		Public Function GetInheritanceInfo(ByVal forEntityName As String) As InheritanceInfo Implements IInheritanceInfoProvider.GetInheritanceInfo
			' Both overloads forward to _providerImpl and keep no state of their own.
			' _providerImpl must be set before either is called.
			Return _providerImpl.GetInheritanceInfo(forEntityName)
		End Function
		
		''' <summary>Gets the inheritance information for the specified entity.</summary>
		''' <param name="forEntityName">Name of the entity to get the info for.</param>
		''' <param name="lookForSubtypes">If set to true, it will look for subtypes of this entity, and if found, returns that inheritance info instead. Usable entity name is then the subtype. If false, it returns the inheritance info of the actual entity and the entity name is usable in the code when creating new instances.</param>
		''' <returns>InheritanceInfo object or nothing if not available</returns>
		Public Function GetInheritanceInfo(ByVal forEntityName As String, ByVal lookForSubtypes As Boolean) As InheritanceInfo Implements IInheritanceInfoProvider.GetInheritanceInfo
			' The relation factories pass true for the entity they describe and false for the
			' related one, so only the described side gets subtype info.
			Return _providerImpl.GetInheritanceInfo(forEntityName, lookForSubtypes)
		End Function
		
		#End Region
	
	End Class
End Namespace
