Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: ServicePurchase. </summary>
	Public Class ServicePurchaseRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the ServicePurchaseEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Fresh relation objects on each call, currency before vendor. Only many-to-one links
			' are listed, so no detail lines are reached through this class.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
			toReturn.Add(Me.VendorEntityUsingStrVendorId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between ServicePurchaseEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields: ServicePurchase.StrCurrencyId - Currency.StrCurrencyId</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
			Get
				' False because Currency holds the primary key and the purchase only carries
				' StrCurrencyId.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Currency", False)
				' Currency's key goes first, then the purchase's foreign key, the
				' primary-key-first order used in every pair.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CurrencyFields.StrCurrencyId, LORLETO.MelvoLor.DAL.HelperClasses.ServicePurchaseFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ServicePurchaseEntity", True)
				Return relation
			End Get
		End Property
		''' <summary>Returns a new IEntityRelation object, between ServicePurchaseEntity and VendorEntity over the m:1 relation they have, using the relation between the fields: ServicePurchase.StrVendorId - Vendor.StrVendorId</summary>
		Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Vendor", False)
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.ServicePurchaseFields.StrVendorId)
				' Same flag pattern as the currency relation: False for VendorEntity, and True for
				' ServicePurchaseEntity, the entity this class describes.
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ServicePurchaseEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' Always returns Nothing whatever name is passed.
			Return Nothing
		End Function
		''' <summary>stub, not used in this entity, only for TargetPerEntity entities.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
