Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses

	''' <summary>
	''' Implements the relations factory for the entity: Category. 
	''' </summary>
	Public Class CategoryRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Returns a collection with all the relations of this entity.
		''' The returned collection is especially usefull in the DataAccessAdapter when a persistence action is specified
		''' on a related entity of the entity Category.</summary>
		''' <remarks>These relations are all 1:n relations, because this entity is on the n-side or is a subtype of the relation</remarks>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' The list holds a single relation and is new on each call, so callers may change it
			' freely.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.InventoryItemEntityUsingStrProductCategory)

			return toReturn
		End Function
#Region "Class Property Declarations"
		''' <summary>Returns the relation object between CategoryEntity and InventoryItemEntity over the 1:n relation they have, using the relation between the fields: CategoryEntity.StrCategory - InventoryItemEntity.StrProductCategory</summary>
		Public Overridable ReadOnly Property InventoryItemEntityUsingStrProductCategory() As IEntityRelation
			Get
				' The key names differ on the two sides. CategoryEntity.StrCategory is matched to
				' InventoryItemEntity.StrProductCategory, not to a column of the same name.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "InventoryItem", True)
				' CategoryFields must stay first because it is the primary key side. Swapping it
				' with InventoryItemFields would reverse the join.
				relation.AddEntityFieldPair(CategoryFields.StrCategory, InventoryItemFields.StrProductCategory)

				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CategoryEntity", True)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InventoryItemEntity", False)
				return relation
			End Get
		End Property

		''' <summary>Gets the InheritanceRelation object to the SubType which exists in the inheritance structure of this Entity which will return true when the fields have values for that type. </summary>
		''' <param name="subTypeEntityName">Name of the sub type entity.</param>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' The argument is ignored and the result is always Nothing.
			Return Nothing
		End Function

		''' <summary>Gets the inheritance relation object which will link this Entity to it's supertype which is part of the inheritance structure of this Entity, if present. </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

    End Class
End Namespace
