' The entity factories of every entity type, and every mapped table and view existing in the schema.
Public Class FactoryTests
	Inherits DbTest

	''' <summary>
	''' For each EntityType value, the created entity's class name equals the enum name, its type
	''' value equals the enum number, and the first field of the matching field set names the same
	''' entity.
	''' </summary>
	<Fact> Public Sub Factories_CreateTheRightEntityForEveryEntityType()
		For Each t As EntityType In [Enum].GetValues(GetType(EntityType))
			Dim e = GeneralEntityFactory.Create(t)
			Assert.Equal(t.ToString(), e.GetType().Name)
			Assert.Equal(CInt(t), e.LLBLGenProEntityTypeValue)
			Assert.Equal(t.ToString(), EntityFieldsFactory.CreateEntityFieldsObject(t)(0).ContainingObjectName)
		Next
	End Sub

	''' <summary>
	''' Failures are collected rather than asserted inside the loops, so one run reports each
	''' failing entity or view with its base exception's message.
	''' </summary>
	<Fact> Public Sub EveryEntityAndTypedView_CanBeFetchedFromAnEmptyDatabase()
		Dim bad As New List(Of String)
		For Each t As EntityType In [Enum].GetValues(GetType(EntityType))
			Try
				Dim c As Object = GeneralEntityCollectionFactory.Create(t)
				If Not c.GetMulti(Nothing) OrElse c.Count <> 0 Then bad.Add(t.ToString())
			Catch ex As Exception
				bad.Add(t.ToString() & ": " & ex.GetBaseException().Message)
			End Try
		Next
		For Each v As TypedViewType In [Enum].GetValues(GetType(TypedViewType))
			Try
				' The view class is looked up by the enum name in the TypedViewClasses namespace
				' of the DAL assembly. An enum value with no matching class makes GetType return
				' Nothing, CreateInstance then throws, and the catch records the failure.
				Dim view As Object = Activator.CreateInstance(GetType(AuditTypedView).Assembly.GetType("LORLETO.MelvoLor.DAL.TypedViewClasses." & v.ToString()))
				If Not view.Fill() Then bad.Add(v.ToString())
			Catch ex As Exception
				bad.Add(v.ToString() & ": " & ex.GetBaseException().Message)
			End Try
		Next
		Assert.Empty(bad)
	End Sub

End Class
