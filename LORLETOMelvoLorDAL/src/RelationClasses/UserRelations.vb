Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: User. 
	''' </summary>
	Public Class UserRelations

		''' <summary>All relations of the UserEntity as a list of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' There are no relations, so an empty new list is returned. It is not Nothing, so it
			' is safe to iterate.
			Return New List(Of IEntityRelation)()
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		' __LLBLGENPRO_USER_CODE_REGION_END

		#Region "Class Property Declarations"


		#End Region

		#Region "Custom Property Declarations"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyDeclarations
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region

		''' <summary>
		''' Always returns Nothing for any name.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function
		
		''' <summary>
		''' Always Nothing, because no supertype is defined.
		''' </summary>
		public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelationMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
	End Class
End Namespace
