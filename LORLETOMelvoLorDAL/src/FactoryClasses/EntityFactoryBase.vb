Namespace FactoryClasses
	''' <summary>The Entity Factory for the abstract Entity type. This is a base class for all factory classes which create elementary entity objects (NOT typed views). Therefore it modifies behavior in such a way that all individually created objects are of the correct type.</summary>
	<Serializable()> _
	Public Class EntityFactoryBase
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityFactoryCore
#Region " Class Member Declarations "
		''' <summary>
		''' Set only in the constructor. This name is the key for the hierarchy lookups and the
		''' inheritance-based factory lookup, so it must match the entity name those lookups use.
		''' </summary>
		Private _entityName As String
		''' <summary>
		''' Set only in the constructor and never checked against _entityName. Both must describe
		''' the same entity, because fields and collections are built from this type while hierarchy
		''' data comes from the name.
		''' </summary>
		Private _typeOfEntity As LORLETO.MelvoLor.DAL.EntityType
#End Region
		
		''' <summary>CTor.</summary>
		Public Sub New(ByVal entityName As String, ByVal typeOfEntity As LORLETO.MelvoLor.DAL.EntityType)
			_entityName = entityName
			_typeOfEntity = typeOfEntity
		End Sub


		''' <summary>Implementation of the routine which creates new entity instance objects based on the entityTypeValue specified.</summary>
		''' <param name="entityTypeValue">The requested type (as integer) of the entity to create by name.</param>
		''' <returns>A new EntityBase instance of the type requested.</returns>
		Public Overrides Function CreateEntityFromEntityTypeValue(ByVal entityTypeValue As Integer) As SD.LLBLGen.Pro.ORMSupportClasses.IEntity
			' The requested value is used, not _typeOfEntity, so one base-type factory can build
			' any type. The value is cast to EntityType without a range check.
			Return GeneralEntityFactory.Create(CType(entityTypeValue, LORLETO.MelvoLor.DAL.EntityType))
		End Function
		
		''' <summary>Implementation of the routine which creates new EntityFields object for this type.</summary>
		''' <returns>A new IEntityFields instance which can be used for the Elements in the PersistenceInfo objects used with this type.</returns>
		Public Overrides Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			' Built from _typeOfEntity, so every call returns a fresh fields object for this one
			' type, whatever subtype a row turns out to be.
			Return EntityFieldsFactory.CreateEntityFieldsObject(_typeOfEntity)
		End Function

		''' <summary>Called by methods of this class to find out which IRelationPredicateBucket objects will be returned by CreateHierarchyRelations()</summary>
		''' <returns>the name of the entity requested</returns>
		Public Overrides ReadOnly Property ForEntityName() As String
			Get
				Return _entityName
			End Get
		End Property

		''' <summary>creates a collection of IRelationPredicateBucket objects which form a relation between the entity considered by this factory and a fetch spec addition for hierarchy information. If no relations are needed, Nothing.</summary>
		''' <returns>An IRelationPredicateBucket collection if relations are involved, otherwise Nothing.</returns>
		Public Overrides Function CreateHierarchyRelations(ByVal objectAlias As String) As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection
			' The lookup is by _entityName. objectAlias is passed through unchanged so the
			' relations line up with an aliased fetch.
			Return DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetHierarchyRelations(_entityName, objectAlias)
		End Function
		

		''' <summary>Creates a new EntityFactory to produce multiple different Entity objects</summary>
		''' <param name="fieldValues">The value of the fields of the IEntity Object to get a factory for. Used to define the EntityType to produce.</param>
		''' <param name="entityFieldStartIndexesPerEntity">The start indexes of the fields of the types to join.</param>
		''' <returns>EntityFactory to produce multiple different Entity objects</returns>
		Public Overrides Function GetEntityFactory(ByVal fieldValues() As Object, ByVal entityFieldStartIndexesPerEntity As System.Collections.Generic.Dictionary(Of String, Integer)) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
			' For a row in an inheritance hierarchy, the field values decide which more specific
			' factory builds it.
			Dim factoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory = CType(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetEntityFactory(_entityName, fieldValues, entityFieldStartIndexesPerEntity), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' When no more specific factory is found, this factory builds the row, so a factory is
			' always returned.
			if factoryToUse Is Nothing Then
				factoryToUse = Me
			end If
			Return factoryToUse
		End Function
		
		''' <summary>Implementation of the routine which creates new EntityCollection objects for this type.</summary>
		''' <returns>A new IEntityCollection instance which can hold Entities of this type</returns>
		Public Overrides Function CreateEntityCollection() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection
			' The collection is always for _typeOfEntity, even when the entities put into it come
			' from a subtype factory.
			Return GeneralEntityCollectionFactory.Create(_typeOfEntity)
		End Function

	End Class
End Namespace
