Imports System
Imports System.IO
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses
		 ''' <summary>Field Creation Class for entity FiscalYearCloseEntity. The index of all fields is defined in the inheritance hierarchy of this entity. So make sure the index values you specify here are also specified in the inheritance hierarchy.
	''' </summary>
	Public Class FiscalYearCloseFields
        ''' <summary>Creates a new FiscalYearCloseFields.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each property passes a FiscalYearCloseFieldIndex member to
				' EntityFieldFactory.Create and keeps no state. The enum member alone chooses the
				' column, so a wrong member compiles and yields another field.
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.CntId)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearCloseFields.IntFiscalYear field instance</summary>
		Public Shared ReadOnly Property IntFiscalYear() As EntityField
			Get
				' This shares its name with IntFiscalYear in FiscalYearFields and
				' FiscalPeriodFields; only the class prefix selects the table.
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.IntFiscalYear)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearCloseFields.DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.DtmDate)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearCloseFields.StrReference field instance</summary>
		Public Shared ReadOnly Property StrReference() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.StrReference)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearCloseFields.BlnPosted field instance</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.BlnPosted)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearCloseFields.DtmPostedDate field instance</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.DtmPostedDate)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearCloseFields.StrGeneralLedgerId field instance</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				' StrGeneralLedgerId here and in GeneralLedgerFields come from different enums, so
				' each names its own table's column. A join between the two must reference both
				' classes.
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.StrGeneralLedgerId)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearCloseFields.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer recur with
				' the same names in EmployeeSalaryFields and GeneralLedgerFields. Each is tied to
				' its own entity's enum.
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.SintRecVer)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearCloseFields.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.DtmDateEntered)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearCloseFields.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.StrUserName)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearCloseFields.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.StrTerminalName)
			End Get
		End Property
        ''' <summary>Creates a new FiscalYearCloseFields.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return EntityFieldFactory.Create(FiscalYearCloseFieldIndex.StrVer)
			End Get
		End Property

    End Class
End Namespace
