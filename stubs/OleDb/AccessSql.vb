' Part of the stand-in for System.Data.OleDb (the Access OLE DB provider cannot run here): turns
' the Access SQL a command carries into SQL that SQLite runs. It changes only what SQLite lacks:
' SELECT [DISTINCT] TOP n (becomes LIMIT n), @@IDENTITY (the last counter value the connection
' inserted), the Access booleans True and False (-1 and 0), the text operator & (||), parameter
' markers (@name), and in CREATE TABLE the Access column types (COUNTER, TEXT(n), MEMO,
' INTEGER).

Imports System.Text
Imports System.Text.RegularExpressions

Namespace System.Data.OleDb

	Friend Module AccessSql

		Private ReadOnly CreateTablePattern As New Regex("^\s*CREATE\s+TABLE\s+(\[[^\]]+\]|\w+)\s*\((.*)\)\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
		Private ReadOnly ColumnPattern As New Regex("^(\[[^\]]+\]|\w+)\s+(\w+)\s*(\([^)]*\))?(.*)$", RegexOptions.Singleline)
		Private ReadOnly LeadingComments As New Regex("^(\s*--[^\n]*(\n|$))+")
		Private ReadOnly PrimaryKeyPattern As New Regex("\bPRIMARY\s+KEY\b", RegexOptions.IgnoreCase)

		''' <summary>The SQL for SQLite. Each parameter marker becomes @__pN, N being the index in
		''' parameters of the parameter it stands for; those indexes are added to used.</summary>
		Public Function Translate(ByVal sql As String, ByVal parameters As OleDbParameterCollection, ByVal used As List(Of Integer)) As String
			Dim table As Match = CreateTablePattern.Match(LeadingComments.Replace(sql, String.Empty))
			If table.Success Then Return TranslateCreateTable(table)
			Return TranslateQuery(sql, parameters, used)
		End Function

		Private Function TranslateQuery(ByVal sql As String, ByVal parameters As OleDbParameterCollection, ByVal used As List(Of Integer)) As String
			Dim result As New StringBuilder(sql.Length + 16)
			' Pending LIMITs: the parenthesis depth of their SELECT and the row count.
			Dim limits As New Stack(Of KeyValuePair(Of Integer, String))()
			Dim namedMarkers As New List(Of String)()
			Dim depth As Integer = 0
			Dim i As Integer = 0
			While i < sql.Length
				Dim c As Char = sql(i)
				If c = "'"c Then
					Dim j As Integer = i + 1
					While j < sql.Length
						If sql(j) = "'"c Then
							If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then j += 1 Else Exit While
						End If
						j += 1
					End While
					j = Math.Min(j, sql.Length - 1)
					result.Append(sql, i, j - i + 1)
					i = j + 1
				ElseIf c = "["c Then
					Dim j As Integer = sql.IndexOf("]"c, i)
					If j < 0 Then j = sql.Length - 1
					result.Append(sql, i, j - i + 1)
					i = j + 1
				ElseIf c = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
					Dim j As Integer = sql.IndexOf(ControlChars.Lf, i)
					If j < 0 Then j = sql.Length - 1
					result.Append(sql, i, j - i + 1)
					i = j + 1
				ElseIf c = "@"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "@"c Then
					Dim name As String = ReadWord(sql, i + 2)
					If String.Equals(name, "IDENTITY", StringComparison.OrdinalIgnoreCase) Then
						result.Append("last_insert_rowid()")
					Else
						result.Append("@@").Append(name)
					End If
					i += 2 + name.Length
				ElseIf c = "@"c Then
					Dim name As String = ReadWord(sql, i + 1)
					Dim index As Integer = parameters.IndexOfMarker(name)
					If index < 0 Then
						' OleDb binds by position: the n-th distinct marker takes the n-th parameter.
						If Not namedMarkers.Contains(name, StringComparer.OrdinalIgnoreCase) Then namedMarkers.Add(name)
						index = namedMarkers.FindIndex(Function(m) String.Equals(m, name, StringComparison.OrdinalIgnoreCase))
					End If
					result.Append(Marker(index, parameters, used))
					i += 1 + name.Length
				ElseIf c = "&"c Then
					result.Append("||")
					i += 1
				ElseIf c = "("c Then
					depth += 1
					result.Append(c)
					i += 1
				ElseIf c = ")"c Then
					If limits.Count > 0 AndAlso limits.Peek().Key = depth Then result.Append(" LIMIT ").Append(limits.Pop().Value)
					depth -= 1
					result.Append(c)
					i += 1
				ElseIf c = ";"c AndAlso depth = 0 Then
					While limits.Count > 0
						result.Append(" LIMIT ").Append(limits.Pop().Value)
					End While
					result.Append(c)
					i += 1
				ElseIf Char.IsLetter(c) OrElse c = "_"c Then
					Dim word As String = ReadWord(sql, i)
					i += word.Length
					Dim upper As String = word.ToUpperInvariant()
					Dim afterDot As Boolean = result.Length > 0 AndAlso result(result.Length - 1) = "."c
					If upper = "SELECT" Then
						result.Append(word)
						i = ReadTop(sql, i, result, limits, depth)
					ElseIf upper = "TRUE" AndAlso Not afterDot Then
						result.Append("-1")
					ElseIf upper = "FALSE" AndAlso Not afterDot Then
						result.Append("0")
					Else
						result.Append(word)
					End If
				Else
					result.Append(c)
					i += 1
				End If
			End While
			While limits.Count > 0
				result.Append(" LIMIT ").Append(limits.Pop().Value)
			End While
			Return result.ToString()
		End Function

		''' <summary>After a SELECT: copies an optional DISTINCT or ALL and takes away TOP n, leaving a
		''' pending LIMIT n for the end of that SELECT. Returns the position to go on from.</summary>
		Private Function ReadTop(ByVal sql As String, ByVal start As Integer, ByVal result As StringBuilder, ByVal limits As Stack(Of KeyValuePair(Of Integer, String)), ByVal depth As Integer) As Integer
			Dim i As Integer = SkipSpace(sql, start)
			Dim word As String = ReadWord(sql, i)
			Dim upper As String = word.ToUpperInvariant()
			If upper = "DISTINCT" OrElse upper = "ALL" Then
				result.Append(sql, start, i - start).Append(word)
				start = i + word.Length
				i = SkipSpace(sql, start)
				word = ReadWord(sql, i)
				upper = word.ToUpperInvariant()
			End If
			If upper <> "TOP" Then Return start
			Dim j As Integer = SkipSpace(sql, i + word.Length)
			Dim count As String = ReadWord(sql, j)
			limits.Push(New KeyValuePair(Of Integer, String)(depth, count))
			Return j + count.Length
		End Function

		Private Function Marker(ByVal index As Integer, ByVal parameters As OleDbParameterCollection, ByVal used As List(Of Integer)) As String
			If index >= parameters.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
			If Not used.Contains(index) Then used.Add(index)
			Return "@__p" & index.ToString()
		End Function

		Private Function ReadWord(ByVal sql As String, ByVal start As Integer) As String
			Dim i As Integer = start
			While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c)
				i += 1
			End While
			Return sql.Substring(start, i - start)
		End Function

		Private Function SkipSpace(ByVal sql As String, ByVal start As Integer) As Integer
			Dim i As Integer = start
			While i < sql.Length AndAlso Char.IsWhiteSpace(sql(i))
				i += 1
			End While
			Return i
		End Function

		''' <summary>CREATE TABLE with Access column types. A COUNTER column becomes SQLite's own row
		''' number (INTEGER PRIMARY KEY AUTOINCREMENT), so last_insert_rowid() reads it back; the
		''' table's primary key, when it is another column, becomes a UNIQUE constraint (which, with
		''' the key columns' NOT NULL, keeps the same rule). Text compares without regard to case, as
		''' in Access. INTEGER becomes INT so that an integer key is not turned into a row number.</summary>
		Private Function TranslateCreateTable(ByVal table As Match) As String
			Dim parts As List(Of String) = SplitTopLevel(table.Groups(2).Value)
			Dim counter As String = Nothing
			For Each part As String In parts
				Dim column As Match = ColumnPattern.Match(part.Trim())
				If column.Success AndAlso String.Equals(column.Groups(2).Value, "COUNTER", StringComparison.OrdinalIgnoreCase) Then counter = column.Groups(1).Value
			Next
			Dim result As New List(Of String)()
			For Each part As String In parts
				Dim text As String = part.Trim()
				Dim upper As String = text.ToUpperInvariant()
				If upper.StartsWith("CONSTRAINT") OrElse upper.StartsWith("PRIMARY") OrElse upper.StartsWith("UNIQUE") OrElse upper.StartsWith("FOREIGN") OrElse upper.StartsWith("CHECK") Then
					If counter IsNot Nothing AndAlso PrimaryKeyPattern.IsMatch(text) Then
						Dim keyColumns As String = text.Substring(text.IndexOf("("c)).Trim("("c, ")"c, " "c)
						If String.Equals(keyColumns, counter, StringComparison.OrdinalIgnoreCase) Then Continue For
						text = PrimaryKeyPattern.Replace(text, "UNIQUE")
					End If
					result.Add(text)
					Continue For
				End If
				Dim column As Match = ColumnPattern.Match(text)
				If Not column.Success Then
					result.Add(text)
					Continue For
				End If
				Dim name As String = column.Groups(1).Value
				Dim type As String = column.Groups(2).Value.ToUpperInvariant()
				Dim size As String = column.Groups(3).Value
				Dim rest As String = column.Groups(4).Value
				If counter IsNot Nothing Then rest = PrimaryKeyPattern.Replace(rest, If(name = counter, "", "UNIQUE"))
				rest = rest.Trim()
				Select Case type
					Case "COUNTER"
						type = "INTEGER PRIMARY KEY AUTOINCREMENT"
					Case "TEXT"
						type = "VARCHAR" & If(size.Length > 0, size, "(255)") & " COLLATE NOCASE"
					Case "MEMO"
						type = "LONGTEXT COLLATE NOCASE"
					Case "INTEGER"
						type = "INT"
					Case Else
						type = column.Groups(2).Value & size
				End Select
				result.Add(name & " " & type & If(rest.Length > 0, " " & rest, ""))
			Next
			Return "CREATE TABLE " & table.Groups(1).Value & " (" & String.Join(", ", result) & ")"
		End Function

		''' <summary>Splits at the commas outside parentheses and brackets.</summary>
		Private Function SplitTopLevel(ByVal text As String) As List(Of String)
			Dim parts As New List(Of String)()
			Dim depth As Integer = 0
			Dim inBracket As Boolean = False
			Dim start As Integer = 0
			For i As Integer = 0 To text.Length - 1
				Select Case text(i)
					Case "["c : inBracket = True
					Case "]"c : inBracket = False
					Case "("c : If Not inBracket Then depth += 1
					Case ")"c : If Not inBracket Then depth -= 1
					Case ","c
						If depth = 0 AndAlso Not inBracket Then
							parts.Add(text.Substring(start, i - start))
							start = i + 1
						End If
				End Select
			Next
			parts.Add(text.Substring(start))
			Return parts
		End Function

	End Module

End Namespace
