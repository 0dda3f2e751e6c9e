' Describes for the ORM layer how a MiscellaneousIncome links to other entities: one income to
' many MiscellaneousRevenueDetail rows, and many incomes to one Account. Each property returns a
' newly built EntityRelation with its join field pair and the inheritance info of both ends.
' GetAllRelations collects them in declaration order. The subtype and supertype lookups always
' return Nothing.
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: MiscellaneousIncome. </summary>
	Public Class MiscellaneousIncomeRelations

		''' <summary>CTor</summary>
		Public Sub New ()
		End Sub

		''' <summary>Creates all relations of this entity</summary>
		''' <returns>filled list with EntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
				' Each getter call below builds a fresh relation, so callers may change the
				' returned objects without affecting later calls.
				Dim toReturn As New List(Of IEntityRelation)()
				toReturn.Add(MiscellaneousRevenueDetailEntityUsingStrMiscellaneousIncomeId)
				toReturn.Add(AccountEntityUsingStrAccountId)
				Return toReturn
		End Function


		Public Overridable ReadOnly Property MiscellaneousRevenueDetailEntityUsingStrMiscellaneousIncomeId() As IEntityRelation
			Get
				' The flag is true because MiscellaneousIncome is the key side here. Its
				' StrMiscellaneousIncomeId comes first in the pair, and its inheritance info is
				' requested with true. For example, an income with three matching detail rows
				' yields three rows on the many side.
				dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "MiscellaneousRevenueDetail", true)
				relation.AddEntityFieldPair(MiscellaneousIncomeFields.StrMiscellaneousIncomeId, MiscellaneousRevenueDetailFields.StrMiscellaneousIncomeId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousIncomeEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueDetailEntity", false)

				return relation
			End Get
		End Property

		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' Account owns the key, so the flag is false, AccountFields leads the pair, and
				' the true inheritance flag moves to MiscellaneousIncomeEntity on the foreign-key
				' side.
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Account", false)
				relation.AddEntityFieldPair(AccountFields.StrAccountId, MiscellaneousIncomeFields.StrAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousIncomeEntity", true)

				return relation
			End Get
		End Property


		''' <summary>Creates the 1:1 relation which is defined on a subtype. These are separated from the regular 1:1 relations as
		''' they point to the child instead of to the parent.</summary>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
				Return Nothing
		End Function

		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
				Return Nothing
		End Function

	End Class
End Namespace
