Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Namespace HelperClasses
	''' <summary>Field Factory for the Register entity.</summary>
	Public Class RegisterFields
		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: Name</summary>
		Public Shared ReadOnly Property Name() As EntityField
			Get
				' Register exposes only Name and Company, so no other column of this entity can be
				' filtered or sorted through this class.
				Return EntityFieldFactory.Create(RegisterFieldIndex.Name)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: Company</summary>
		Public Shared ReadOnly Property Company() As EntityField
			Get
				Return EntityFieldFactory.Create(RegisterFieldIndex.Company)
			End Get
		End Property 

	End Class

End Namespace
