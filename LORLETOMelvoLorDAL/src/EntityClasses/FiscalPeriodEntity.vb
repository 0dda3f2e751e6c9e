' Fiscal period entity keyed by fiscal year and period number. It has pass-through constructors
' and one display property that turns the period number into a month name.
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class FiscalPeriodEntity
		Inherits FiscalPeriodEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal intFiscalYear As Int32, ByVal intFiscalPeriod As Int32)
			' Year comes before period in every constructor, and both are needed to identify a
			' row.
			MyBase.New(intFiscalYear, intFiscalPeriod)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal intFiscalYear As Int32, ByVal intFiscalPeriod As Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(intFiscalYear, intFiscalPeriod, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal intFiscalYear As Int32, ByVal intFiscalPeriod As Int32, ByVal validator As IValidator)
			MyBase.New(intFiscalYear, intFiscalPeriod, validator)
		End Sub

		''' <summary>Protected constructor, for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Custom Event Hookups"
#End Region
#Region "Custom Methods"
#End Region
		Public ReadOnly Property PeriodNameEn() As String
			Get
				' MonthName uses the current culture and accepts only 1 through 12. Example: a
				' period of 3 gives the local name for March, a space, then the year number. A
				' period outside 1 to 12 makes the call throw instead of returning text.
				Return String.Format("{0} {1}", MonthName(IntFiscalPeriod), IntFiscalYear)
			End Get
		End Property
	End Class
End Namespace
