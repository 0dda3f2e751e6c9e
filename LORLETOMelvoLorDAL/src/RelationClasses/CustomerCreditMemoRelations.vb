' Describes for the ORM the three many-to-one links of a CustomerCreditMemo: to its
' CreditMemoPurpose, its Currency and its Customer, each matched on a same-named ID field. Every
' property read builds a new relation, and GetAllRelations returns all three in a fixed order. The
' memo is the foreign-key side of each link. No one-to-many, supertype or subtype relation is
' defined here.
Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: CustomerCreditMemo. </summary>
	Public Class CustomerCreditMemoRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

        ''' <summary>
        ''' Each property is read through Me, so subclass overrides of any property also show up in
        ''' this list. The result holds three new relation objects on every call, in the order
        ''' purpose, currency, customer.
        ''' </summary>
        Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            toReturn.Add(Me.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId)
            toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
            toReturn.Add(Me.CustomerEntityUsingStrCustomerId)
            Return toReturn
        End Function

		''' <summary>Returns a new IEntityRelation object, between CreditMemoPurposeEntity and CustomerCreditMemoEntity over the m:1 relation they have, using the relation between the fields: CreditMemoPurpose.StrCreditMemoPurposeId - CustomerCreditMemo.StrCreditMemoPurposeId</summary>
		Public Overridable ReadOnly Property CreditMemoPurposeEntityUsingStrCreditMemoPurposeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    ' ManyToOne pairs with False in each property here, where the memo holds the
			    ' foreign key. The one-to-many properties in other classes pair OneToMany with
			    ' True, so the type and the flag change together.
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "CreditMemoPurpose", False)
				' The purpose's key comes first and the memo's field second, so a memo with
				' StrCreditMemoPurposeId "P2" joins the CreditMemoPurpose whose
				' StrCreditMemoPurposeId is "P2".
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CreditMemoPurposeFields.StrCreditMemoPurposeId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerCreditMemoFields.StrCreditMemoPurposeId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CreditMemoPurposeEntity", false)
				' The True flag marks CustomerCreditMemoEntity, the entity these relations are
				' built for, and false marks the related entity.
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerCreditMemoEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CurrencyEntity and CustomerCreditMemoEntity over the m:1 relation they have, using the relation between the fields: Currency.StrCurrencyId - CustomerCreditMemo.StrCurrencyId</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False)
				' Many memos may share one currency: every memo with StrCurrencyId "C1" joins the
				' single Currency row keyed "C1".
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CurrencyFields.StrCurrencyId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerCreditMemoFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerCreditMemoEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerEntity and CustomerCreditMemoEntity over the m:1 relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerCreditMemo.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerEntityUsingStrCustomerId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Customer", False)
				' The memo's StrCustomerId is the foreign key, so a customer may have any number
				' of credit memos, including none.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerCreditMemoFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerCreditMemoEntity", True)
				return relation
			End Get
		End Property

        ''' <summary>
        ''' subTypeEntityName is not read, and every call returns Nothing.
        ''' </summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function

		''' <summary>
		''' Returns Nothing, so callers find no supertype link to follow.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function
	End Class
End Namespace
