Imports System
Imports System.ComponentModel
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Xml.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'EmployeePaymentVoucher'.<br/><br/>
	''' </summary>
	<System.ComponentModel.DesignerCategory("Code")> _
	Partial Public Class EmployeePaymentVoucherEntity
		Inherits EmployeePaymentVoucherEntityBase

#Region "Class Constants"
		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		Public Overloads Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' Redeclared so the lookup can be called on this class as well. It returns exactly
			' what the base lookup returns.
			Return EmployeePaymentVoucherEntityBase.GetRelationsForField(fieldName)
		End Function
#End Region

	End Class
End Namespace
