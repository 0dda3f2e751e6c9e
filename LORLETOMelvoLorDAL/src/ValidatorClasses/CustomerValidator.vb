Imports System.IO

Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace ValidatorClasses
    ''' <summary>
    ''' Contains field validation.
    ''' </summary>
    Public Class CustomerValidator
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.ValidatorBase

        ''' <summary>
        ''' Inits a new instance of the <see cref="CustomerValidator"/> class.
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
            ' Holds the header plus one line per failed check, for the exception message.
            Dim specificMessages As StringWriter = New StringWriter()
            localFieldValidity = True
            specificMessages.WriteLine("This record cannot be saved for the following reason(s):")
            specificMessages.WriteLine()
            ' Passing any other entity type makes CType throw InvalidCastException before
            ' validation.
            Dim entity As CustomerEntity = CType(involvedEntity, CustomerEntity)

            ' Check if the property Entity.StrCompanyNameEn has a value
            If String.IsNullOrEmpty(entity.StrCompanyNameEn) Then
                ' Only Nothing or an empty string fails; whitespace-only names pass.
                localFieldValidity = False
                specificMessages.WriteLine("'Customer' name is missing.")
            End If

            ' The header is written regardless, so only this flag shows a failure.
            If (Not localFieldValidity) Then
                Throw New SD.LLBLGen.Pro.ORMSupportClasses.ORMEntityValidationException(specificMessages.ToString(), entity)
            End If

            ' Reached only after all checks pass; a thrown exception skips it.
            MyBase.ValidateEntityBeforeSave(involvedEntity)
        End Sub

    End Class

End Namespace
