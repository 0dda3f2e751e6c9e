' Describes how a MiscellaneousPaymentDetail row points to its two parents, MiscellaneousExpense
' and MiscellaneousPayment. Both relations are many-to-one, with this entity always on the
' foreign-key side. Each property builds a new EntityRelation on every access, and GetAllRelations
' lists the expense link first and the payment link second. No subtype or supertype relation
' exists, so both of those lookups return Nothing.
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: MiscellaneousPaymentDetail. </summary>
	Public Class MiscellaneousPaymentDetailRelations

		''' <summary>CTor</summary>
		Public Sub New ()
		End Sub

		''' <summary>Creates all relations of this entity</summary>
		''' <returns>filled list with EntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
				' Order matters only to callers that read the list by position. The getters share
				' no state, so calling them in any order gives equal relations.
				Dim toReturn As New List(Of IEntityRelation)()
				toReturn.Add(MiscellaneousExpenseEntityUsingStrMiscellaneousExpenseId)
				toReturn.Add(MiscellaneousPaymentEntityUsingStrMiscellaneousPaymentId)
				Return toReturn
		End Function


		Public Overridable ReadOnly Property MiscellaneousExpenseEntityUsingStrMiscellaneousExpenseId() As IEntityRelation
			Get
				' This pairs the same two fields as MiscellaneousExpenseRelations does for its
				' detail relation, seen from the other end. A change to the join here should be
				' matched there, or the two directions would disagree.
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "MiscellaneousExpense", false)
				relation.AddEntityFieldPair(MiscellaneousExpenseFields.StrMiscellaneousExpenseId, MiscellaneousPaymentDetailFields.StrMiscellaneousExpenseId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousExpenseEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentDetailEntity", true)

				return relation
			End Get
		End Property

		Public Overridable ReadOnly Property MiscellaneousPaymentEntityUsingStrMiscellaneousPaymentId() As IEntityRelation
			Get
				' False because MiscellaneousPayment holds the key. A detail row whose
				' StrMiscellaneousPaymentId equals a payment's StrMiscellaneousPaymentId belongs
				' to that one payment.
				dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "MiscellaneousPayment", false)
				relation.AddEntityFieldPair(MiscellaneousPaymentFields.StrMiscellaneousPaymentId, MiscellaneousPaymentDetailFields.StrMiscellaneousPaymentId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentEntity", false)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousPaymentDetailEntity", true)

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
