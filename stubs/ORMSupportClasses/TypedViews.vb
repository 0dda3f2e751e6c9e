' Stands in for the ORM runtime SD.LLBLGen.Pro.ORMSupportClasses, which no package registry serves:
' the DataTable bases of the generated typed views and typed lists (filled by the DAL's TypedListDAO).
Imports System.Runtime.Serialization

Namespace SD.LLBLGen.Pro.ORMSupportClasses

	''' <summary>Base of a typed view: a DataTable of TRow rows, one column per view field.</summary>
	<Serializable()> _
	Public MustInherit Class TypedViewBase(Of TRow As DataRow)
		Inherits DataTable
		Implements ITypedView

		Protected Sub New()
			MyBase.New()
		End Sub

		Protected Sub New(tableName As String)
			MyBase.New(tableName)
		End Sub

		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>Builds the columns; the generated class overrides it and calls it from its constructor.</summary>
		Protected Overridable Sub InitClass()
		End Sub

		''' <summary>Hook called by the generated class when its columns are in place.</summary>
		Protected Overridable Sub OnInitialized()
		End Sub

		' The generated views declare their own public GetFields / CustomPropertiesOfType /
		' FieldsCustomPropertiesOfType, mostly without mapping them to ITypedView, so the interface
		' reaches them by name on the actual view.
		Private ReadOnly Property ITypedView_CustomPropertiesOfType() As Hashtable Implements ITypedView.CustomPropertiesOfType
			Get
				Return CType(CObj(Me).CustomPropertiesOfType, Hashtable)
			End Get
		End Property

		Private ReadOnly Property ITypedView_FieldsCustomPropertiesOfType() As Hashtable Implements ITypedView.FieldsCustomPropertiesOfType
			Get
				Return CType(CObj(Me).FieldsCustomPropertiesOfType, Hashtable)
			End Get
		End Property

		Private Function ITypedView_GetFields() As IEntityFields Implements ITypedView.GetFields
			Return CType(CObj(Me).GetFields(), IEntityFields)
		End Function
	End Class

	''' <summary>Base of a typed list: a DataTable of TRow rows over a set of joined entities.</summary>
	<Serializable()> _
	Public MustInherit Class TypedListBase(Of TRow As DataRow)
		Inherits DataTable

		Private _obeyWeakRelations As Boolean

		Protected Sub New()
			MyBase.New()
		End Sub

		Protected Sub New(tableName As String)
			MyBase.New(tableName)
		End Sub

		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>Whether the relation set built for the list follows weak (optional) relations.</summary>
		Protected Property ObeyWeakRelations() As Boolean
			Get
				Return _obeyWeakRelations
			End Get
			Set(value As Boolean)
				_obeyWeakRelations = value
			End Set
		End Property

		''' <summary>Number of rows loaded.</summary>
		Public Overridable ReadOnly Property Count() As Integer
			Get
				Return Me.Rows.Count
			End Get
		End Property

		''' <summary>Builds the columns; the generated class overrides it and calls it from its constructor.</summary>
		Protected Overridable Sub InitClass(obeyWeakRelations As Boolean)
			_obeyWeakRelations = obeyWeakRelations
		End Sub

		''' <summary>Hook called by the generated class when its columns are in place.</summary>
		Protected Overridable Sub OnInitialized()
		End Sub

		''' <summary>Hook called with the relation set the list is fetched through.</summary>
		Protected Overridable Sub OnRelationSetBuilt(relationsToUse As IRelationCollection)
		End Sub

		''' <summary>Hook called with the fields the list is fetched with.</summary>
		Protected Overridable Sub OnResultsetBuilt(fields As IEntityFields)
		End Sub
	End Class

End Namespace
