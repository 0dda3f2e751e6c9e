Imports System.IO

Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace ValidatorClasses
    ''' <summary>
    ''' Contains field validation.
    ''' </summary>
    Public Class VendorValidator
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.ValidatorBase

        ''' <summary>
        ''' Inits a new instance of the <see cref="VendorValidator"/> class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Validates this instance on the specified involvedEntity
        ''' </summary>
        ''' <param name="involvedEntity">The involved entity.</param>
        Public Overrides Sub ValidateEntityBeforeSave(ByVal involvedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCore)
            Dim localFieldValidity As Boolean = True
            ' Collects every failure reason so the exception can list them all together.
            Dim specificMessages As StringWriter = New StringWriter()
            localFieldValidity = True
            specificMessages.WriteLine("This record cannot be saved for the following reason(s):")
            specificMessages.WriteLine()
            ' An entity of another type makes CType throw InvalidCastException before any check
            ' runs.
            Dim entity As VendorEntity = CType(involvedEntity, VendorEntity)

            ' Check if the property Entity.StrCompanyNameEn has a value
            If String.IsNullOrEmpty(entity.StrCompanyNameEn) Then
                ' Only Nothing or an empty string fails here; a name of spaces passes.
                localFieldValidity = False
                specificMessages.WriteLine("'Vendor' name is missing.")
            End If

            ' The header lines are always written, so only this flag decides whether the save is
            ' blocked.
            If (Not localFieldValidity) Then
                Throw New SD.LLBLGen.Pro.ORMSupportClasses.ORMEntityValidationException(specificMessages.ToString(), entity)
            End If

            ' Reached only when every check passes.
            MyBase.ValidateEntityBeforeSave(involvedEntity)
        End Sub

    End Class

End Namespace
