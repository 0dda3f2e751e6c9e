' Stand-in for the ORM runtime's query engine (SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase) and its
' Access query engine (SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine), which no package registry serves.
' Turns fields, predicates, relations, sorting and grouping into Access SQL commands: [bracketed] names,
' @pN parameters for every value, TOP n, nested-parentheses joins, SELECT @@IDENTITY.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	''' <summary>Builds the SQL commands the DAO runs. The caller sets the transaction and opens the connection.</summary>
	Public MustInherit Class DynamicQueryEngineBase

		Private Shared _commandTimeOut As Integer = 30

		''' <summary>Timeout in seconds given to every command this engine creates.</summary>
		Public Shared Property CommandTimeOut As Integer
			Get
				Return _commandTimeOut
			End Get
			Set(value As Integer)
				_commandTimeOut = value
			End Set
		End Property

		''' <summary>SELECT of the fields; column i is fields(i), named by its Alias. Paged (pageSize and pageNumber
		''' above 0): TOP pageNumber*pageSize rows, of which the caller skips the first (pageNumber-1)*pageSize.
		''' Otherwise TOP maxNumberOfItemsToReturn when above 0. allowDuplicates False gives DISTINCT.</summary>
		Public Function CreateSelectCommand(connection As IDbConnection, fields As IEntityFields, filter As IPredicate, relations As IRelationCollection, sortClauses As ISortExpression, groupBy As IGroupByCollection, maxNumberOfItemsToReturn As Long, allowDuplicates As Boolean, pageNumber As Integer, pageSize As Integer) As IDbCommand
			Dim command As IDbCommand = CreateCommand(connection)
			Dim context As New QueryContext(command)
			Dim top As Long = 0
			If pageSize > 0 AndAlso pageNumber > 0 Then
				top = CLng(pageNumber) * pageSize
			ElseIf maxNumberOfItemsToReturn > 0 Then
				top = maxNumberOfItemsToReturn
			End If
			command.CommandText = BuildSelect(context, fields, filter, relations, sortClauses, groupBy, top, allowDuplicates)
			Return command
		End Function

		''' <summary>One scalar: the number of rows the SELECT of these fields would return.</summary>
		Public Function CreateRowCountCommand(connection As IDbConnection, fields As IEntityFields, filter As IPredicate, relations As IRelationCollection, groupBy As IGroupByCollection, allowDuplicates As Boolean) As IDbCommand
			Dim command As IDbCommand = CreateCommand(connection)
			Dim context As New QueryContext(command)
			command.CommandText = "SELECT COUNT(*) AS [NumberOfRows] FROM (" & BuildSelect(context, fields, filter, relations, Nothing, groupBy, 0, allowDuplicates) & ") AS [TmpResult]"
			Return command
		End Function

		''' <summary>INSERT of the changed fields that are not identity fields into the table of the fields.</summary>
		Public Function CreateInsertCommand(connection As IDbConnection, fields As IEntityFields) As IDbCommand
			Dim command As IDbCommand = CreateCommand(connection)
			Dim context As New QueryContext(command)
			Dim columns As New List(Of String)()
			Dim values As New List(Of String)()
			For Each field As IEntityField In WritableChangedFields(fields)
				columns.Add(Quote(field.PersistenceInfo.SourceColumnName))
				values.Add(context.AddParameter(field.CurrentValue))
			Next
			If columns.Count = 0 Then
				Throw New InvalidOperationException("No changed field to insert into " & TargetTable(fields) & ".")
			End If
			command.CommandText = "INSERT INTO " & Quote(TargetTable(fields)) & " (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", values) & ")"
			Return command
		End Function

		''' <summary>Reads the identity value the last INSERT on the connection generated.</summary>
		Public Function CreateIdentityReadCommand(connection As IDbConnection) As IDbCommand
			Dim command As IDbCommand = CreateCommand(connection)
			command.CommandText = "SELECT @@IDENTITY"
			Return command
		End Function

		''' <summary>UPDATE of the table of the fields: each changed field set to its value, restricted by the filter
		''' (and, with relations, to the rows whose key the joined query with that filter finds). Nothing when no
		''' field changed.</summary>
		Public Function CreateUpdateCommand(connection As IDbConnection, fields As IEntityFields, filter As IPredicate, relations As IRelationCollection) As IDbCommand
			Dim command As IDbCommand = CreateCommand(connection)
			Dim context As New QueryContext(command)
			Dim assignments As New List(Of String)()
			For Each field As IEntityField In WritableChangedFields(fields)
				assignments.Add(Quote(field.PersistenceInfo.SourceColumnName) & " = " & context.AddParameter(field.CurrentValue))
			Next
			If assignments.Count = 0 Then
				Return Nothing
			End If
			command.CommandText = "UPDATE " & Quote(TargetTable(fields)) & " SET " & String.Join(", ", assignments) & WhereClause(BuildRestriction(context, fields, filter, relations))
			Return command
		End Function

		''' <summary>DELETE from the table of the fields, restricted as in CreateUpdateCommand.</summary>
		Public Function CreateDeleteCommand(connection As IDbConnection, fields As IEntityFields, filter As IPredicate, relations As IRelationCollection) As IDbCommand
			Dim command As IDbCommand = CreateCommand(connection)
			Dim context As New QueryContext(command)
			command.CommandText = "DELETE FROM " & Quote(TargetTable(fields)) & WhereClause(BuildRestriction(context, fields, filter, relations))
			Return command
		End Function

#Region "SQL building"

		Private Shared Function CreateCommand(connection As IDbConnection) As IDbCommand
			Dim command As IDbCommand = connection.CreateCommand()
			command.CommandTimeout = _commandTimeOut
			Return command
		End Function

		Private Shared Function Quote(name As String) As String
			Return "[" & name & "]"
		End Function

		Private Shared Function WhereClause(condition As String) As String
			If condition.Length = 0 Then
				Return String.Empty
			End If
			Return " WHERE " & condition
		End Function

		Private Shared Function WritableChangedFields(fields As IEntityFields) As List(Of IEntityField)
			Dim toReturn As New List(Of IEntityField)()
			For i As Integer = 0 To fields.Count - 1
				Dim field As IEntityField = fields(i)
				If field IsNot Nothing AndAlso field.PersistenceInfo IsNot Nothing AndAlso field.IsChanged AndAlso Not field.PersistenceInfo.IsIdentity Then
					toReturn.Add(field)
				End If
			Next
			Return toReturn
		End Function

		''' <summary>The first mapped field; the fields are mapped on its table (or view).</summary>
		Private Shared Function FirstMappedField(fields As IEntityFields) As IEntityField
			For i As Integer = 0 To fields.Count - 1
				If fields(i) IsNot Nothing AndAlso fields(i).PersistenceInfo IsNot Nothing Then
					Return fields(i)
				End If
			Next
			Throw New InvalidOperationException("The fields are not mapped on a table.")
		End Function

		Private Shared Function TargetTable(fields As IEntityFields) As String
			Return FirstMappedField(fields).PersistenceInfo.SourceObjectName
		End Function

		Private Shared Function BuildSelect(context As QueryContext, fields As IEntityFields, filter As IPredicate, relations As IRelationCollection, sortClauses As ISortExpression, groupBy As IGroupByCollection, top As Long, allowDuplicates As Boolean) As String
			' FROM first: it makes the derived tables known that the field references below may name.
			Dim fromClause As String = BuildFrom(context, fields, relations)
			Dim sql As New StringBuilder("SELECT ")
			If Not allowDuplicates Then
				sql.Append("DISTINCT ")
			End If
			If top > 0 Then
				sql.Append("TOP ").Append(top.ToString(CultureInfo.InvariantCulture)).Append(" "c)
			End If
			Dim columns As New List(Of String)()
			For i As Integer = 0 To fields.Count - 1
				Dim field As IEntityField = fields(i)
				If field IsNot Nothing Then
					columns.Add(FieldSql(context, field, String.Empty, True) & " AS " & Quote(field.Alias))
				End If
			Next
			sql.Append(String.Join(", ", columns))
			sql.Append(" FROM ").Append(fromClause)
			sql.Append(WhereClause(PredicateSql(context, filter)))
			If groupBy IsNot Nothing AndAlso groupBy.Count > 0 Then
				Dim groupFields As New List(Of String)()
				For Each field As IEntityFieldCore In groupBy
					groupFields.Add(FieldSql(context, field, String.Empty, False))
				Next
				sql.Append(" GROUP BY ").Append(String.Join(", ", groupFields))
			End If
			If sortClauses IsNot Nothing AndAlso sortClauses.Count > 0 Then
				Dim sortParts As New List(Of String)()
				For Each clause As ISortClause In sortClauses
					Dim objectAlias As String = String.Empty
					If TypeOf clause Is SortClause Then
						objectAlias = DirectCast(clause, SortClause).ObjectAlias
					End If
					sortParts.Add(FieldSql(context, clause.FieldToSortCore, objectAlias, True) & If(clause.SortOperatorToUse = SortOperator.Descending, " DESC", " ASC"))
				Next
				sql.Append(" ORDER BY ").Append(String.Join(", ", sortParts))
			End If
			Return sql.ToString()
		End Function

		''' <summary>WHERE condition of an UPDATE/DELETE. With relations: each key field of the target table must be
		''' among the keys the joined query with the filter finds.</summary>
		Private Shared Function BuildRestriction(context As QueryContext, fields As IEntityFields, filter As IPredicate, relations As IRelationCollection) As String
			If relations Is Nothing OrElse relations.Count = 0 Then
				Return PredicateSql(context, filter)
			End If
			Dim fromClause As String = BuildFrom(context, fields, relations)
			Dim condition As String = WhereClause(PredicateSql(context, filter))
			Dim parts As New List(Of String)()
			For Each keyField As IEntityField In fields.PrimaryKeyFields
				Dim keySql As String = FieldSql(context, keyField, String.Empty, False)
				parts.Add(keySql & " IN (SELECT " & keySql & " FROM " & fromClause & condition & ")")
			Next
			Return String.Join(" AND ", parts)
		End Function

		''' <summary>The FROM clause: the table of the first field, or the join chain the relations describe.</summary>
		Private Shared Function BuildFrom(context As QueryContext, fields As IEntityFields, relations As IRelationCollection) As String
			If relations Is Nothing OrElse relations.Count = 0 Then
				Dim field As IEntityField = FirstMappedField(fields)
				Return TableSql(field.PersistenceInfo.SourceObjectName, field.ObjectAlias)
			End If

			Dim known As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
			Dim fromClause As String = String.Empty
			For i As Integer = 0 To relations.Count - 1
				Dim dynamicRelation As DynamicRelationBase = TryCast(relations(i), DynamicRelationBase)
				If dynamicRelation IsNot Nothing Then
					fromClause = AppendDynamicJoin(context, fromClause, known, dynamicRelation)
				Else
					fromClause = AppendJoin(context, fromClause, known, relations(i), relations.ObeyWeakRelations)
				End If
			Next
			Return fromClause
		End Function

		''' <summary>Adds the entity relation to the join chain: the side not yet in it is joined to the other.</summary>
		Private Shared Function AppendJoin(context As QueryContext, fromClause As String, known As HashSet(Of String), relation As IEntityRelation, obeyWeakRelations As Boolean) As String
			Dim pkTable As String = relation.GetPKEntityFieldCore(0).PersistenceInfo.SourceObjectName
			Dim fkTable As String = relation.GetFKEntityFieldCore(0).PersistenceInfo.SourceObjectName
			Dim startTable As String = If(relation.StartEntityIsPkSide, pkTable, fkTable)
			Dim endTable As String = If(relation.StartEntityIsPkSide, fkTable, pkTable)
			Dim startRef As String = If(String.IsNullOrEmpty(relation.AliasStartEntity), startTable, relation.AliasStartEntity)
			Dim endRef As String = If(String.IsNullOrEmpty(relation.AliasEndEntity), endTable, relation.AliasEndEntity)
			Dim pkRef As String = If(relation.StartEntityIsPkSide, startRef, endRef)
			Dim fkRef As String = If(relation.StartEntityIsPkSide, endRef, startRef)

			Dim onParts As New List(Of String)()
			For pair As Integer = 0 To relation.AmountFields - 1
				onParts.Add(FieldSql(context, relation.GetPKEntityFieldCore(pair), pkRef, False) & " = " & FieldSql(context, relation.GetFKEntityFieldCore(pair), fkRef, False))
			Next
			Dim onClause As String = String.Join(" AND ", onParts)

			If fromClause.Length = 0 Then
				fromClause = TableSql(startTable, relation.AliasStartEntity)
				known.Add(startRef)
			End If
			Dim joinType As JoinHint = relation.HintForJoins
			If joinType = JoinHint.None Then
				joinType = If(obeyWeakRelations AndAlso IsWeak(relation), JoinHint.Left, JoinHint.Inner)
			End If
			If known.Contains(startRef) OrElse Not known.Contains(endRef) Then
				known.Add(endRef)
				Return "(" & fromClause & " " & JoinSql(joinType) & " " & TableSql(endTable, relation.AliasEndEntity) & " ON " & onClause & ")"
			End If
			' The end entity is already in the chain: the start entity joins it, so a left join turns right.
			known.Add(startRef)
			Return "(" & fromClause & " " & JoinSql(Mirror(joinType)) & " " & TableSql(startTable, relation.AliasStartEntity) & " ON " & onClause & ")"
		End Function

		''' <summary>Adds a dynamic relation: its left operand starts the chain (when it is empty), its right operand
		''' (if any) joins on the relation's ON predicate.</summary>
		Private Shared Function AppendDynamicJoin(context As QueryContext, fromClause As String, known As HashSet(Of String), relation As DynamicRelationBase) As String
			If fromClause.Length = 0 Then
				fromClause = OperandSql(context, relation.LeftOperand, relation.AliasStartEntity)
				known.Add(OperandName(relation.LeftOperand, relation.AliasStartEntity))
			End If
			If relation.RightOperand Is Nothing Then
				Return fromClause
			End If
			Dim joinType As JoinHint = If(relation.HintForJoins = JoinHint.None, JoinHint.Inner, relation.HintForJoins)
			Dim leftName As String = OperandName(relation.LeftOperand, relation.AliasStartEntity)
			Dim rightName As String = OperandName(relation.RightOperand, relation.AliasEndEntity)
			Dim joined As String
			If known.Contains(leftName) OrElse Not known.Contains(rightName) Then
				joined = JoinSql(joinType) & " " & OperandSql(context, relation.RightOperand, relation.AliasEndEntity)
				known.Add(rightName)
			Else
				joined = JoinSql(Mirror(joinType)) & " " & OperandSql(context, relation.LeftOperand, relation.AliasStartEntity)
				known.Add(leftName)
			End If
			Return "(" & fromClause & " " & joined & " ON " & PredicateSql(context, relation.OnClause) & ")"
		End Function

		''' <summary>A relation is weak when the end entity may be missing for a start row: the start is the primary
		''' key side, or the start's foreign key fields are nullable.</summary>
		Private Shared Function IsWeak(relation As IEntityRelation) As Boolean
			If relation.StartEntityIsPkSide Then
				Return True
			End If
			For pair As Integer = 0 To relation.AmountFields - 1
				If Not relation.GetFKEntityFieldCore(pair).IsNullable Then
					Return False
				End If
			Next
			Return True
		End Function

		Private Shared Function Mirror(joinType As JoinHint) As JoinHint
			Select Case joinType
				Case JoinHint.Left
					Return JoinHint.Right
				Case JoinHint.Right
					Return JoinHint.Left
				Case Else
					Return joinType
			End Select
		End Function

		Private Shared Function JoinSql(joinType As JoinHint) As String
			Select Case joinType
				Case JoinHint.Left
					Return "LEFT JOIN"
				Case JoinHint.Right
					Return "RIGHT JOIN"
				Case Else
					Return "INNER JOIN"
			End Select
		End Function

		Private Shared Function TableSql(table As String, objectAlias As String) As String
			If String.IsNullOrEmpty(objectAlias) OrElse String.Equals(objectAlias, table, StringComparison.OrdinalIgnoreCase) Then
				Return Quote(table)
			End If
			Return Quote(table) & " AS " & Quote(objectAlias)
		End Function

		''' <summary>A dynamic relation operand: a derived table (subquery) or an entity's table.</summary>
		Private Shared Function OperandSql(context As QueryContext, operand As Object, objectAlias As String) As String
			Dim derivedTable As DerivedTableDefinition = TryCast(operand, DerivedTableDefinition)
			If derivedTable IsNot Nothing Then
				context.DerivedTables(derivedTable.Alias) = derivedTable
				Return "(" & BuildSelect(context, derivedTable.Fields, derivedTable.Filter, derivedTable.Relations, Nothing, derivedTable.GroupBy, 0, True) & ") AS " & Quote(derivedTable.Alias)
			End If
			Return TableSql(EntityTable(operand), objectAlias)
		End Function

		Private Shared Function OperandName(operand As Object, objectAlias As String) As String
			Dim derivedTable As DerivedTableDefinition = TryCast(operand, DerivedTableDefinition)
			If derivedTable IsNot Nothing Then
				Return derivedTable.Alias
			End If
			If Not String.IsNullOrEmpty(objectAlias) Then
				Return objectAlias
			End If
			Return EntityTable(operand)
		End Function

		Private Shared Function EntityTable(operand As Object) As String
			Return TargetTable(DirectCast(operand, IEntity).Fields)
		End Function

		''' <summary>A field reference: [table or alias].[column], with the field's aggregate when asked. The alias is
		''' objectAlias when given, else the field's ObjectAlias, else the table name.</summary>
		Private Shared Function FieldSql(context As QueryContext, field As IEntityFieldCore, objectAlias As String, applyAggregate As Boolean) As String
			If field.ExpressionToApply IsNot Nothing Then
				Throw New NotSupportedException("Field " & field.Name & " has an expression this query engine cannot write.")
			End If
			Dim source As String = objectAlias
			If String.IsNullOrEmpty(source) Then
				source = field.ObjectAlias
			End If
			If String.IsNullOrEmpty(source) AndAlso field.PersistenceInfo IsNot Nothing Then
				source = field.PersistenceInfo.SourceObjectName
			End If
			Dim column As String = field.Name
			Dim derivedTable As DerivedTableDefinition = Nothing
			If Not String.IsNullOrEmpty(source) AndAlso context.DerivedTables.TryGetValue(source, derivedTable) Then
				column = DerivedTableColumn(derivedTable, field)
			ElseIf field.PersistenceInfo IsNot Nothing Then
				column = field.PersistenceInfo.SourceColumnName
			End If
			Dim reference As String = If(String.IsNullOrEmpty(source), Quote(column), Quote(source) & "." & Quote(column))
			If Not applyAggregate Then
				Return reference
			End If
			Select Case field.AggregateFunctionToApply
				Case AggregateFunction.Count
					Return "COUNT(" & reference & ")"
				Case AggregateFunction.CountDistinct
					Return "COUNT(DISTINCT " & reference & ")"
				Case AggregateFunction.CountRow
					Return "COUNT(*)"
				Case AggregateFunction.Sum
					Return "SUM(" & reference & ")"
				Case AggregateFunction.Avg
					Return "AVG(" & reference & ")"
				Case AggregateFunction.Max
					Return "MAX(" & reference & ")"
				Case AggregateFunction.Min
					Return "MIN(" & reference & ")"
				Case Else
					Return reference
			End Select
		End Function

		''' <summary>The name the derived table gives the column of this field: the alias of its own field of the
		''' same element and name, else the field's name.</summary>
		Private Shared Function DerivedTableColumn(derivedTable As DerivedTableDefinition, field As IEntityFieldCore) As String
			For i As Integer = 0 To derivedTable.Fields.Count - 1
				Dim candidate As IEntityField = derivedTable.Fields(i)
				If candidate IsNot Nothing AndAlso candidate.Name = field.Name AndAlso candidate.ContainingObjectName = field.ContainingObjectName Then
					Return candidate.Alias
				End If
			Next
			Return field.Name
		End Function

		Private Shared Function OperatorSql(comparisonOperator As ComparisonOperator) As String
			Select Case comparisonOperator
				Case ComparisonOperator.NotEqual
					Return "<>"
				Case ComparisonOperator.GreaterThan
					Return ">"
				Case ComparisonOperator.GreaterEqual
					Return ">="
				Case ComparisonOperator.LesserThan
					Return "<"
				Case ComparisonOperator.LessEqual
					Return "<="
				Case Else
					Return "="
			End Select
		End Function

		''' <summary>The SQL condition of a predicate; empty for Nothing or an empty predicate expression.</summary>
		Private Shared Function PredicateSql(context As QueryContext, predicate As IPredicate) As String
			If predicate Is Nothing Then
				Return String.Empty
			End If
			If TypeOf predicate Is PredicateExpression Then
				Dim parts As New List(Of String)()
				For Each inner As IPredicate In DirectCast(predicate, PredicateExpression).Predicates
					Dim part As String = PredicateSql(context, inner)
					If part.Length > 0 Then
						parts.Add(part)
					End If
				Next
				If parts.Count = 0 Then
					Return String.Empty
				End If
				Return "(" & String.Join(" AND ", parts) & ")"
			ElseIf TypeOf predicate Is FieldCompareValuePredicate Then
				Dim compare As FieldCompareValuePredicate = DirectCast(predicate, FieldCompareValuePredicate)
				Dim field As String = FieldSql(context, compare.Field, compare.ObjectAlias, True)
				If (compare.Value Is Nothing OrElse TypeOf compare.Value Is DBNull) AndAlso compare.Operator = ComparisonOperator.Equal Then
					Return field & " IS NULL"
				ElseIf (compare.Value Is Nothing OrElse TypeOf compare.Value Is DBNull) AndAlso compare.Operator = ComparisonOperator.NotEqual Then
					Return field & " IS NOT NULL"
				End If
				Return field & " " & OperatorSql(compare.Operator) & " " & context.AddParameter(compare.Value)
			ElseIf TypeOf predicate Is FieldCompareRangePredicate Then
				Dim range As FieldCompareRangePredicate = DirectCast(predicate, FieldCompareRangePredicate)
				If range.Values.Count = 0 Then
					Return "1 = 0"
				End If
				Dim parameters As New List(Of String)()
				For Each value As Object In range.Values
					parameters.Add(context.AddParameter(value))
				Next
				Return FieldSql(context, range.Field, range.ObjectAlias, True) & " IN (" & String.Join(", ", parameters) & ")"
			ElseIf TypeOf predicate Is FieldCompareFieldPredicate Then
				Dim fieldPredicate As FieldCompareFieldPredicate = DirectCast(predicate, FieldCompareFieldPredicate)
				Return FieldSql(context, fieldPredicate.Field, fieldPredicate.ObjectAlias, True) & " " & OperatorSql(fieldPredicate.Operator) & " " & FieldSql(context, fieldPredicate.OtherField, fieldPredicate.OtherObjectAlias, True)
			End If
			Throw New NotSupportedException("Predicate type " & predicate.GetType().Name & " is not supported by this query engine.")
		End Function

