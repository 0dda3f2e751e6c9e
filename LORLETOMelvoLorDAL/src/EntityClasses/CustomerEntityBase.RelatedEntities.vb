Namespace EntityClasses
Partial Public MustInherit Class CustomerEntityBase
    Inherits CommonEntityBase


	''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
	''' <param name="propertyName">Name of the property.</param>
	''' <param name="entity">Entity to set as an related entity</param>
	''' <remarks>Used by prefetch path logic.</remarks>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
		' Prefetch logic calls this once per fetched row, so each collection case may run many
		' times for the same name. Each call appends one entity. An unknown name falls through
		' silently and sets nothing.
		Select Case propertyName
			Case "Account"
				' The flag is set before the assignment, so a prefetch that found no account still
				' counts as fetched. The assignment also runs when entity is Nothing, which clears
				' any account already held.
				_alreadyFetchedAccount = True
				Me.Account = CType(entity, AccountEntity)
			Case "CustomerAssetSale"
				' The flag is set even when entity is Nothing. A prefetch with no matching rows
				' therefore still marks the collection as fetched and leaves it empty.
				_alreadyFetchedCustomerAssetSale = True
				' A Nothing entity only records that the fetch happened. Nothing is added, so the
				' collection never holds a null entry from this path.
				If Not entity Is Nothing Then
					Me.CustomerAssetSale.Add(CType(entity, CustomerAssetSaleEntity))
				End If
			Case "CustomerCreditMemo"
				_alreadyFetchedCustomerCreditMemo = True
				If Not entity Is Nothing Then
					Me.CustomerCreditMemo.Add(CType(entity, CustomerCreditMemoEntity))
				End If
			Case "CustomerDebitMemo"
				_alreadyFetchedCustomerDebitMemo = True
				If Not entity Is Nothing Then
					Me.CustomerDebitMemo.Add(CType(entity, CustomerDebitMemoEntity))
				End If
			Case "CustomerDeliveryNote"
				_alreadyFetchedCustomerDeliveryNote = True
				If Not entity Is Nothing Then
					Me.CustomerDeliveryNote.Add(CType(entity, CustomerDeliveryNoteEntity))
				End If
			Case "CustomerPaymentVoucher"
				_alreadyFetchedCustomerPaymentVoucher = True
				If Not entity Is Nothing Then
					Me.CustomerPaymentVoucher.Add(CType(entity, CustomerPaymentVoucherEntity))
				End If
			Case "CustomerQuotation"
				_alreadyFetchedCustomerQuotation = True
				If Not entity Is Nothing Then
					Me.CustomerQuotation.Add(CType(entity, CustomerQuotationEntity))
				End If
			Case "CustomerReceiptVoucher"
				_alreadyFetchedCustomerReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.CustomerReceiptVoucher.Add(CType(entity, CustomerReceiptVoucherEntity))
				End If
			Case "CustomerReturn"
				_alreadyFetchedCustomerReturn = True
				If Not entity Is Nothing Then
					Me.CustomerReturn.Add(CType(entity, CustomerReturnEntity))
				End If
			Case "CustomerSale"
				_alreadyFetchedCustomerSale = True
				If Not entity Is Nothing Then
					Me.CustomerSale.Add(CType(entity, CustomerSaleEntity))
				End If
			Case "CustomerServiceSale"
				_alreadyFetchedCustomerServiceSale = True
				If Not entity Is Nothing Then
					Me.CustomerServiceSale.Add(CType(entity, CustomerServiceSaleEntity))
				End If
			Case "Pos"
				_alreadyFetchedPos = True
				If Not entity Is Nothing Then
					Me.Pos.Add(CType(entity, PosEntity))
				End If
			' The collections from here on are reached through an intermediate table, such as
			' payment vouchers or receipt vouchers. Prefetch fills them the same way as the direct
			' ones, but the save-related members below do not list them.
			Case "AccountChequeCollectionViaCustomerPaymentVoucher"
				_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = True
				If Not entity Is Nothing Then
					Me.AccountChequeCollectionViaCustomerPaymentVoucher.Add(CType(entity, AccountChequeEntity))
				End If
			Case "BankCollectionViaCustomerReceiptVoucher"
				_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.BankCollectionViaCustomerReceiptVoucher.Add(CType(entity, BankEntity))
				End If
			Case "BankAccountCollectionViaCustomerReceiptVoucher"
				_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.BankAccountCollectionViaCustomerReceiptVoucher.Add(CType(entity, BankAccountEntity))
				End If
			Case "BankAccountCollectionViaCustomerPaymentVoucher"
				_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = True
				If Not entity Is Nothing Then
					Me.BankAccountCollectionViaCustomerPaymentVoucher.Add(CType(entity, BankAccountEntity))
				End If
			Case "CashAccountCollectionViaCustomerAssetSale"
				_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = True
				If Not entity Is Nothing Then
					Me.CashAccountCollectionViaCustomerAssetSale.Add(CType(entity, CashAccountEntity))
				End If
			Case "CashAccountCollectionViaCustomerServiceSale"
				_alreadyFetchedCashAccountCollectionViaCustomerServiceSale = True
				If Not entity Is Nothing Then
					Me.CashAccountCollectionViaCustomerServiceSale.Add(CType(entity, CashAccountEntity))
				End If
			Case "CashAccountCollectionViaCustomerReceiptVoucher"
				_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.CashAccountCollectionViaCustomerReceiptVoucher.Add(CType(entity, CashAccountEntity))
				End If
			Case "CashAccountCollectionViaCustomerSale"
				_alreadyFetchedCashAccountCollectionViaCustomerSale = True
				If Not entity Is Nothing Then
					Me.CashAccountCollectionViaCustomerSale.Add(CType(entity, CashAccountEntity))
				End If
			Case "CashAccountCollectionViaCustomerPaymentVoucher"
				_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = True
				If Not entity Is Nothing Then
					Me.CashAccountCollectionViaCustomerPaymentVoucher.Add(CType(entity, CashAccountEntity))
				End If
			Case "CreditMemoPurposeCollectionViaCustomerCreditMemo"
				_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = True
				If Not entity Is Nothing Then
					Me.CreditMemoPurposeCollectionViaCustomerCreditMemo.Add(CType(entity, CreditMemoPurposeEntity))
				End If
			Case "CurrencyCollectionViaCustomerReceiptVoucher"
				_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.CurrencyCollectionViaCustomerReceiptVoucher.Add(CType(entity, CurrencyEntity))
				End If
			Case "CurrencyCollectionViaCustomerCreditMemo"
				_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = True
				If Not entity Is Nothing Then
					Me.CurrencyCollectionViaCustomerCreditMemo.Add(CType(entity, CurrencyEntity))
				End If
			Case "CurrencyCollectionViaCustomerDebitMemo"
				_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = True
				If Not entity Is Nothing Then
					Me.CurrencyCollectionViaCustomerDebitMemo.Add(CType(entity, CurrencyEntity))
				End If
			Case "CurrencyCollectionViaCustomerPaymentVoucher"
				_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = True
				If Not entity Is Nothing Then
					Me.CurrencyCollectionViaCustomerPaymentVoucher.Add(CType(entity, CurrencyEntity))
				End If
			Case "DebitMemoPurposeCollectionViaCustomerDebitMemo"
				_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = True
				If Not entity Is Nothing Then
					Me.DebitMemoPurposeCollectionViaCustomerDebitMemo.Add(CType(entity, DebitMemoPurposeEntity))
				End If
			Case "EmployeeCollectionViaCustomerSale"
				_alreadyFetchedEmployeeCollectionViaCustomerSale = True
				If Not entity Is Nothing Then
					Me.EmployeeCollectionViaCustomerSale.Add(CType(entity, EmployeeEntity))
				End If
			Case "EmployeeCollectionViaCustomerServiceSale"
				_alreadyFetchedEmployeeCollectionViaCustomerServiceSale = True
				If Not entity Is Nothing Then
					Me.EmployeeCollectionViaCustomerServiceSale.Add(CType(entity, EmployeeEntity))
				End If
			Case "EmployeeCollectionViaCustomerQuotation"
				_alreadyFetchedEmployeeCollectionViaCustomerQuotation = True
				If Not entity Is Nothing Then
					Me.EmployeeCollectionViaCustomerQuotation.Add(CType(entity, EmployeeEntity))
				End If
			Case "EmployeeCollectionViaCustomerAssetSale"
				_alreadyFetchedEmployeeCollectionViaCustomerAssetSale = True
				If Not entity Is Nothing Then
					Me.EmployeeCollectionViaCustomerAssetSale.Add(CType(entity, EmployeeEntity))
				End If
			Case "PaymentTypeCollectionViaCustomerReceiptVoucher"
				_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = True
				If Not entity Is Nothing Then
					Me.PaymentTypeCollectionViaCustomerReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
				End If
			Case "PaymentTypeCollectionViaCustomerPaymentVoucher"
				_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = True
				If Not entity Is Nothing Then
					Me.PaymentTypeCollectionViaCustomerPaymentVoucher.Add(CType(entity, PaymentTypeEntity))
				End If
			Case "WarehouseCollectionViaCustomerAssetSale"
				_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = True
				If Not entity Is Nothing Then
					Me.WarehouseCollectionViaCustomerAssetSale.Add(CType(entity, WarehouseEntity))
				End If
			Case "WarehouseCollectionViaPos"
				_alreadyFetchedWarehouseCollectionViaPos = True
				If Not entity Is Nothing Then
					Me.WarehouseCollectionViaPos.Add(CType(entity, WarehouseEntity))
				End If
			Case "WarehouseCollectionViaCustomerSale"
				_alreadyFetchedWarehouseCollectionViaCustomerSale = True
				If Not entity Is Nothing Then
					Me.WarehouseCollectionViaCustomerSale.Add(CType(entity, WarehouseEntity))
				End If
			Case "WarehouseCollectionViaCustomerReturn"
				_alreadyFetchedWarehouseCollectionViaCustomerReturn = True
				If Not entity Is Nothing Then
					Me.WarehouseCollectionViaCustomerReturn.Add(CType(entity, WarehouseEntity))
				End If
			Case "WarehouseCollectionViaCustomerQuotation"
				_alreadyFetchedWarehouseCollectionViaCustomerQuotation = True
				If Not entity Is Nothing Then
					Me.WarehouseCollectionViaCustomerQuotation.Add(CType(entity, WarehouseEntity))
				End If
			Case "WarehouseCollectionViaCustomerDeliveryNote"
				_alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote = True
				If Not entity Is Nothing Then
					Me.WarehouseCollectionViaCustomerDeliveryNote.Add(CType(entity, WarehouseEntity))
				End If
		End Select
	End Sub
		
	''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
	''' <param name="relatedEntity">Entity to set as an related entity</param>
	''' <param name="fieldName">Name of the field mapped onto the related entity property which will be set on the relatedEntity.</param>
	''' <remarks>Used by EntityCollection entities in SetRelatedEntityProperty </remarks>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)
		' Only Account and the eleven direct collections are handled here. The collections reached
		' through an intermediate table have no case, so a name for one of them is ignored.
		Select Case fieldName
			Case "Account"
				' Account goes through SetupSyncAccount instead of a plain field write, so the
				' single-valued reference is set up in one place.
				Me.SetupSyncAccount(relatedEntity)
			Case "CustomerAssetSale"
				' This adds to the backing field directly, not through the CustomerAssetSale
				' property used in SetRelatedEntityProperty. Adding the same entity twice is not
				' checked here.
				Me._customerAssetSale.Add(CType(relatedEntity, CustomerAssetSaleEntity))
			Case "CustomerCreditMemo"
				Me._customerCreditMemo.Add(CType(relatedEntity, CustomerCreditMemoEntity))
			Case "CustomerDebitMemo"
				Me._customerDebitMemo.Add(CType(relatedEntity, CustomerDebitMemoEntity))
			Case "CustomerDeliveryNote"
				Me._customerDeliveryNote.Add(CType(relatedEntity, CustomerDeliveryNoteEntity))
			Case "CustomerPaymentVoucher"
				Me._customerPaymentVoucher.Add(CType(relatedEntity, CustomerPaymentVoucherEntity))
			Case "CustomerQuotation"
				Me._customerQuotation.Add(CType(relatedEntity, CustomerQuotationEntity))
			Case "CustomerReceiptVoucher"
				Me._customerReceiptVoucher.Add(CType(relatedEntity, CustomerReceiptVoucherEntity))
			Case "CustomerReturn"
				Me._customerReturn.Add(CType(relatedEntity, CustomerReturnEntity))
			Case "CustomerSale"
				Me._customerSale.Add(CType(relatedEntity, CustomerSaleEntity))
			Case "CustomerServiceSale"
				Me._customerServiceSale.Add(CType(relatedEntity, CustomerServiceSaleEntity))
			Case "Pos"
				Me._pos.Add(CType(relatedEntity, PosEntity))
		End Select
	End Sub

	''' <summary> Unsets the related entity property with the name specified or sets it to null, if it is not a collection. If it is a collection, it will remove the entity specified from that collection.</summary>
	''' <param name="relatedEntity">The entity to remove from the collection property, or to set the property to null for.</param>
	''' <param name="fieldName">Name of the field mapped onto the related entity property which is mapped onto the specified related entity.</param>
	''' <remarks> Normally named properties are preferred over UnsetRelatedEntity calls. </remarks>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
	Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
		' The cases must stay in step with SetRelatedEntity, so that every relation that can be
		' set can also be unset.
		Select Case fieldName
			Case "Account"
				' For Account the relatedEntity argument is not used. The reference is dropped
				' whatever entity was passed, and signalRelatedEntityManyToOne is not forwarded.
				Me.DesetupSyncAccount(False, True)
			Case "CustomerAssetSale"
				' The base class removes the entity from the collection. The caller's
				' signalRelatedEntityManyToOne is passed through unchanged.
				MyBase.PerformRelatedEntityRemoval(Me._customerAssetSale, relatedEntity, signalRelatedEntityManyToOne)
			Case "CustomerCreditMemo"
				MyBase.PerformRelatedEntityRemoval(Me._customerCreditMemo, relatedEntity, signalRelatedEntityManyToOne)
			Case "CustomerDebitMemo"
				MyBase.PerformRelatedEntityRemoval(Me._customerDebitMemo, relatedEntity, signalRelatedEntityManyToOne)
			Case "CustomerDeliveryNote"
				MyBase.PerformRelatedEntityRemoval(Me._customerDeliveryNote, relatedEntity, signalRelatedEntityManyToOne)
			Case "CustomerPaymentVoucher"
				MyBase.PerformRelatedEntityRemoval(Me._customerPaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
			Case "CustomerQuotation"
				MyBase.PerformRelatedEntityRemoval(Me._customerQuotation, relatedEntity, signalRelatedEntityManyToOne)
			Case "CustomerReceiptVoucher"
				MyBase.PerformRelatedEntityRemoval(Me._customerReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)
			Case "CustomerReturn"
				MyBase.PerformRelatedEntityRemoval(Me._customerReturn, relatedEntity, signalRelatedEntityManyToOne)
			Case "CustomerSale"
				MyBase.PerformRelatedEntityRemoval(Me._customerSale, relatedEntity, signalRelatedEntityManyToOne)
			Case "CustomerServiceSale"
				MyBase.PerformRelatedEntityRemoval(Me._customerServiceSale, relatedEntity, signalRelatedEntityManyToOne)
			Case "Pos"
				MyBase.PerformRelatedEntityRemoval(Me._pos, relatedEntity, signalRelatedEntityManyToOne)
		End Select
	End Sub
    ''' <summary> Gets a List of all entities this entity has a relationship to, which are already fetched, but should be considered during the save action. </summary>
    ''' <returns>Generic list of entities of which this entity depends on and are currently in memory</returns>
    Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
        ' The list is always empty. No in-memory related entity is reported through this member.
        Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
        Return toReturn
    End Function
    ''' <summary> Gets a List of all entities this entity has a relationship to, which are already fetched, but should be considered during the save action. </summary>
    ''' <returns>Generic list of entities this entity depends on and which are currently in memory</returns>
    Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
        Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
        ' Account is the only single-valued relation. It is listed only when a reference is held,
        ' so an unset account adds nothing. The list holds at most one entity.
        If Not Me._account Is Nothing Then
            toReturn.Add(Me._account)
        End If
        Return toReturn
    End Function
    ''' <summary> Gets a List of all entity collections stored as member variables in this entity. </summary>
    ''' <returns>Generic list of EntityCollections</returns>
    Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
        ' All eleven direct collections are returned, whether or not they were fetched or hold any
        ' entities. Collections reached through an intermediate table are left out, so anything
        ' held only in them is not reached through this list.
        Dim toReturn As New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()
        toReturn.Add(Me._customerAssetSale)
        toReturn.Add(Me._customerCreditMemo)
        toReturn.Add(Me._customerDebitMemo)
        toReturn.Add(Me._customerDeliveryNote)
        toReturn.Add(Me._customerPaymentVoucher)
        toReturn.Add(Me._customerQuotation)
        toReturn.Add(Me._customerReceiptVoucher)
        toReturn.Add(Me._customerReturn)
        toReturn.Add(Me._customerSale)
        toReturn.Add(Me._customerServiceSale)
        toReturn.Add(Me._pos)

        Return toReturn
    End Function


	''' <summary> Retrieves the entity using the specified primary key value.</summary>
	Public Function FetchUsingPK(ByVal strCustomerId As String) As Boolean
		' Nothing for the prefetch path, context and field list means a plain fetch of this
		' customer's own row.
		Return FetchUsingPK(strCustomerId, Nothing, Nothing, Nothing)
	End Function
		
	''' <summary> Retrieves the entity using the specified primary key value.</summary>
	Public Function FetchUsingPK(ByVal strCustomerId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		Return FetchUsingPK(strCustomerId, prefetchPathToUse, Nothing, Nothing)
	End Function
		
	''' <summary> Retrieves the entity using the specified primary key value.</summary>
	Public Function FetchUsingPK(ByVal strCustomerId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
		' This overload passes Nothing for the field list, so it behaves like the four-argument
		' overload with no exclusions.
		Return Fetch(strCustomerId, prefetchPathToUse, contextToUse, Nothing)
	End Function
		
	''' <summary> Retrieves the entity using the specified primary key value.</summary>
	Public Function FetchUsingPK(ByVal strCustomerId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
		Return Fetch(strCustomerId, prefetchPathToUse, contextToUse, excludedIncludedFields)
	End Function

	''' <summary> Refetches this entity from the persistent storage</summary>
	''' <returns>True if succeeded, false otherwise. Will always return false for new objects.</returns>
	Public Overrides Function Refetch() As Boolean
		' The key comes from the current StrCustomerId value. If that value was changed in memory,
		' this reloads whichever row the new key matches. The related collections are not
		' reloaded, because no prefetch path is given.
		Return Fetch(Me.StrCustomerId, Nothing, Nothing, Nothing)
	End Function

	''' <summary> Tests if the original value of the field with FieldIndex specified is the NULL value</summary>
	''' <param name="fieldIndex">The fieldindex.</param>
	''' <returns>True if the field's original value is NULL, false otherwise.</returns>		
	Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerFieldIndex) As Boolean
		' This reads IsNull from the stored field, while TestCurrentFieldValueForNull checks the
		' current value. After an edit, the two can disagree, for example when a null field has
		' just been given a value.
		Return Fields(CInt(fieldIndex)).IsNull
	End Function
	
	''' <summary> Tests if the current value of the field with FieldIndex specified is the NULL value</summary>
	''' <param name="fieldIndex">The fieldindex.</param>
	''' <returns>True if the field's current value is NULL, false otherwise.</returns>		
	Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerFieldIndex) As Boolean
		' CInt turns the enum member into a field position. Each CustomerFieldIndex value must
		' match the position of its field in Fields.
		Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
	End Function

	''' <summary> Gets all relations of this entity type.</summary>
	''' <returns>List of all entity relations of the customer entity.</returns>
	Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
		' A new relations object is built on every call, so the caller gets its own list and may
		' change it without affecting later calls.
		Return New LORLETO.MelvoLor.DAL.RelationClasses.CustomerRelations().GetAllRelations()
	End Function


End Class
End Namespace
