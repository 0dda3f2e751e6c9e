Imports System
Imports System.IO
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses
		 ''' <summary>Field Creation Class for entity FiscalYearEntity. The index of all fields is defined in the inheritance hierarchy of this entity. So make sure the index values you specify here are also specified in the inheritance hierarchy.
	''' </summary>
	Public Class FiscalYearFields
        ''' <summary>Creates a new FiscalYearFields.IntFiscalYear field instance</summary>
		Public Shared ReadOnly Property IntFiscalYear() As EntityField
			Get
				' This is built from FiscalYearFieldIndex. FiscalPeriodFields and
				' FiscalYearCloseFields have their own IntFiscalYear, so name this class
				' explicitly when joining on the year.
				Return EntityFieldFactory.Create(FiscalYearFieldIndex.IntFiscalYear)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearFields.DtmStartDate field instance</summary>
		Public Shared ReadOnly Property DtmStartDate() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalYearFieldIndex.DtmStartDate)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearFields.DtmEndDate field instance</summary>
		Public Shared ReadOnly Property DtmEndDate() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalYearFieldIndex.DtmEndDate)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearFields.DtmOpenDate field instance</summary>
		Public Shared ReadOnly Property DtmOpenDate() As EntityField
			Get
				' DtmOpenDate and DtmCloseDate are distinct from DtmStartDate and DtmEndDate, and
				' this class links none of the four. Pick the pair a query needs by name.
				Return EntityFieldFactory.Create(FiscalYearFieldIndex.DtmOpenDate)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearFields.DtmCloseDate field instance</summary>
		Public Shared ReadOnly Property DtmCloseDate() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalYearFieldIndex.DtmCloseDate)
			End Get
		End Property

    End Class
End Namespace