#End Region

		''' <summary>The command being built: its parameters (@p1, @p2, ...) and the derived tables known by alias.</summary>
		Private NotInheritable Class QueryContext
			Private ReadOnly _command As IDbCommand
			Private ReadOnly _derivedTables As New Dictionary(Of String, DerivedTableDefinition)(StringComparer.OrdinalIgnoreCase)

			Public Sub New(command As IDbCommand)
				_command = command
			End Sub

			Public ReadOnly Property DerivedTables As Dictionary(Of String, DerivedTableDefinition)
				Get
					Return _derivedTables
				End Get
			End Property

			''' <summary>Adds a parameter with the value (DBNull for Nothing, an enum as its number) and returns its name.</summary>
			Public Function AddParameter(value As Object) As String
				Dim parameter As IDbDataParameter = _command.CreateParameter()
				parameter.ParameterName = "@p" & (_command.Parameters.Count + 1).ToString(CultureInfo.InvariantCulture)
				If value Is Nothing Then
					value = DBNull.Value
				ElseIf TypeOf value Is [Enum] Then
					value = Convert.ChangeType(value, [Enum].GetUnderlyingType(value.GetType()), CultureInfo.InvariantCulture)
				End If
				parameter.Value = value
				_command.Parameters.Add(parameter)
				Return parameter.ParameterName
			End Function
		End Class
	End Class

End Namespace

Namespace SD.LLBLGen.Pro.DQE.Access

	''' <summary>The query engine for Access databases; every DAO is built with one.</summary>
	Public Class DynamicQueryEngine
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase

		Public Sub New()
		End Sub
	End Class

End Namespace
