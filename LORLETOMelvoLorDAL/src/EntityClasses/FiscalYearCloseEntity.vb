' Fiscal year close entity keyed by an Int32 fiscal year. Every constructor passes its arguments
' unchanged to FiscalYearCloseEntityBase, and no members are added.
Imports System
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class FiscalYearCloseEntity
		Inherits FiscalYearCloseEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal intFiscalYear As Int32)
			' The year number is the whole key, so there is at most one close record per fiscal
			' year.
			MyBase.New(intFiscalYear)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal intFiscalYear As Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(intFiscalYear, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal intFiscalYear As Int32, ByVal validator As IValidator)
			MyBase.New(intFiscalYear, validator)
		End Sub

		''' <summary>Protected constructor, for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Custom Event Hookups"
#End Region
#Region "Custom Methods"
#End Region

	End Class
End Namespace
