' Stand-in for System.Data.OleDb.OleDbParameterCollection (the Access OLE DB provider cannot run
' here): the parameters of an OleDbCommand, in the order they were added.

Imports System.Collections
Imports System.Data.Common

Namespace System.Data.OleDb

	''' <summary>The parameters of an OleDbCommand.</summary>
	Public NotInheritable Class OleDbParameterCollection
		Inherits DbParameterCollection

		Private ReadOnly _items As New List(Of OleDbParameter)()

		Friend Sub New()
		End Sub

		''' <summary>
		''' Nothing is added as it stands, and a parameter that already belongs to another command's
		''' collection is added again. The OleDb collection throws ArgumentNullException for the
		''' first and ArgumentException for the second.
		''' </summary>
		Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
			_items.Add(value)
			Return value
		End Function

		Public Overloads Overrides Function Add(ByVal value As Object) As Integer
			_items.Add(DirectCast(value, OleDbParameter))
			Return _items.Count - 1
		End Function

		Public Overrides Sub AddRange(ByVal values As Array)
			For Each value As Object In values
				Add(value)
			Next
		End Sub

		Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
			Get
				Return _items(index)
			End Get
			Set(ByVal value As OleDbParameter)
				_items(index) = value
			End Set
		End Property

		Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
			Get
				Return _items(IndexOfOrThrow(parameterName))
			End Get
			Set(ByVal value As OleDbParameter)
				_items(IndexOfOrThrow(parameterName)) = value
			End Set
		End Property

		Public Overrides ReadOnly Property Count As Integer
			Get
				Return _items.Count
			End Get
		End Property

		Public Overrides ReadOnly Property SyncRoot As Object
			Get
				Return DirectCast(_items, ICollection).SyncRoot
			End Get
		End Property

		Public Overrides Sub Clear()
			_items.Clear()
		End Sub

		Public Overloads Overrides Function Contains(ByVal value As Object) As Boolean
			Return IndexOf(value) >= 0
		End Function

		Public Overloads Overrides Function Contains(ByVal value As String) As Boolean
			Return IndexOf(value) >= 0
		End Function

		Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
			DirectCast(_items, ICollection).CopyTo(array, index)
		End Sub

		Public Overrides Function GetEnumerator() As IEnumerator
			Return _items.GetEnumerator()
		End Function

		Public Overloads Overrides Function IndexOf(ByVal value As Object) As Integer
			Return _items.IndexOf(TryCast(value, OleDbParameter))
		End Function

		Public Overloads Overrides Function IndexOf(ByVal parameterName As String) As Integer
			Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
		End Function

		Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
			_items.Insert(index, DirectCast(value, OleDbParameter))
		End Sub

		Public Overrides Sub Remove(ByVal value As Object)
			_items.Remove(DirectCast(value, OleDbParameter))
		End Sub

		Public Overloads Overrides Sub RemoveAt(ByVal index As Integer)
			_items.RemoveAt(index)
		End Sub

		Public Overloads Overrides Sub RemoveAt(ByVal parameterName As String)
			_items.RemoveAt(IndexOfOrThrow(parameterName))
		End Sub

		Protected Overloads Overrides Function GetParameter(ByVal index As Integer) As DbParameter
			Return _items(index)
		End Function

		Protected Overloads Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
			Return _items(IndexOfOrThrow(parameterName))
		End Function

		Protected Overloads Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
			_items(index) = DirectCast(value, OleDbParameter)
		End Sub

		Protected Overloads Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
			_items(IndexOfOrThrow(parameterName)) = DirectCast(value, OleDbParameter)
		End Sub

		''' <summary>The parameter a named marker (@name) in the SQL stands for: the one of that name, with
		''' or without its prefix; -1 when none has it.</summary>
		Friend Function IndexOfMarker(ByVal marker As String) As Integer
			Dim bare As String = marker.TrimStart("@"c)
			Return _items.FindIndex(Function(p) String.Equals(p.ParameterName.TrimStart("@"c), bare, StringComparison.OrdinalIgnoreCase))
		End Function

		Private Function IndexOfOrThrow(ByVal parameterName As String) As Integer
			Dim index As Integer = IndexOf(parameterName)
			If index < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
			Return index
		End Function

	End Class

End Namespace
