Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace CollectionClasses
	
	''' <summary> Collection class for storing and retrieving collections of VendorEntity objects</summary>
	Partial Public Class VendorCollection
		Inherits EntityCollectionBase(Of VendorEntity)
		
		#Region "Class Member Declarations"
		private _userOfCollection As IUser
		#End Region
		
		#Region "Constructors"
		''' <summary>Initializes a new instance of the <see cref="VendorCollection"/> class.</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		Public Sub New(ByVal initialContents() As VendorEntity)
			MyBase.New(new VendorEntityFactory())
			' AddRange runs only after the base constructor has received the factory, and the
			' entities are added in the order of the given array.
			MyBase.AddRange(initialContents)
			
			
		End Sub

		#End Region
		
		#Region "Custom Property Hashtable Setup"
		''' <summary>Fills the custom properties hashtable so it contains field to custom property name mappings.</summary>
		''' <remarks>Override in derived class to fill with field-customproperty mappings for the entity this collection is for, so the user won't have to specify the fieldname as the default property name used in the queries.</remarks>
		Protected Overloads Overrides Sub FillCustomPropertyHashtable(toFill As System.Collections.Generic.Dictionary(Of String, String))
			' Clearing leaves no field-to-custom-property mappings, so queries on this collection
			' use the plain field names.
			toFill.Clear()
		End Sub
		#End Region
		
		#Region "Custom Methods"

		''' <summary>Performs a deep copy of all Entities in this Collection, including a deep copy of the child entities of the objects in this collection.</summary>
		''' <returns>A new collection with copies of the entities in the source collection.</returns>
		''' <remarks>The copy is made by recursively calling the Clone() method on each entity the collection contains and adding a copy of each entity to the target collection. Creates a new instance of the type of this object using the parameterless constructor and copies all data members to the new object and adds the new object to the target collection.</remarks>
		Public Function DeepClone() As VendorCollection
			' Clone returns Object, so DirectCast is needed; it throws InvalidCastException if the
			' copy is not a VendorCollection.
			Return DirectCast(Me.Clone(),VendorCollection)
		End Function
		#End Region
		
		#Region "Class Property Declarations"
		''' <summary>Returns the user which acts as the 'owner' for the next save action.</summary>
		''' <remarks>If not specified (= NULL), it will take the user declared for the entity.</remarks>
		Public Property UserOfCollection() As IUser
			Get
				return _userOfCollection
			End Get
			Set		
				' Reference comparison: assigning the same user again skips the loop, so an entity
				' whose UserOfEntity was changed on its own keeps that value.
				if (_userOfCollection IsNot value) then
					_userOfCollection = value
					' Only entities already in the collection get the new user; entities added
					' later are not updated by this setter.
					For Each entity As VendorEntity In Me
						entity.UserOfEntity = value
					Next
				end if
			End Set
		End Property

  	
		#End Region
	End Class
End Namespace
