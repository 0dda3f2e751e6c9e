Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses

	''' <summary>
	''' Class which represents the entity 'CashAccount'.<br/><br/>
	''' </summary>
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

#Region "Custom Property Hashtable Setup"
		''' <summary> Fills the custom property hashtables for the fields and relations of this entity type</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both tables are replaced with new instances on every call, so calling this again
			' drops any entries added since the last call.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Each field gets its own new dictionary, so an entry added for one field never shows
			' up under another. With the variable reused, there are 13 separate dictionaries, one
			' per field.
			fieldHashtable = New Dictionary(Of String, String)()
			' Dictionary.Add throws on a duplicate key, so each field name may appear only once.
			' The keys must match the entity's field names exactly.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecOpeningBalance", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmOpeningBalanceDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub
#End Region

		''' <summary> Removes the sync logic for member _account</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The handler delegate is built anew here rather than kept in a field. This still
			' detaches the one attached in SetupSyncAccount, because .NET delegates compare equal
			' when target and method match. Only the StrAccountId field is listed, so that is the
			' only field reset when resetFKFields is true.
			Me.PerformDesetupSyncRelatedEntity(_account, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "CashAccount", resetFKFields, New Integer() {CInt(CashAccountFieldIndex.StrAccountId)})
			' This is cleared only after the teardown call, because that call still needs the
			' current account to detach the handler from it.
			_account = Nothing
		End Sub

		''' <summary> setups the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Returning early when the same instance is set again matters. Without it, the
			' teardown below would reset StrAccountId and signal the account, only to link the
			' same account again.
			If Object.ReferenceEquals(_account, relatedEntity) Then
				Return
			End If
			' The old account is unlinked first, with both the signal and the foreign key reset
			' switched on. Only then is the new one stored and synced, so the handler never stays
			' attached to two accounts at once.
			DesetupSyncAccount(True, True)
			' CType keeps the reference as it is. An entity that is not an AccountEntity makes
			' this cast throw after the old account has already been unlinked.
			_account = CType(relatedEntity, AccountEntity)
			Me.PerformSetupSyncRelatedEntity(_account, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {})
		End Sub

		''' <summary> Handles property changed events of related entity of type 'AccountEntity'</summary>
		''' <param name="sender">The sender object</param>
		''' <param name="e">The event parameter object</param>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property change of the linked account triggers any action here. The handler is
			' still needed because the sync setup and teardown attach and detach it.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary> Fetches the entity from the persistent storage. Will also fetch all available related entities, directly or indirectly related to this entity. </summary>
		''' <param name="strCashAccountId">PK value for CashAccount which data should be fetched into this CashAccount object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context instance to use for entity materialization. If not specified, creates a new context.</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude from the fetch, or the list of fields to include in the fetch, depending on the setting of excludedIncludedFields's ExcludeContainedFields property. If set to null, all fields are fetched.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strCashAccountId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean = False
			' OnFetchComplete runs in Finally, so it pairs with OnFetch even when creating the DAO
			' or the fetch throws. In that case the exception propagates and no value is returned.
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' Set filter in CurrentFilter object as a PK filter. 
				Me.Fields(CInt(CashAccountFieldIndex.StrCashAccountId)).ForcedCurrentValueWrite(strCashAccountId)
				' Passing Me.Transaction makes the read take part in whatever transaction this
				' entity is currently part of.
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' The result reflects the entity state after the call, not merely that no
				' exception occurred.
				toReturn = Me.Fields.State = EntityState.Fetched
			Finally
				OnFetchComplete()
			End Try
			Return toReturn
		End Function

#Region "IEntity/IEntity2 specific code"

		''' <summary>Creates instance of DAO object which is related to this type of entity
		''' </summary>
		''' <returns>DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCashAccountDAO()
		End Function

		''' <summary>Creates a new EntityFactory instance used for creating entities.
		''' </summary>
		''' <returns>New EntityFactory instance</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CashAccountEntityFactory()
		End Function
#End Region

