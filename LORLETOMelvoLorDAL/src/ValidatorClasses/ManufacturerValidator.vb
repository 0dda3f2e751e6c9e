Imports System.IO

Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace ValidatorClasses
    ''' <summary>
    ''' Contains field validation.
    ''' </summary>
    Public Class ManufacturerValidator
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.ValidatorBase

        ''' <summary>
        ''' Inits a new instance of the <see cref="ManufacturerValidator"/> class.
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
            ' Collects the header and each failure reason for one exception message.
            Dim specificMessages As StringWriter = New StringWriter()
            localFieldValidity = True
            specificMessages.WriteLine("This record cannot be saved for the following reason(s):")
            specificMessages.WriteLine()
            ' Passing another entity type makes CType throw InvalidCastException before checking.
            Dim entity As ManufacturerEntity = CType(involvedEntity, ManufacturerEntity)

            ' Check if the property Entity.StrManufacturerName has a value
            If String.IsNullOrEmpty(entity.StrManufacturerName) Then
                ' A name of only spaces passes IsNullOrEmpty and is saved.
                localFieldValidity = False
                specificMessages.WriteLine("'Manufacturer Name' is missing.")
            End If

            ' The header lines are always written, so only this flag blocks the save.
            If (Not localFieldValidity) Then
                Throw New SD.LLBLGen.Pro.ORMSupportClasses.ORMEntityValidationException(specificMessages.ToString(), entity)
            End If

            ' Reached only when the name check passes.
            MyBase.ValidateEntityBeforeSave(involvedEntity)
        End Sub

    End Class

End Namespace
