Imports System.IO

Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace ValidatorClasses
    ''' <summary>
    ''' Contains field validation.
    ''' </summary>
    Public Class CurrencyValidator
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.ValidatorBase

        ''' <summary>
        ''' Inits a new instance of the <see cref="CurrencyValidator"/> class.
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
            ' Accumulates the header and every failure reason for a single exception message.
            Dim specificMessages As StringWriter = New StringWriter()
            localFieldValidity = True
            specificMessages.WriteLine("This record cannot be saved for the following reason(s):")
            specificMessages.WriteLine()
            ' Any non-CurrencyEntity makes CType throw InvalidCastException before the check.
            Dim entity As CurrencyEntity = CType(involvedEntity, CurrencyEntity)

            ' Check if the property Entity.StrCurrencyId has a value
            If String.IsNullOrEmpty(entity.StrCurrencyId) Then
                ' The message is shown when StrCurrencyId is Nothing or empty; spaces alone pass.
                localFieldValidity = False
                specificMessages.WriteLine("'Currency' name is missing.")
            End If

            ' The header is always written, so only the flag signals failure.
            If (Not localFieldValidity) Then
                Throw New SD.LLBLGen.Pro.ORMSupportClasses.ORMEntityValidationException(specificMessages.ToString(), entity)
            End If

            ' Runs only when validation succeeded.
            MyBase.ValidateEntityBeforeSave(involvedEntity)
        End Sub

    End Class

End Namespace
