Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
	
	' __LLBLGENPRO_USER_CODE_REGION_START AdditionalNamespaces
	' __LLBLGENPRO_USER_CODE_REGION_END

	''' <summary>Implements the relations factory for the entity: CreditMemoPurpose. </summary>
	Public Class CreditMemoPurposeRelations

		''' <summary>Creates new instance of the relation object.</summary>
		Public Sub New()
		End Sub

		''' <summary> Returns all relations of this type. </summary>
		''' <returns>A list with all relations of this type, e.g. List(of IEntityRelation). When no relations are available, returns an empty
		''' list, but not nothing! </returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' A fresh list is built on every call, so a caller that changes it affects no one
			' else. A new relation property must also be added here, or code that walks all
			' relations will not see it.
			Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)
			toReturn.Add(Me.CustomerCreditMemoEntityUsingStrCreditMemoPurposeId)
			toReturn.Add(Me.VendorCreditMemoEntityUsingStrCreditMemoPurposeId)
			toReturn.Add(Me.AccountEntityUsingStrAccountId)
			Return toReturn
		End Function

		''' <summary>Returns a new IEntityRelation object, between CreditMemoPurposeEntity and CustomerCreditMemoEntity over the 1:n relation they have, using the relation between the fields:
		''' CreditMemoPurpose.StrCreditMemoPurposeId - CustomerCreditMemo.StrCreditMemoPurposeId
		''' </summary>
		Public Overridable ReadOnly Property CustomerCreditMemoEntityUsingStrCreditMemoPurposeId() As IEntityRelation
			Get
				' The third argument is true for both 1:n relations here and false for the m:1
				' relation to Account.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerCreditMemo", true)
				' The first field belongs to the one side (primary key) and the second to the many
				' side (foreign key).
				toReturn.AddEntityFieldPair(CreditMemoPurposeFields.StrCreditMemoPurposeId, CustomerCreditMemoFields.StrCreditMemoPurposeId)
				' The flag is true for CreditMemoPurposeEntity in every relation in this class and
				' false for the other entity, whichever side it is on.
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CreditMemoPurposeEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerCreditMemoEntity", false)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CreditMemoPurposeEntity and VendorCreditMemoEntity over the 1:n relation they have, using the relation between the fields:
		''' CreditMemoPurpose.StrCreditMemoPurposeId - VendorCreditMemo.StrCreditMemoPurposeId
		''' </summary>
		Public Overridable ReadOnly Property VendorCreditMemoEntityUsingStrCreditMemoPurposeId() As IEntityRelation
			Get
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "VendorCreditMemo", true)
				toReturn.AddEntityFieldPair(CreditMemoPurposeFields.StrCreditMemoPurposeId, VendorCreditMemoFields.StrCreditMemoPurposeId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CreditMemoPurposeEntity", true)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorCreditMemoEntity", false)
				Return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CreditMemoPurposeEntity and AccountEntity over the m:1 relation they have, using the relation between the fields:
		''' CreditMemoPurpose.StrAccountId - Account.StrAccountId
		''' </summary>
		Public Overridable ReadOnly Property AccountEntityUsingStrAccountId() As IEntityRelation
			Get
				' A new relation object is built on each read, so changes made to one are not seen
				' by later callers.
				Dim toReturn As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Account", false)
				' Account is the primary key side here, so its field comes first even though the
				' relation starts from CreditMemoPurpose.
				toReturn.AddEntityFieldPair(AccountFields.StrAccountId, CreditMemoPurposeFields.StrAccountId)
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CreditMemoPurposeEntity", true)
				return toReturn
			End Get
		End Property

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelationDeclarations
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary>Retrieves a IEntityRelation to use to obtain the subtype pair passed in if this is an inheritance relationship.</summary>
		''' <remarks>This method returns Nothing if this relationship isn't an inheritance relationship.</remarks>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Override in inherited class to return super sub type pair 
			GetSubTypeRelation = Nothing
		End Function

		''' <summary>Retrieves a IEntityRelation to use to obtain the supertype pair passed in if this is an inheritance relationship.</summary>
		''' <remarks>This method returns Nothing if this relationship isn't an inheritance relationship.</remarks>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' CreditMemoPurpose takes part in no inheritance relation here, so Nothing is always
			' returned.
			GetSuperTypeRelation = Nothing
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START PostEntityRelationMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
	End Class
End Namespace
