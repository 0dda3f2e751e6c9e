Imports System.IO

Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace ValidatorClasses
    ''' <summary>
    ''' Contains field validation.
    ''' </summary>
    Public Class InventoryItemValidator
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.ValidatorBase

        ''' <summary>
        ''' Inits a new instance of the <see cref="InventoryItemValidator"/> class.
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
            ' Gathers every failure so both missing fields can be reported in one exception.
            Dim specificMessages As StringWriter = New StringWriter()
            localFieldValidity = True
            specificMessages.WriteLine("This record cannot be saved for the following reason(s):")
            specificMessages.WriteLine()
            ' A different entity type makes CType throw InvalidCastException before either check.
            Dim entity As InventoryItemEntity = CType(involvedEntity, InventoryItemEntity)

            ' Check if the property Entity.StrProductId has a value
            If String.IsNullOrEmpty(entity.StrProductId) Then
                ' Only Nothing or an empty string fails; spaces pass.
                localFieldValidity = False
                specificMessages.WriteLine("'Item Id' is missing.")
            End If

            ' Check if the property Entity.StrDescriptionEn has a value
            If String.IsNullOrEmpty(entity.StrDescriptionEn) Then
                ' Checked even when Item Id already failed, so both reasons can appear together.
                localFieldValidity = False
                specificMessages.WriteLine("'Long Description' is missing.")
            End If

            ' The header is always written, so only the flag decides whether to throw.
            If (Not localFieldValidity) Then
                Throw New SD.LLBLGen.Pro.ORMSupportClasses.ORMEntityValidationException(specificMessages.ToString(), entity)
            End If

            ' Skipped when either check fails.
            MyBase.ValidateEntityBeforeSave(involvedEntity)
        End Sub

    End Class

End Namespace