#Region "Member Property declarations"

		''' <summary>Returns the RelationCollection for this entity.</summary>
		Public Shared ReadOnly Property Relations() As CashAccountRelations
			Get
				' A new relations object is returned on every access. The prefetch paths below
				' call SetAliases on relations taken from it, and because each access gets its own
				' instance, those aliases do not carry over into other queries.
				Return New CashAccountRelations()
			End Get
		End Property

		''' <summary>Returns the CustomProperties hashtable/collection</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' This returns the shared dictionary itself, so a change made through it is seen
				' by every CashAccount instance.
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BankDepositCash'</summary>
		Public Shared ReadOnly Property PrefetchPathBankDepositCash() As IPrefetchPathElement
			Get
				' Index 0 takes the first relation returned for the field name. If none is
				' returned, the indexing throws. A new collection and a new element are built on
				' every access, so changing one element does not affect other paths.
				Return New PrefetchPathElement(New BankDepositCashCollection(), CType(GetRelationsForField("BankDepositCash")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.BankDepositCashEntity), 0, Nothing, Nothing, Nothing, "BankDepositCash", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerAssetSale'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerAssetSale() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerAssetSaleCollection(), CType(GetRelationsForField("CustomerAssetSale")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.CustomerAssetSaleEntity), 0, Nothing, Nothing, Nothing, "CustomerAssetSale", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerPaymentVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerPaymentVoucherCollection(), CType(GetRelationsForField("CustomerPaymentVoucher")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.CustomerPaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "CustomerPaymentVoucher", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerReceiptVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerReceiptVoucherCollection(), CType(GetRelationsForField("CustomerReceiptVoucher")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.CustomerReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "CustomerReceiptVoucher", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerSale'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerSale() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerSaleCollection(), CType(GetRelationsForField("CustomerSale")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.CustomerSaleEntity), 0, Nothing, Nothing, Nothing, "CustomerSale", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerServiceSale'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerServiceSale() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerServiceSaleCollection(), CType(GetRelationsForField("CustomerServiceSale")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.CustomerServiceSaleEntity), 0, Nothing, Nothing, Nothing, "CustomerServiceSale", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeePaymentVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeePaymentVoucherCollection(), CType(GetRelationsForField("EmployeePaymentVoucher")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeePaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "EmployeePaymentVoucher", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeeReceiptVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeReceiptVoucherCollection(), CType(GetRelationsForField("EmployeeReceiptVoucher")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeeReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "EmployeeReceiptVoucher", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeeSalaryDetail'</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeSalaryDetailCollection(), CType(GetRelationsForField("EmployeeSalaryDetail")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeeSalaryDetailEntity), 0, Nothing, Nothing, Nothing, "EmployeeSalaryDetail", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'MiscellaneousPayment'</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousPayment() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New MiscellaneousPaymentCollection(), CType(GetRelationsForField("MiscellaneousPayment")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.MiscellaneousPaymentEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousPayment", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'MiscellaneousRevenue'</summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New MiscellaneousRevenueCollection(), CType(GetRelationsForField("MiscellaneousRevenue")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.MiscellaneousRevenueEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousRevenue", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'VendorPaymentVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathVendorPaymentVoucher() As IPrefetchPathElement
			Get
				' Like the other one-to-many paths, this element is built fresh on each access, so
				' it can be changed without affecting other callers.
				Return New PrefetchPathElement(New VendorPaymentVoucherCollection(), CType(GetRelationsForField("VendorPaymentVoucher")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.VendorPaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "VendorPaymentVoucher", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'VendorReceiptVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New VendorReceiptVoucherCollection(), CType(GetRelationsForField("VendorReceiptVoucher")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.VendorReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "VendorReceiptVoucher", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Withdrawal'</summary>
		Public Shared ReadOnly Property PrefetchPathWithdrawal() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New WithdrawalCollection(), CType(GetRelationsForField("Withdrawal")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.WithdrawalEntity), 0, Nothing, Nothing, Nothing, "Withdrawal", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' via 'Withdrawal'</summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				' This relation comes from a fresh Relations instance, so the aliases set on the
				' next line stay local to this prefetch element.
				Dim intermediateRelation As IEntityRelation = Relations.WithdrawalEntityUsingStrCashAccountId
				' The cash account side is left unaliased and the intermediate entity gets its own
				' name plus an underscore. A new via-path should follow the same pattern.
				intermediateRelation.SetAliases(String.Empty, "Withdrawal_")
				' The relation from the cash account to the intermediate entity is passed
				' separately. The rest of the hop comes from GetRelationsForField, looked up by
				' the same name the element is given.
				Return New PrefetchPathElement(New AccountChequeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaWithdrawal"), "AccountChequeCollectionViaWithdrawal", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' via 'CustomerPaymentVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				' AccountCheque can be reached through five different intermediate entities. Each
				' path names its own intermediate entity in the alias.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				Return New PrefetchPathElement(New AccountChequeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaCustomerPaymentVoucher"), "AccountChequeCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' via 'EmployeePaymentVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New AccountChequeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"), "AccountChequeCollectionViaEmployeePaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' via 'MiscellaneousPayment'</summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New AccountChequeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment"), "AccountChequeCollectionViaMiscellaneousPayment", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' via 'VendorPaymentVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return New PrefetchPathElement(New AccountChequeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaVendorPaymentVoucher"), "AccountChequeCollectionViaVendorPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' via 'EmployeeSalaryDetail'</summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New AccountChequeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"), "AccountChequeCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Bank' via 'MiscellaneousRevenue'</summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				' Bank can likewise be reached through five intermediate entities, each aliased by
				' its own name.
				Dim intermediateRelation As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "MiscellaneousRevenue_")
				Return New PrefetchPathElement(New BankCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaMiscellaneousRevenue"), "BankCollectionViaMiscellaneousRevenue", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Bank' via 'CustomerReceiptVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				Return New PrefetchPathElement(New BankCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaCustomerReceiptVoucher"), "BankCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Bank' via 'VendorReceiptVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "VendorReceiptVoucher_")
				Return New PrefetchPathElement(New BankCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaVendorReceiptVoucher"), "BankCollectionViaVendorReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Bank' via 'VendorPaymentVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return New PrefetchPathElement(New BankCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaVendorPaymentVoucher"), "BankCollectionViaVendorPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Bank' via 'EmployeeReceiptVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New BankCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"), "BankCollectionViaEmployeeReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property
#End Region

	End Class
End Namespace
