' Extends the generated employee addition entity, keyed by an Int32 cntId, with display values
' from the related Employee and EmployeeAdditionType entities and a formatted month/year string.
' Each getter works out its value when it is read, and none checks for empty values, so related
' fields pass through as they are. Constructors only relay their arguments to the base class.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	<Serializable()> _
	Public Class EmployeeAdditionEntity 
		Inherits EmployeeAdditionEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal cntId As Int32)
			MyBase.New(cntId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal cntId As Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(cntId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal cntId As Int32, ByVal validator As IValidator)
			MyBase.New(cntId, validator)
		End Sub

		''' <summary>Protected ctor for deserialization.</summary>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Hooks"
        Public ReadOnly Property StrEmployeeNameEn() As String
            Get
                ' Only an English name exists here, read from the employee's full-name field;
                ' there is no Arabic counterpart on this entity.
                Return Me.Employee.StrFullNameEn
            End Get
        End Property

        Public ReadOnly Property StrAdditionTypeDescriptionEn As String
            Get
                Return Me.EmployeeAdditionType.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrAdditionTypeDescriptionAr As String
            Get
                Return Me.EmployeeAdditionType.StrDescriptionAr
            End Get
        End Property

        Public ReadOnly Property StrMonthYear As String
            Get
                ' Month comes first, then year, joined by a slash and without zero padding, so
                ' IntMonth 7 renders as "7/" followed by the year, not "07/".
                Return String.Format("{0}/{1}", Me.IntMonth, Me.IntYear)
            End Get
        End Property

#End Region


	End Class

End Namespace
