' Describes the joins an ORM query may use from a CustomerDebitMemo: to its Currency, its Customer
' and its DebitMemoPurpose. All three are many-to-one, with the memo holding the foreign key. Each
' property creates its relation anew on every read, and GetAllRelations lists the three in the
' order currency, customer, purpose. The class mirrors CustomerCreditMemoRelations, with
' DebitMemoPurpose in place of CreditMemoPurpose, and likewise defines no supertype or subtype
' relation.
Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: CustomerDebitMemo. </summary>
	Public Class CustomerDebitMemoRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

        ''' <summary>
        ''' Properties are read through Me, so an override in a subclass replaces its entry here.
        ''' Each call yields three fresh relations, so callers may change them freely.
        ''' </summary>
        Public Overridable Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
            toReturn.Add(Me.CustomerEntityUsingStrCustomerId)
            toReturn.Add(Me.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId)
            Return toReturn
        End Function

		''' <summary>Returns a new IEntityRelation object, between CurrencyEntity and CustomerDebitMemoEntity over the m:1 relation they have, using the relation between the fields: Currency.StrCurrencyId - CustomerDebitMemo.StrCurrencyId</summary>
		Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    ' As in every many-to-one property of these classes, ManyToOne comes with False;
			    ' only the one-to-many properties pass True.
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False)
				' The primary key goes first and the memo's foreign key second, so memos with
				' StrCurrencyId "C1" all join the one Currency row keyed "C1".
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CurrencyFields.StrCurrencyId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerDebitMemoFields.StrCurrencyId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", false)
				' True marks CustomerDebitMemoEntity, the entity this class serves, and false the
				' related Currency; the other two properties follow the same pattern.
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDebitMemoEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between CustomerEntity and CustomerDebitMemoEntity over the m:1 relation they have, using the relation between the fields: Customer.StrCustomerId - CustomerDebitMemo.StrCustomerId</summary>
		Public Overridable ReadOnly Property CustomerEntityUsingStrCustomerId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Customer", False)
				' The memo's StrCustomerId holds the foreign key, so one customer may be linked to
				' many debit memos.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerDebitMemoFields.StrCustomerId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDebitMemoEntity", True)
				return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between DebitMemoPurposeEntity and CustomerDebitMemoEntity over the m:1 relation they have, using the relation between the fields: DebitMemoPurpose.StrDebitMemoPurposeId - CustomerDebitMemo.StrDebitMemoPurposeId</summary>
		Public Overridable ReadOnly Property DebitMemoPurposeEntityUsingStrDebitMemoPurposeId() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			Get
			    Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = New SD.LLBLGen.Pro.ORMSupportClasses.EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "DebitMemoPurpose", False)
				' A memo whose StrDebitMemoPurposeId is "D3" joins the DebitMemoPurpose whose
				' StrDebitMemoPurposeId is "D3"; the purpose's key is listed first.
				relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.DebitMemoPurposeFields.StrDebitMemoPurposeId, LORLETO.MelvoLor.DAL.HelperClasses.CustomerDebitMemoFields.StrDebitMemoPurposeId)
				relation.InheritanceInfoPkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("DebitMemoPurposeEntity", false)
				relation.InheritanceInfoFkSideEntity = LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerDebitMemoEntity", True)
				return relation
			End Get
		End Property

        ''' <summary>
        ''' Ignores subTypeEntityName and returns Nothing for every value.
        ''' </summary>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function

		''' <summary>
		''' Returns Nothing on each call, since no supertype link is defined.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			return Nothing
		End Function
	End Class
End Namespace
