' Stand-in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' the context that keeps one instance per entity (entity name + primary key values).
Imports System.Collections.Generic
Imports System.Text

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	''' <summary>Keeps one instance per stored entity, so that fetches made with the context hand back the
	''' instance it already knows for the same row.</summary>
	<Serializable()>
	Public Class Context
		Private ReadOnly _known As New Dictionary(Of String, IEntity)()
		Private ReadOnly _newEntities As New List(Of IEntity)()

		''' <summary>Adds the entity to this context (and makes this its ActiveContext). A new entity, having no
		''' key yet, is only held; a stored entity replaces nothing already known for the same key.</summary>
		Public Sub Add(entityToAdd As IEntity)
			If entityToAdd Is Nothing Then
				Return
			End If
			Dim key As String = CreateKey(entityToAdd)
			If key Is Nothing Then
				If Not _newEntities.Contains(entityToAdd) Then
					_newEntities.Add(entityToAdd)
				End If
			ElseIf Not _known.ContainsKey(key) Then
				_newEntities.Remove(entityToAdd)
				_known.Add(key, entityToAdd)
			End If
			If entityToAdd.ActiveContext IsNot Me Then
				entityToAdd.ActiveContext = Me
			End If
		End Sub

		''' <summary>Returns the instance this context holds for the entity's name and primary key values. When there
		''' is none, the entity passed in is added and returned.</summary>
		Public Function [Get](entityToGet As IEntity) As IEntity
			If entityToGet Is Nothing Then
				Return Nothing
			End If
			Dim key As String = CreateKey(entityToGet)
			Dim known As IEntity = Nothing
			If key IsNot Nothing AndAlso _known.TryGetValue(key, known) Then
				Return known
			End If
			Add(entityToGet)
			Return entityToGet
		End Function

		''' <summary>Entity name plus the primary key values; Nothing for a new entity or one without key fields.</summary>
		Private Shared Function CreateKey(entity As IEntity) As String
			If entity.IsNew OrElse entity.Fields Is Nothing Then
				Return Nothing
			End If
			Dim pkFields As List(Of IEntityField) = entity.Fields.PrimaryKeyFields
			If pkFields Is Nothing OrElse pkFields.Count = 0 Then
				Return Nothing
			End If
			Dim key As New StringBuilder(entity.LLBLGenProEntityName)
			For Each pkField As IEntityField In pkFields
				Dim value As Object = pkField.CurrentValue
				key.Append(ChrW(0)).Append(If(value Is Nothing, "", value.GetType().Name & ":" & Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)))
			Next
			Return key.ToString()
		End Function
	End Class

End Namespace
