' Describes for the ORM layer how a MiscellaneousExpense links to other entities: one expense to
' many MiscellaneousPaymentDetail rows, and many expenses to one Account. Each relation property
' builds an EntityRelation naming the join fields and the inheritance info of both sides.
' GetAllRelations gathers those relations in a fixed order. No subtype or supertype relation
' exists, so both of those lookups return Nothing.
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: MiscellaneousExpense. </summary>
	Public Class MiscellaneousExpenseRelations

		''' <summary>CTor</summary>
		Public Sub New ()
		End Sub

		''' <summary>Creates all relations of this entity</summary>
		''' <returns>filled list with EntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
				' The list follows the order of the Add calls. Each Add runs a property getter, so
				' the list holds new relation objects that no other caller shares.
				Dim toReturn As New List(Of IEntityRelation)()
				toReturn.Add(MiscellaneousPaymentDetailEntityUsingStrMiscellaneousExpenseId)
				toReturn.Add(AccountEntityUsingStrAccountId)
				Return toReturn
		End Function


		Public Overridable ReadOnly Property MiscellaneousPaymentDetailEntityUsingStrMiscellaneousExpenseId() As IEntityRelation
			Get
				' True marks this entity as the primary-key side. This matches the field pair
				' below, which puts the expense's own id first, and the true flag passed for
				' MiscellaneousExpenseEntity to GetInheritanceInfo.
				dim relation as IEntityRelation = New EntityRelation(RelationType.OneToMany, "MiscellaneousPaymentDetail", true)
				relation.AddEntityFieldPair(MiscellaneousExpenseFields.StrMiscellaneousExpenseId, MiscellaneousPaymentDetailFields.StrMiscellaneousExpenseId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousExpenseEntity", true)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentDetailEntity", false)

				return relation
			End Get
		End Property

		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' Here Account holds the key, so the flag is false and AccountFields comes first
				' in the pair. An expense whose StrAccountId equals one account's StrAccountId
				' joins to exactly that account.
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Account", false)
				relation.AddEntityFieldPair(AccountFields.StrAccountId, MiscellaneousExpenseFields.StrAccountId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousExpenseEntity", true)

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
