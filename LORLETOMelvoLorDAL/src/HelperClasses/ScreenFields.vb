Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Namespace HelperClasses
	''' <summary>Field Factory for the Screen entity.</summary>
	Public Class ScreenFields
		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: CNT_ID</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Every read builds the field anew through EntityFieldFactory.Create from
				' ScreenFieldIndex, and no field object is kept between calls.
				Return EntityFieldFactory.Create(ScreenFieldIndex.CntId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: INT_SORT</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				' IntSort and StrMenu are separate columns. Ordering screens by IntSort does not
				' group them by StrMenu unless both are added to the sort.
				Return EntityFieldFactory.Create(ScreenFieldIndex.IntSort)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_MENU</summary>
		Public Shared ReadOnly Property StrMenu() As EntityField
			Get
				Return EntityFieldFactory.Create(ScreenFieldIndex.StrMenu)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_SCREEN_ID</summary>
		Public Shared ReadOnly Property StrScreenId() As EntityField
			Get
				Return EntityFieldFactory.Create(ScreenFieldIndex.StrScreenId)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_NAME_EN</summary>
		Public Shared ReadOnly Property StrNameEn() As EntityField
			Get
				' StrNameEn and StrNameAr are two columns, so a filter or sort on a screen name
				' covers only the one chosen.
				Return EntityFieldFactory.Create(ScreenFieldIndex.StrNameEn)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: STR_NAME_AR</summary>
		Public Shared ReadOnly Property StrNameAr() As EntityField
			Get
				Return EntityFieldFactory.Create(ScreenFieldIndex.StrNameAr)
			End Get
		End Property 

		''' <summary>Returns a new IEntityField object for the field mapped onto the database field: BLN_SECURITY_PERMISSION</summary>
		Public Shared ReadOnly Property BlnSecurityPermission() As EntityField
			Get
				Return EntityFieldFactory.Create(ScreenFieldIndex.BlnSecurityPermission)
			End Get
		End Property 

	End Class

End Namespace
