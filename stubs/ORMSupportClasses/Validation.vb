' Stand-in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' the entity validator base class and the exception a validator throws to stop a save.

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	''' <summary>Base of the entity validators. EntityBase.Save calls ValidateEntityBeforeSave before writing.</summary>
	<Serializable()>
	Public MustInherit Class ValidatorBase
		Implements IValidator

		Protected Sub New()
		End Sub

		''' <summary>Checks the entity before it is written. The base check accepts every entity; a failing check throws.</summary>
		Public Overridable Sub ValidateEntityBeforeSave(involvedEntity As IEntityCore) Implements IValidator.ValidateEntityBeforeSave
		End Sub
	End Class

	''' <summary>Thrown by a validator when an entity must not be saved.</summary>
	<Serializable()>
	Public Class ORMEntityValidationException
		Inherits Exception

		Public Sub New(message As String, entity As IEntityCore)
			MyBase.New(message)
		End Sub
	End Class

End Namespace
