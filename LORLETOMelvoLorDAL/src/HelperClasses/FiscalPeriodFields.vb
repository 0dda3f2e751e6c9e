Imports System
Imports System.IO
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses
		 ''' <summary>Field Creation Class for entity FiscalPeriodEntity. The index of all fields is defined in the inheritance hierarchy of this entity. So make sure the index values you specify here are also specified in the inheritance hierarchy.
	''' </summary>
	Public Class FiscalPeriodFields
        ''' <summary>Creates a new FiscalPeriodFields.IntFiscalYear field instance</summary>
		Public Shared ReadOnly Property IntFiscalYear() As EntityField
			Get
				' IntFiscalYear also appears in FiscalYearFields and FiscalYearCloseFields, each
				' built from its own enum. The class prefix decides which table's column a
				' predicate or join uses.
				Return EntityFieldFactory.Create(FiscalPeriodFieldIndex.IntFiscalYear)
			End Get
		End Property
        ''' <summary>Creates a new FiscalPeriodFields.IntFiscalPeriod field instance</summary>
		Public Shared ReadOnly Property IntFiscalPeriod() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalPeriodFieldIndex.IntFiscalPeriod)
			End Get
		End Property
        ''' <summary>Creates a new FiscalPeriodFields.DtmStartDate field instance</summary>
		Public Shared ReadOnly Property DtmStartDate() As EntityField
			Get
				' Start and end dates are separate fields with no ordering or overlap check here.
				' A date-in-period filter has to compare against both.
				Return EntityFieldFactory.Create(FiscalPeriodFieldIndex.DtmStartDate)
			End Get
		End Property
        ''' <summary>Creates a new FiscalPeriodFields.DtmEndDate field instance</summary>
		Public Shared ReadOnly Property DtmEndDate() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalPeriodFieldIndex.DtmEndDate)
			End Get
		End Property
        ''' <summary>Creates a new FiscalPeriodFields.BlnOpen field instance</summary>
		Public Shared ReadOnly Property BlnOpen() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalPeriodFieldIndex.BlnOpen)
			End Get
		End Property

    End Class
End Namespace
