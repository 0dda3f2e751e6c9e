' Describes how a MiscellaneousRevenueDetail row points to its two parents, MiscellaneousIncome
' and MiscellaneousRevenue. Both relations are many-to-one, with this entity on the foreign-key
' side. Each property builds a new EntityRelation whenever it is read, and GetAllRelations returns
' the income link before the revenue link. No subtype or supertype relation exists, so both of
' those lookups return Nothing.
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: MiscellaneousRevenueDetail. </summary>
	Public Class MiscellaneousRevenueDetailRelations

		''' <summary>CTor</summary>
		Public Sub New ()
		End Sub

		''' <summary>Creates all relations of this entity</summary>
		''' <returns>filled list with EntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
				' The list has exactly two entries. Each comes from a getter that builds a new
				' object, so the list never shares instances with other callers.
				Dim toReturn As New List(Of IEntityRelation)()
				toReturn.Add(MiscellaneousIncomeEntityUsingStrMiscellaneousIncomeId)
				toReturn.Add(MiscellaneousRevenueEntityUsingStrMiscellaneousRevenueId)
				Return toReturn
		End Function


		Public Overridable ReadOnly Property MiscellaneousIncomeEntityUsingStrMiscellaneousIncomeId() As IEntityRelation
			Get
				' This is the reverse of the one-to-many relation built in
				' MiscellaneousIncomeRelations over the same StrMiscellaneousIncomeId pair. The
				' flags are swapped: false for the income side and true for this detail entity,
				' because here the detail is the starting entity.
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "MiscellaneousIncome", false)
				relation.AddEntityFieldPair(MiscellaneousIncomeFields.StrMiscellaneousIncomeId, MiscellaneousRevenueDetailFields.StrMiscellaneousIncomeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousIncomeEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueDetailEntity", true)

				return relation
			End Get
		End Property

		Public Overridable ReadOnly Property MiscellaneousRevenueEntityUsingStrMiscellaneousRevenueId() As IEntityRelation
			Get
				' MiscellaneousRevenue holds the key, so it leads the field pair and gets the
				' false inheritance flag. A detail row whose StrMiscellaneousRevenueId equals a
				' revenue's id joins to just that one revenue.
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "MiscellaneousRevenue", false)
				relation.AddEntityFieldPair(MiscellaneousRevenueFields.StrMiscellaneousRevenueId, MiscellaneousRevenueDetailFields.StrMiscellaneousRevenueId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueDetailEntity", true)

				return relation
			End Get
		End Property


		''' <summary>Creates the 1:1 relation which is defined on a subtype. These are separated from the regular 1:1 relations as
		''' they point to the child instead of to the parent.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
				Return Nothing
		End Function

		''' <summary>
		''' Returns Nothing on every call, because MiscellaneousRevenueDetail has no supertype in
		''' the relations set up here.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
				Return Nothing
		End Function

	End Class
End Namespace
