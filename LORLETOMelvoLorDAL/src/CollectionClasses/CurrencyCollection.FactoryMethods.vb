' Supplies the two factory hooks that the inherited EntityCollectionBase calls to get a data
' access object and a transaction for currency collections.
Imports System
Imports System.Data

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace CollectionClasses
	''' <summary>collection class for holding CurrencyEntity objects</summary>
	Partial Public Class CurrencyCollection
		Inherits EntityCollectionBase(Of CurrencyEntity)

#Region "Infrastructure - Factory methods"

		''' <summary>
		''' Hands the base class a currency DAO from DAOFactory, so inherited collection operations
		''' run against currency data.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCurrencyDAO()
		End Function

		''' <summary>
		''' Passes the isolation level and name unchanged to the helper Transaction class.
		''' </summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

#End Region

	End Class
End Namespace
