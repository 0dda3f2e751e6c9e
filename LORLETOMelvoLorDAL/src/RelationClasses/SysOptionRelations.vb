Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: SysOption. 
	''' </summary>
	Public Class SysOptionRelations

		''' <summary>All relations of the SysOptionEntity as a list of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' There are no relations, so an empty new list is returned, not Nothing. Callers may
			' iterate over it directly.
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
		''' Always returns Nothing, whatever the name, because there are no subtypes.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function
		
		''' <summary>
		''' Always Nothing, because this entity has no supertype.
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
