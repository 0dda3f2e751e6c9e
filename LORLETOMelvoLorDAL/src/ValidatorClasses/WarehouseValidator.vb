Imports System.IO

Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace ValidatorClasses
    ''' <summary>
    ''' Contains field validation.
    ''' </summary>
    Public Class WarehouseValidator
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.ValidatorBase

        ''' <summary>
        ''' Inits a new instance of the <see cref="WarehouseValidator"/> class.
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
            ' Gathers each failure reason so the exception reports all of them at once.
            Dim specificMessages As StringWriter = New StringWriter()
            localFieldValidity = True
            specificMessages.WriteLine("This record cannot be saved for the following reason(s):")
            specificMessages.WriteLine()
            ' An entity that is not a WarehouseEntity makes CType throw InvalidCastException
            ' before checking.
            Dim entity As WarehouseEntity = CType(involvedEntity, WarehouseEntity)

            ' Check if the property Entity.StrDescriptionEn has a value
            If String.IsNullOrEmpty(entity.StrDescriptionEn) Then
                ' A description of only spaces is not caught and is saved.
                localFieldValidity = False
                specificMessages.WriteLine("'Warehouse Description' is missing.")
            End If

            ' The header text is always present, so the flag, not the message, decides the
            ' outcome.
            If (Not localFieldValidity) Then
                Throw New SD.LLBLGen.Pro.ORMSupportClasses.ORMEntityValidationException(specificMessages.ToString(), entity)
            End If

            ' Base validation is skipped whenever the exception above is thrown.
            MyBase.ValidateEntityBeforeSave(involvedEntity)
        End Sub

    End Class

End Namespace
